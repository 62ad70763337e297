' Writes pieces of an NF-e XML document line by line through the shared writer SW. The pieces are
' billing (cobr with fat and dup), payment (pag with detPag and an optional card group, plus
' vTroco), additional information (infAdic with infAdFisco, infCpl, obsCont and obsFisco), the
' public purchase group compra, batch tracing rastro, and infRespTec. Each emitter trims its
' inputs, then formats and length-limits them with TELVARIX_DIVERSOS.FormataCampo before writing
' the tags. The Abre/Fecha pairs write only the opening and closing tags and check no nesting, so
' callers must bracket the child calls in schema order. TELVARIX_Produto_Combustivel writes
' nothing; it only fills the shared Combust fields. Most emitters catch exceptions, show a message
' box and return False, and any lines already sent to SW stay there.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports GALNEVO.Util

Partial Public Class TELVARIX_GERAXML

    ''' <summary>
    ''' Caption for the message boxes shown by the catch blocks of these emitters.
    ''' </summary>
    Private Const sTitulo As String = "Atenção"

    ''' <summary>
    ''' All three values are required, and they are checked before anything is written. A blank
    ''' value shows a message and returns False, so SW never receives a partial dup group. The
    ''' number is trimmed and cut to 60 characters, and the due date goes through the Data
    ''' formatting limited to 10 characters.
    ''' </summary>
    Public Function TELVARIX_Cobranca_Duplicata(NumDuplica As String, Vencimento As String, VDuplicata As String) As Boolean
        Dim _lRetorno As Boolean = False
        Try
            ' numero da fatura
            '<xsd:maxLength value="60"/>
            If Trim(NumDuplica) <> "" Then
                NumDuplica = Trim(NumDuplica)
                NumDuplica = TELVARIX_DIVERSOS.FormataCampo(NumDuplica, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O campo 'Número da Duplicata', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Try
            End If

            If Trim(VDuplicata) <> "" Then
                ' CDbl parses with the current culture, and the pattern forces two decimals with
                ' group separators. Under an en-US style culture, "1234.5" becomes "1,234.50"
                ' before FormataCampo applies its Valor rules and the 15-character limit.
                ' Non-numeric text makes CDbl throw, which lands in the catch below.
                VDuplicata = CDbl(VDuplicata).ToString("###,###,##0.00")
                VDuplicata = TELVARIX_DIVERSOS.FormataCampo(VDuplicata, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O campo 'Valor da Duplicata', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Try
            End If

            'VENCIMENTO
            '<xsd:maxLength value="10"/>
            If Trim(Vencimento) <> "" Then
                Vencimento = TELVARIX_DIVERSOS.FormataCampo(Vencimento, TELVARIX_DIVERSOS.FormatarEM.Data, 10, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O campo 'Data de Vencimento', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Try
            End If

            SW.WriteLine("<dup>")
            ' TiraBranco is applied only here, after FormataCampo, so the nDup text that is
            ' written can differ from the validated value.
            SW.WriteLine("<nDup>" & TELVARIX_DIVERSOS.TiraBranco(NumDuplica) & "</nDup>")     'Obrigatório
            SW.WriteLine("<dVenc>" & Vencimento & "</dVenc>")                             'Obrigatório
            SW.WriteLine("<vDup>" & VDuplicata & "</vDup>")                               'Obrigatório
            SW.WriteLine("</dup>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Duplicata " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' Only VOriginal and VLiquido are required to be non-blank. VLiquido defaults to "0", so a
    ''' call that omits it passes validation but writes no vLiq. VDesconto defaults to "", so it is
    ''' skipped entirely when omitted.
    ''' </summary>
    Public Function TELVARIX_Cobranca_Fatura(Numero As String, VOriginal As String,
                                         Optional VDesconto As String = "", Optional VLiquido As String = "0") As Boolean
        Dim _lRetorno As Boolean = False
        Try
            ' numero da fatura
            If Trim(Numero) <> "" Then
                Numero = TELVARIX_DIVERSOS.FormataCampo(Numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            '<xsd:maxLength value="15"/>
            If Trim(VOriginal) <> "" Then
                VOriginal = CDbl(VOriginal).ToString("###,###,##0.00")
                VOriginal = TELVARIX_DIVERSOS.FormataCampo(VOriginal, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O campo 'Valor Original da Fatura', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Try
            End If

            '<xsd:maxLength value="15"/>
            If Trim(VDesconto) <> "" Then
                VDesconto = CDbl(VDesconto).ToString("###,###,##0.00")
                VDesconto = TELVARIX_DIVERSOS.FormataCampo(VDesconto, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            '<xsd:maxLength value="15"/>
            If Trim(VLiquido) <> "" Then
                VLiquido = CDbl(VLiquido).ToString("###,###,##0.00")
                VLiquido = TELVARIX_DIVERSOS.FormataCampo(VLiquido, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O campo 'Valor Liquido da Fatura', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Try
            End If
            SW.WriteLine("<fat>")
            If Numero.Trim <> "" Then
                SW.WriteLine("<nFat>" & Numero.Trim & "</nFat>")
            End If
            ' Zero amounts are left out: CDbl re-reads the formatted text, and vOrig is written
            ' only when it is greater than zero, with vLiq handled the same way.
            If CDbl(VOriginal) > 0 Then
                SW.WriteLine("<vOrig>" & VOriginal & "</vOrig>")
            End If
            ' vDesc follows a different rule from the other amounts. It is written whenever the
            ' formatted text is numeric, zero included. For example, "0" becomes "0.00" and
            ' produces <vDesc>0.00</vDesc>. A blank discount stays "", so IsNumeric fails and the
            ' tag is omitted.
            If IsNumeric(VDesconto) Then
                SW.WriteLine("<vDesc>" & VDesconto & "</vDesc>")
            End If
            If CDbl(VLiquido) > 0 Then
                SW.WriteLine("<vLiq>" & VLiquido & "</vLiq>")
            End If
            SW.WriteLine("</fat>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Duplicata Fatura " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' Every fat and dup call must sit between this and TELVARIX_Cobranca_Fecha, with fat first as
    ''' the NF-e schema orders them.
    ''' </summary>
    Public Sub TELVARIX_Cobranca_Abre()
        SW.WriteLine("<cobr>")
    End Sub

    Public Sub TELVARIX_Cobranca_Fecha()
        SW.WriteLine("</cobr>")
    End Sub

    ''' <summary>
    ''' Each TELVARIX_FormaPagamento call must come after this; TELVARIX_FormaPagamentoFecha closes
    ''' the group.
    ''' </summary>
    Public Function TELVARIX_FormaPagamentoAbre() As Boolean
        SW.WriteLine("<pag>")
        Return True
    End Function

    ''' <summary>
    ''' Call this after the last TELVARIX_FormaPagamento so that vTroco follows every detPag inside
    ''' pag. Change defaults to "0.00" and is written only when it is positive, so the default adds
    ''' no tag.
    ''' </summary>
    Public Function TELVARIX_FormaPagamentoFecha(Optional Troco As String = "0.00") As Boolean
        If Trim(Troco) <> "" Then
            Troco = CDbl(Troco).ToString("###,###,##0.00")
            Troco = TELVARIX_DIVERSOS.FormataCampo(Troco, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        End If
        If CDbl(Troco) > 0 Then
            SW.WriteLine("<vTroco>" & Troco & "</vTroco>")
        End If
        SW.WriteLine("</pag>")

        Return True
    End Function

    ''' <summary>
    ''' The obsCont, obsFisco, infAdFisco and infCpl writers below go between this and
    ''' TELVARIX_InformacaoADD_Fecha, called in the order the NF-e schema lists those elements.
    ''' </summary>
    Public Sub TELVARIX_InformacaoADD_Abre()
        SW.WriteLine("<infAdic>")
    End Sub

    ''' <summary>
    ''' Both the field name and the text must be non-blank; otherwise the method returns False
    ''' without any message and writes nothing. The xCampo attribute is cut to 20 characters. The
    ''' text is trimmed, stripped of accents and cut to 60 characters.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_OBSCont(sCampo As String, sTexto As String) As Boolean
        Dim _lRetorno As Boolean = False
        Try
            If Trim(sCampo) = "" Or Trim(sTexto) = "" Then
                Exit Try
            End If
            SW.WriteLine("<obsCont xCampo=""" & TELVARIX_DIVERSOS.FormataCampo(sCampo, TELVARIX_DIVERSOS.FormatarEM.Texto, 20, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & """>")
            SW.WriteLine("<xTexto>" & TELVARIX_DIVERSOS.FormataCampo(TELVARIX_DIVERSOS.TiraAcentos(sTexto.Trim), TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & "</xTexto>")
            SW.WriteLine("</obsCont>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Informacao add Obs " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' Same rules as TELVARIX_InformacaoADD_OBSCont, except that the output goes into an obsFisco
    ''' element.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_OBSFisco(sCampo As String, sTexto As String) As Boolean
        Dim _lRetorno As Boolean = False
        Try
            If Trim(sCampo) = "" Or Trim(sTexto) = "" Then
                Exit Try
            End If
            SW.WriteLine("<obsFisco xCampo=""" & TELVARIX_DIVERSOS.FormataCampo(sCampo, TELVARIX_DIVERSOS.FormatarEM.Texto, 20, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & """>")
            SW.WriteLine("<xTexto>" & TELVARIX_DIVERSOS.FormataCampo(TELVARIX_DIVERSOS.TiraAcentos(sTexto.Trim), TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & "</xTexto>")
            SW.WriteLine("</obsFisco>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Informacao add Obs " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' A blank text is still written, as an empty infAdFisco element. Only non-blank text is
    ''' stripped of accents and cut to 2000 characters. A Nothing argument passes the Trim check as
    ''' empty, then fails on sTexto.Trim, so it ends in the catch and returns False.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_Fisco(sTexto As String) As Boolean
        Dim _lRetorno As Boolean
        Try
            If Trim(sTexto) <> "" Then
                sTexto = TELVARIX_DIVERSOS.TiraAcentos(sTexto)
                sTexto = TELVARIX_DIVERSOS.FormataCampo(sTexto, TELVARIX_DIVERSOS.FormatarEM.Texto, 2000, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If
            SW.WriteLine("<infAdFisco>" & Trim(sTexto.Trim) & "</infAdFisco>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro InformacaoAdd Fisco " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' A blank text writes nothing and returns False, because Exit Try skips the line that sets the
    ''' result. Non-blank text is stripped of accents and cut to 5000 characters.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_Complementar(infCpl As String) As Boolean
        Dim _lRetorno As Boolean
        Try
            If Trim(infCpl) <> "" Then
                infCpl = TELVARIX_DIVERSOS.TiraAcentos(infCpl)
                infCpl = TELVARIX_DIVERSOS.FormataCampo(infCpl, TELVARIX_DIVERSOS.FormatarEM.Texto, 5000, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                infCpl = " "
                Exit Try
            End If
            ' This second check keeps an empty infCpl tag out of the output if the formatting
            ' reduces the text to blanks.
            If Trim(infCpl) <> "" Then
                SW.WriteLine("<infCpl>" & Trim(infCpl) & "</infCpl>")
            End If
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Informacao Complementar " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    Public Sub TELVARIX_InformacaoADD_Fecha()
        SW.WriteLine("</infAdic>")
    End Sub

    ''' <summary>
    ''' The empenho number is required. When it is blank, the method shows a message, returns False
    ''' and writes no compra group. It is stripped of accents and cut to 17 characters. xPed and
    ''' xCont are cut to 60 characters, and when they are blank they are still written, as empty
    ''' elements.
    ''' </summary>
    Public Function TELVARIX_Compras(xNEmp As String, xPed As String, xCont As String) As Boolean
        Dim _lRetorno As Boolean = False
        Try
            'Nota empenho é obrigatório
            If Trim(xNEmp) <> "" Then
                xNEmp = TELVARIX_DIVERSOS.TiraAcentos(xNEmp)
                xNEmp = TELVARIX_DIVERSOS.FormataCampo(xNEmp, TELVARIX_DIVERSOS.FormatarEM.Texto, 17, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                MsgBox("O Campo 'Nota de Empenho' deverá ser informado OBRIGATÓRIAMENTE.", MsgBoxStyle.Critical, "Não será possível concluir esta NFe")
                Exit Try
            End If

            If Trim(xPed) <> "" Then
                xPed = TELVARIX_DIVERSOS.TiraAcentos(xPed)
                xPed = TELVARIX_DIVERSOS.FormataCampo(xPed, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                xPed = ""
            End If

            If Trim(xCont) <> "" Then
                xCont = TELVARIX_DIVERSOS.TiraAcentos(xCont)
                xCont = TELVARIX_DIVERSOS.FormataCampo(xCont, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                xCont = ""
            End If
            ' This check always passes once the required-field test above has succeeded; it only
            ' guards the group from being written with no xNEmp.
            If Trim(xNEmp) <> "" Then
                SW.WriteLine("<compra>")
                SW.WriteLine("<xNEmp>" & xNEmp & "</xNEmp>")        'Obrigatório
                SW.WriteLine("<xPed>" & xPed & "</xPed>")           'Opcional
                SW.WriteLine("<xCont>" & xCont & "</xCont>")        'Opcional
                SW.WriteLine("</compra>")
            End If
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Compras " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' Nothing is written to SW here. The formatted values are only stored in the shared Combust
    ''' fields, so a later writer must read them. Unlike the other emitters there is no Try block: a
    ''' non-numeric qBCProd, vAliqProd or vCIDE makes CDbl throw straight to the caller. Otherwise
    ''' the result is always True.
    ''' </summary>
    Public Function TELVARIX_Produto_Combustivel(cProdANP As String,
        pMixGN As String, CODIF As String, qTemp As String,
        UFCons As String, qBCProd As String, vAliqProd As String,
        vCIDE As String) As Boolean
        Dim _lRetorno As Boolean = True


        If Trim(cProdANP) <> "" Then
            cProdANP = TELVARIX_DIVERSOS.TiraAcentos(TELVARIX_DIVERSOS.FormataCampo(cProdANP, TELVARIX_DIVERSOS.FormatarEM.Texto, 9, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia))
        End If
        If Trim(CODIF) <> "" Then
            CODIF = TELVARIX_DIVERSOS.TiraAcentos(TELVARIX_DIVERSOS.FormataCampo(CODIF, TELVARIX_DIVERSOS.FormatarEM.Texto, 21, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia))
        End If
        If Trim(qTemp) <> "" Then
            qTemp = TELVARIX_DIVERSOS.TiraAcentos(TELVARIX_DIVERSOS.FormataCampo(qTemp, TELVARIX_DIVERSOS.FormatarEM.Texto, 21, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia))
        End If
        If Trim(qBCProd) <> "" Then
            ' The quantities and rates use four decimals, for example "12.5" becomes "12.5000",
            ' before the Valor formatting and length limit.
            qBCProd = CDbl(qBCProd).ToString("###,###,##0.0000")
            qBCProd = TELVARIX_DIVERSOS.FormataCampo(qBCProd, TELVARIX_DIVERSOS.FormatarEM.Valor, 16, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        End If
        If Trim(vAliqProd) <> "" Then
            vAliqProd = CDbl(vAliqProd).ToString("###,###,##0.0000")
            vAliqProd = TELVARIX_DIVERSOS.FormataCampo(vAliqProd, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        End If
        If Trim(vCIDE) <> "" Then
            vCIDE = CDbl(vCIDE).ToString("###,###,##0.0000")
            vCIDE = TELVARIX_DIVERSOS.FormataCampo(vCIDE, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        End If
        If Trim(UFCons) <> "" Then
            ' The state code is trimmed and stripped of accents, then cut to 2 characters. pMixGN,
            ' by contrast, is stored exactly as it was passed.
            UFCons = Trim(TELVARIX_DIVERSOS.TiraAcentos(UFCons))
            UFCons = TELVARIX_DIVERSOS.FormataCampo(UFCons, TELVARIX_DIVERSOS.FormatarEM.Texto, 2, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        End If

        Combust.cProdANP = cProdANP
        Combust.pMixGN = pMixGN
        Combust.CODIF = CODIF
        Combust.qTemp = qTemp
        Combust.UFCons = UFCons
        Combust.qBCProd = qBCProd
        Combust.vAliqProd = vAliqProd
        Combust.vCIDE = vCIDE

        Return _lRetorno
    End Function

    ''' <summary>
    ''' The rastro group is written with nLote exactly as passed, and cAgreg is added only when it
    ''' is non-blank. Any exception returns False with no message box, unlike the other emitters.
    ''' </summary>
    Public Function TELVARIX_Produto_Rastreabilidade(nLote As String, qLote As String, dFab As String, dVal As String, cAgreg As String) _
        As Boolean
        Dim _lRetorno As Boolean
        Try

            ' A blank lot quantity becomes "0.000", so qLote is always present. Otherwise the
            ' value gets three decimals and an 11-character Valor limit.
            If Trim(qLote) <> "" Then
                qLote = CDbl(qLote).ToString("###,###,##0.000")
                qLote = TELVARIX_DIVERSOS.FormataCampo(qLote, TELVARIX_DIVERSOS.FormatarEM.Valor, 11, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                qLote = "0.000"
            End If
            If Trim(dFab) <> "" Then
                ' The dates go through the Data formatting with "" as the length argument. A blank
                ' date is written as an empty dFab or dVal element.
                dFab = TELVARIX_DIVERSOS.FormataCampo(dFab, TELVARIX_DIVERSOS.FormatarEM.Data, "", TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If
            If Trim(dVal) <> "" Then
                dVal = TELVARIX_DIVERSOS.FormataCampo(dVal, TELVARIX_DIVERSOS.FormatarEM.Data, "", TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            End If

            SW.WriteLine("<rastro>")
            SW.WriteLine("<nLote>" & nLote & "</nLote>")         'pai
            SW.WriteLine("<qLote>" & qLote & "</qLote>")         'pai
            SW.WriteLine("<dFab>" & dFab & "</dFab>")         'pai
            SW.WriteLine("<dVal>" & dVal & "</dVal>")         'pai
            If Trim(cAgreg) <> "" Then
                SW.WriteLine("<cAgreg>" & cAgreg & "</cAgreg>")         'pai
            End If
            SW.WriteLine("</rastro>")
            _lRetorno = True
        Catch ex As Exception
            _lRetorno = False
        End Try
        Return _lRetorno
    End Function

    ''' <summary>
    ''' Writes one detPag group and must be called between TELVARIX_FormaPagamentoAbre and
    ''' TELVARIX_FormaPagamentoFecha. indPag is written only when it differs from FP_Outros. The
    ''' card group is written only when CartaoPagamentoIntegrado is not NaoUsar; inside it, CNPJ and
    ''' cAut appear only when they are non-blank, while tBand is always written and defaults to
    ''' Outros.
    ''' </summary>
    Public Function TELVARIX_FormaPagamento(FormaPagamento As Util.cMP, Valor As String,
            Optional ByVal CartaoPagamentoIntegrado As Util.CartaoIntegrado = Util.CartaoIntegrado.NaoUsar,
            Optional ByVal CNPJ_Credenciadora As String = "",
            Optional ByVal tBandeira As Util.Bandeira = Util.Bandeira.Outros,
            Optional ByVal Autorizacao As String = "",
            Optional ByVal indPag As TELVARIX_DIVERSOS.eFormaPagamento = TELVARIX_DIVERSOS.eFormaPagamento.FP_Outros) As Boolean

        Dim _lRetorno As Boolean = False
        Dim sPag As String
        Dim sBand As String
        Try
            'VALOR da Forma de Pagamento
            'maximo de VOlor é 15
            If Trim(Valor) <> "" Then
                Valor = CDbl(Valor).ToString("###,###,##0.00")
                Valor = TELVARIX_DIVERSOS.FormataCampo(Valor, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
            Else
                Valor = "0.00"
            End If
            ' The enum values are padded to two digits for tPag and tBand; for example, a value of
            ' 3 becomes "03". indPag and tpIntegra, by contrast, are concatenated directly, which
            ' writes their plain numeric values without padding.
            sPag = CDbl(FormaPagamento).ToString("00")
            sBand = CDbl(tBandeira).ToString("00")
            SW.WriteLine("<detPag>")
            If indPag <> TELVARIX_DIVERSOS.eFormaPagamento.FP_Outros Then
                SW.WriteLine("<indPag>" & indPag & "</indPag>")
            End If
            SW.WriteLine("<tPag>" & sPag & "</tPag>")
            SW.WriteLine("<vPag>" & Valor & "</vPag>")
            If CartaoPagamentoIntegrado <> Util.CartaoIntegrado.NaoUsar Then
                SW.WriteLine("<card>")
                SW.WriteLine("<tpIntegra>" & CartaoPagamentoIntegrado & "</tpIntegra>") 'opcional
                If CNPJ_Credenciadora.Trim <> "" Then
                    SW.WriteLine("<CNPJ>" & CNPJ_Credenciadora & "</CNPJ>") 'opcional
                End If
                SW.WriteLine("<tBand>" & sBand & "</tBand>") 'opcional
                If Autorizacao.Trim <> "" Then
                    SW.WriteLine("<cAut>" & Autorizacao & "</cAut>") 'opcional
                End If
                SW.WriteLine("</card>")
            End If
            SW.WriteLine("</detPag>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox("Erro Forma de Pagamento " & ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        Return _lRetorno
    End Function

    Public Sub TELVARIX_Pagamento_Abre()
        SW.WriteLine("<pgto>")
    End Sub

    Public Sub TELVARIX_Pagamento_Fecha()
        SW.WriteLine("</pgto>")
    End Sub

    ''' <summary>
    ''' TiraPonto is applied to the CNPJ and the phone number before trimming, while the contact
    ''' name and email are only trimmed. The opening tag is written before any argument is read, so
    ''' a Nothing argument throws after infRespTec has already been opened in SW. The error is shown
    ''' in an untitled message box and the method returns False.
    ''' </summary>
    Public Function infRespTec(CNPJ As String, xContato As String, email As String, fone As String) As Boolean
        Dim _lRetorno As Boolean
        Try
            SW.WriteLine("<infRespTec>")
            SW.WriteLine("<CNPJ>" & TELVARIX_DIVERSOS.TiraPonto(CNPJ).Trim & "</CNPJ>")
            SW.WriteLine("<xContato>" & xContato.Trim & "</xContato>")
            SW.WriteLine("<email>" & email.Trim & "</email>")
            SW.WriteLine("<fone>" & TELVARIX_DIVERSOS.TiraPonto(fone).Trim & "</fone>")
            SW.WriteLine("</infRespTec>")
            _lRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            _lRetorno = False
        End Try
        Return _lRetorno
    End Function

End Class
