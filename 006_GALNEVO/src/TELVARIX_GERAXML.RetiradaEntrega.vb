' Writes fragments of an NF-e XML document to the shared writer SW: a pickup-address block, a
' delivery-address block, a medicine sub-block for a product, and the closing tag of a product.
' The two address functions check and normalize every input through TELVARIX_DIVERSOS helpers
' before writing any tag, so a rejected field leaves SW untouched. They show a message box and
' return False on a blank required field or an exception, and return True only after the whole
' block is written. The municipality name is never validated; it is only cut to 120 characters
' when written. SW must already be open and positioned inside the element where each block
' belongs.
Imports System.IO
Imports System.Xml
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class TELVARIX_GERAXML
    'Variaveis Gerais

    Public Function TELVARIX_Retirada(ByVal CNPJCPF As String, ByVal Logradouro As String, ByVal numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CodMunicipio As String, ByVal Municipio As String, ByVal UF As String) As Boolean


        'Definindo valor inicia da variável Funcão que receberá o retorno
        TELVARIX_Retirada = False

        ' An exception raised while the tags are being written can leave a partial retirada block
        ' in SW, because the lines already written stay there.
        Try
             
            ''''''''''''''''''''''''''''''''''''''''''Tratamento dos Dados de Entrada'''''''''''''''''''''''''''''''''''''''''''''
            'CNPJCPF
            CNPJCPF = TELVARIX_DIVERSOS.TiraPonto(CNPJCPF)

            ' The CNPJ is tested after TiraPonto, so the check runs on the stripped value rather
            ' than on the raw input.
            If Trim(CNPJCPF) = "" Then
                MsgBox("O campo 'CÓDIGO DO CNPJ' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                ' Width 14 is passed to FormataCampo for the CNPJ, against 120 and 60 for the text
                ' fields below.
                CNPJCPF = TELVARIX_DIVERSOS.FormataCampo(CNPJCPF, TELVARIX_DIVERSOS.FormatarEM.Texto, 14, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Retirada Logradouro
            If Trim(Logradouro) = "" Then
                MsgBox("O campo 'LOGRADOURO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Logradouro = TELVARIX_DIVERSOS.TiraAcentos(Logradouro)
                Logradouro = TELVARIX_DIVERSOS.FormataCampo(Logradouro, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Logica ver Numero
            If Trim(numero) = "" Then
                ' A blank number becomes the literal "S/N", so nro is always written and is never
                ' empty.
                numero = "S/N"
            Else
                numero = TELVARIX_DIVERSOS.TiraPonto(numero)
                numero = TELVARIX_DIVERSOS.FormataCampo(numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Logica ver Complemento
            If Trim(Complemento) <> "" Then
                ' Complemento is optional: it is only cleaned and formatted when it has non-blank
                ' text, and otherwise it is left exactly as received.
                Complemento = TELVARIX_DIVERSOS.TiraAcentos(Complemento)
                Complemento = TELVARIX_DIVERSOS.FormataCampo(Complemento, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)

            End If


            'BAIRRO NFE
            If Trim(Bairro) = "" Then
                MsgBox("O campo 'BAIRRO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Bairro = TELVARIX_DIVERSOS.TiraAcentos(Bairro)
                Bairro = TELVARIX_DIVERSOS.FormataCampo(Bairro, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'CO Municipio NFE
            If Trim(CodMunicipio) = "" Then
                MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CodMunicipio = TELVARIX_DIVERSOS.TiraPonto(CodMunicipio)
                ' The municipality code is formatted to width 7, and the UF below to width 2.
                CodMunicipio = TELVARIX_DIVERSOS.FormataCampo(CodMunicipio, TELVARIX_DIVERSOS.FormatarEM.Texto, 7, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'UF NFE
            If Trim(UF) = "" Then
                MsgBox("O campo 'SIGLA DO UF' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                UF = TELVARIX_DIVERSOS.FormataCampo(UF, TELVARIX_DIVERSOS.FormatarEM.Texto, 2, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If


            'Gravando no XML
            SW.WriteLine("<retirada>")

            '.CNPJ
            SW.WriteLine("<CNPJ>" & CNPJCPF & "</CNPJ>")

            '.Logradouro
            SW.WriteLine("<xLgr>" & Logradouro & "</xLgr>")

            ' .NUMERO
            SW.WriteLine("<nro>" & numero & "</nro>")

            ' .COMPLEMENTO
            If Complemento <> "" Then
                ' xCpl is the one optional tag and is skipped when Complemento is empty.
                SW.WriteLine("<xCpl>" & Complemento & "</xCpl>")
            End If

            ' .BAIRRO
            SW.WriteLine("<xBairro>" & Bairro & "</xBairro>")

            ' .CODIGO DO MUNICIPIO
            SW.WriteLine("<cMun>" & CodMunicipio & "</cMun>")

            ' .NOME DO MUNICIPIO
            SW.WriteLine("<xMun>" & Mid(Municipio, 1, 120) & "</xMun>")

            ' .SIGLA DA UF
            SW.WriteLine("<UF>" & UF & "</UF>")

            ' Order matters: the closing tag must follow all child tags, which are written in a
            ' fixed sequence.
            SW.WriteLine("</retirada>")

            'finalizando INformando Sucesso
            TELVARIX_Retirada = True
        Catch ex As Exception
            ' The return value stays False from its first assignment, so callers can stop building
            ' the document when this fails.
            MsgBox("Erro Retirada " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function

    ''' <summary>
    ''' Works like TELVARIX_Retirada but writes an entrega block, and its messages name the
    ''' DESTINATARIO. CNPJCPF is stripped but neither required nor formatted here, so an empty value
    ''' produces an empty CNPJ tag. Text fields are also cut again with Mid when written.
    ''' </summary>
    Public Function TELVARIX_Entrega(ByVal CNPJCPF As String, ByVal Logradouro As String, ByVal numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CodMunicipio As String, ByVal Municipio As String, ByVal UF As String) As Boolean


        'Definindo valor inicia da variável Funcão que receberá o retorno
        TELVARIX_Entrega = False

        ' Every check below exits before anything is written, so SW is only changed once all
        ' required fields have passed.
        Try
 
            ''''''''''''''''''''''''''''''''''''''''''Tratamento dos Dados de Entrada'''''''''''''''''''''''''''''''''''''''''''''
            'CNPJCPF
            CNPJCPF = TELVARIX_DIVERSOS.TiraPonto(CNPJCPF)


            'Entrega Logradouro
            If Trim(Logradouro) = "" Then
                ' Logradouro, Bairro, CodMunicipio and UF are required here; number and complement
                ' are not.
                MsgBox("O campo 'LOGRADOURO' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Logradouro = TELVARIX_DIVERSOS.TiraAcentos(Logradouro)
                Logradouro = TELVARIX_DIVERSOS.FormataCampo(Logradouro, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Logica ver Numero
            If Trim(numero) = "" Then
                ' Same rule as the pickup block: a blank number is written as "S/N".
                numero = "S/N"
            Else
                numero = TELVARIX_DIVERSOS.TiraPonto(numero)
                numero = TELVARIX_DIVERSOS.FormataCampo(numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Logica ver Complemento
            If Trim(Complemento) <> "" Then
                Complemento = TELVARIX_DIVERSOS.TiraAcentos(Complemento)
                Complemento = TELVARIX_DIVERSOS.FormataCampo(Complemento, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)

            End If


            'BAIRRO NFE
            If Trim(Bairro) = "" Then
                MsgBox("O campo 'BAIRRO' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Bairro = TELVARIX_DIVERSOS.TiraAcentos(Bairro)
                Bairro = TELVARIX_DIVERSOS.FormataCampo(Bairro, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'CO Municipio NFE
            If Trim(CodMunicipio) = "" Then
                MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                ' TiraPonto runs before FormataCampo, so the width of 7 applies to the stripped
                ' code.
                CodMunicipio = TELVARIX_DIVERSOS.TiraPonto(CodMunicipio)
                CodMunicipio = TELVARIX_DIVERSOS.FormataCampo(CodMunicipio, TELVARIX_DIVERSOS.FormatarEM.Texto, 7, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'UF NFE
            If Trim(UF) = "" Then
                MsgBox("O campo 'SIGLA DO UF' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                UF = TELVARIX_DIVERSOS.FormataCampo(UF, TELVARIX_DIVERSOS.FormatarEM.Texto, 2, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            'Gravando no XML
            SW.WriteLine("<entrega>")

            '.CNPJ
            SW.WriteLine("<CNPJ>" & CNPJCPF & "</CNPJ>")

            '.Logradouro
            SW.WriteLine("<xLgr>" & Mid(Logradouro, 1, 120) & "</xLgr>")

            ' .NUMERO
            SW.WriteLine("<nro>" & Mid(numero, 1, 60) & "</nro>")

            ' .COMPLEMENTO
            If Trim(Complemento) <> "" Then
                ' Unlike the pickup block, the test here trims first, so a complement made only of
                ' spaces is left out.
                SW.WriteLine("<xCpl>" & Mid(Complemento, 1, 60) & "</xCpl>")
            End If

            ' .BAIRRO
            SW.WriteLine("<xBairro>" & Mid(Bairro, 1, 120) & "</xBairro>")

            ' .CODIGO DO MUNICIPIO
            SW.WriteLine("<cMun>" & CodMunicipio & "</cMun>")

            ' .NOME DO MUNICIPIO
            SW.WriteLine("<xMun>" & Mid(Municipio, 1, 120) & "</xMun>")

            ' .SIGLA DA UF
            SW.WriteLine("<UF>" & UF & "</UF>")

            ' On success this closing tag ends the block and the function returns True.
            SW.WriteLine("</entrega>")

            'finalizando INformando Sucesso
            TELVARIX_Entrega = True
        Catch ex As Exception
            ' As in the pickup block, any failure shows a message titled with sTitulo and returns
            ' False.
            MsgBox("Erro Entrega " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function

    ''' <summary>
    ''' No return type is declared, so the function returns an Object holding True or False.
    ''' cProdANVISA is written without any change or check.
    ''' </summary>
    Public Function TELVARIX_Produto_Med(ByVal cProdANVISA As String, ByVal vPMC As String)
        Try
            If Trim(vPMC) <> "" Then
                ' The price is parsed and reformatted with three decimals, both following the
                ' current culture. For example, "12.5" under a culture that uses a dot as the
                ' decimal mark becomes "12.500" before FormataCampo applies width 11 in Valor
                ' mode.
                vPMC = CDbl(vPMC).ToString("###,###,##0.000")
                vPMC = TELVARIX_DIVERSOS.FormataCampo(vPMC, TELVARIX_DIVERSOS.FormatarEM.Valor, 11, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                ' A blank price becomes "0.000", so vPMC is always written.
                vPMC = "0.000"
            End If

            'Gravando no XML
            SW.WriteLine("<med>")
            SW.WriteLine("<cProdANVISA>" & cProdANVISA & "</cProdANVISA>")
            SW.WriteLine("<vPMC>" & vPMC & "</vPMC>")
            SW.WriteLine("</med>")
            TELVARIX_Produto_Med = True
        Catch ex As Exception
            ' Unlike the address functions, a failure here shows no message. For example, a
            ' non-numeric vPMC makes CDbl throw before <med> is written, and the function simply
            ' returns False.
            TELVARIX_Produto_Med = False
        End Try
    End Function

    ''' <summary>
    ''' Writes only the closing tag of a prod element opened elsewhere, so it must be called after
    ''' all product-level writes, such as the med block.
    ''' </summary>
    Public Sub TELVARIX_Produto_Prod_Fecha()
        SW.WriteLine("</prod>")
    End Sub

End Class
