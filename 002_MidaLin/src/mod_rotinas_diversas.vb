''' <summary>
''' Helpers shared by the forms: two keystroke filters that return a key code unchanged or as 0, and
''' two insert routines that write a row from public variables in mod_variavel and then clear them.
''' Log and Salvar_Cupom_Fiscal take no arguments, so callers must fill those variables before
''' calling.
''' </summary>
Module mod_rotinas_diversas
    ' -----------------------------------------------: Função para retorno de Valor Mais Formatado
    Public Function SoNumeros(Keyascii As Short) As Short
        ' InStr gives 0 when the typed character is not in the allowed set, so 'A' (65) returns 0
        ' and ',' (44) returns 44, which lets the caller blank out a rejected key.
        If InStr("1234567890.,", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If
        ' Backspace (8) and Enter (13) are not in the set, so this Select puts them back after the
        ' check above set them to 0.
        Select Case Keyascii
            Case 8
                SoNumeros = Keyascii
            Case 13 ' Chr(13) = Enter
                SoNumeros = Keyascii
        End Select
    End Function

    Public Function SomenteNumeros(Keyascii As Short) As Short
        ' The same filter as SoNumeros but without '.' and ',', so only digits pass, plus
        ' backspace and Enter below.
        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SomenteNumeros = 0
        Else
            SomenteNumeros = Keyascii
        End If
        Select Case Keyascii
            Case 8
                SomenteNumeros = Keyascii
            Case 13 ' Chr(13) = Enter
                SomenteNumeros = Keyascii
        End Select
    End Function
    '----------------------------------------------------------------------------------------: Rotina que grava log
    Sub Log()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "insert into log (data,id_usuario,movimento,formulario) values (?,?,?,?)"
        ' The size is the text length, but at least 1, and & "" turns Nothing into an empty
        ' string, so an unset value still gives a valid parameter.
        cmd.Parameters.Append(cmd.CreateParameter("data", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(log_data)), log_data & ""))
        cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(log_Usuario)), log_Usuario & ""))
        cmd.Parameters.Append(cmd.CreateParameter("movimento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(log_movimento)), log_movimento & ""))
        cmd.Parameters.Append(cmd.CreateParameter("formulario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(log_formulario)), log_formulario & ""))
        cmd.Execute()
        ' Because the fields are cleared after the insert, the next call writes empty fields
        ' unless the caller sets them again.
        log_data = ""
        log_Usuario = ""
        log_movimento = ""
        log_formulario = ""
    End Sub
    '---------------Salvar o Cupom Fiscal----------------
    Sub Salvar_Cupom_Fiscal()
        Dim vDataGravacao As String = Format(Now, "yyyy/MM/dd")
        ' Turns a decimal comma into a dot, so 12,5 is stored as "12.5".
        Dim vValorGravacao As String = Replace(vAcumuloValorCupom, ",", ".")
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "insert into cupom_fiscal (codigo_cupom,cpf,data,valor,caminho) values (?,?,?,?,?)"
        cmd.Parameters.Append(cmd.CreateParameter("codigo_cupom", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vCodigoCupom)), vCodigoCupom & ""))
        cmd.Parameters.Append(cmd.CreateParameter("cpf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vCPFCupom)), vCPFCupom & ""))
        cmd.Parameters.Append(cmd.CreateParameter("data", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vDataGravacao)), vDataGravacao))
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValorGravacao)), vValorGravacao))
        cmd.Parameters.Append(cmd.CreateParameter("caminho", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vCaminhoCupom)), vCaminhoCupom & ""))
        cmd.Execute()
        ' Clears the inputs for the next coupon; vValorCupom is a String, so it ends as "0" rather
        ' than empty.
        vCodigoCupom = ""
        vCPFCupom = ""
        vCaminhoCupom = ""
        vValorCupom = 0
    End Sub

End Module
