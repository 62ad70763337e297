''' <summary>
''' Filter typed key codes for numeric fields: each function returns the code when its character is
''' in an allowed list, else 0, so callers can drop rejected keys. SoNumeros also allows '.' and
''' ','.
''' </summary>
Module Mod_rotinas

    Public Function SoNumeros(ByVal Keyascii As Short) As Short
        If InStr("1234567890.,", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If
        ' Checked after the list test so that 8 (backspace), 13 (Enter) and 32 (space) always
        ' pass; for example, 65 ('A') yields 0.
        Select Case Keyascii
            Case 8
                SoNumeros = Keyascii
            Case 13
                SoNumeros = Keyascii
            Case 32
                SoNumeros = Keyascii
        End Select
    End Function

    Public Function SoNumerosMesmo(ByVal Keyascii As Short) As Short
        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SoNumerosMesmo = 0
        Else
            SoNumerosMesmo = Keyascii
        End If
        Select Case Keyascii
            Case 8
                SoNumerosMesmo = Keyascii
            Case 13
                SoNumerosMesmo = Keyascii
            Case 32
                SoNumerosMesmo = Keyascii
        End Select
    End Function
End Module
