''' <summary>
''' Validação dos documentos CPF e CNPJ pelos dígitos verificadores (módulo 11). As telas chamam
''' CheckCPF com 11 dígitos e checkCGC com 14 dígitos, já sem pontos, barra ou traço.
''' </summary>
Module mod_funcoes_diversas

    Public Function CheckCPF(ByVal vCPF As String) As Boolean
        If Len(vCPF) <> 11 Or Not Digitos_Validos(vCPF) Then Return False
        Return Digito_Verificador(Mid(vCPF, 1, 9), 10) = Mid(vCPF, 10, 1) And Digito_Verificador(Mid(vCPF, 1, 10), 11) = Mid(vCPF, 11, 1)
    End Function

    Public Function checkCGC(ByVal vCNPJ As String) As Boolean
        If Len(vCNPJ) <> 14 Or Not Digitos_Validos(vCNPJ) Then Return False
        Return Digito_Verificador_CNPJ(Mid(vCNPJ, 1, 12)) = Mid(vCNPJ, 13, 1) And Digito_Verificador_CNPJ(Mid(vCNPJ, 1, 13)) = Mid(vCNPJ, 14, 1)
    End Function

    ' Só dígitos, e não todos iguais (000.000.000-00 passa na conta mas não é documento).
    Private Function Digitos_Validos(ByVal vNumero As String) As Boolean
        For Each c As Char In vNumero
            If Not Char.IsDigit(c) Then Return False
        Next
        Return vNumero <> New String(vNumero(0), Len(vNumero))
    End Function

    ' CPF: pesos decrescentes a partir de vPeso (10 para o 1º dígito, 11 para o 2º).
    Private Function Digito_Verificador(ByVal vBase As String, ByVal vPeso As Integer) As String
        Dim vSoma As Integer = 0
        For i As Integer = 1 To Len(vBase)
            vSoma += CInt(Mid(vBase, i, 1)) * (vPeso - i + 1)
        Next
        Dim vResto As Integer = vSoma Mod 11
        Return If(vResto < 2, "0", CStr(11 - vResto))
    End Function

    ' CNPJ: pesos de 2 a 9, da direita para a esquerda, recomeçando em 2.
    Private Function Digito_Verificador_CNPJ(ByVal vBase As String) As String
        Dim vSoma As Integer = 0
        Dim vPeso As Integer = 2
        For i As Integer = Len(vBase) To 1 Step -1
            vSoma += CInt(Mid(vBase, i, 1)) * vPeso
            vPeso = If(vPeso = 9, 2, vPeso + 1)
        Next
        Dim vResto As Integer = vSoma Mod 11
        Return If(vResto < 2, "0", CStr(11 - vResto))
    End Function

End Module
