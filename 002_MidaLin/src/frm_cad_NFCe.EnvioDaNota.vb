Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing.Bitmap
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frm_cad_NFCe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the file named in txtdanfe, fetches the result by receipt number, retries the fetch
    ''' once, then either prints and saves the approved files or shows the text for the returned
    ''' cStat. Nothing in this method catches exceptions, so a throw from any library call ends the
    ''' click at that point.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Only an empty box is refused. Text made only of spaces passes this test and goes
        ' straight to Recepcao.
        If txtdanfe.Text <> "" Then
            Dim CSC = "CSC_PLACEHOLDER"
            ' viToken and vPasta are not declared in this method, so these assignments outlive the
            ' click and are what other code in the class sees afterwards.
            viToken = "1"
            ' vPasta is the subfolder used in every path below. The caixadeentrada, assinado and
            ' Aprovados folders must each have a subfolder of this same name.
            vPasta = "201911"
            ' cUF and tpAmb are passed unchanged to the send and to both fetches. Keeping them in
            ' one place means the receipt is always queried with the same values it was sent with.
            Dim cUF = "50"
            ' In the NF-e layout, tpAmb "2" is the test environment value, which matches the
            ' environment this handler targets.
            Dim tpAmb = "2"
            ' Sending is asynchronous, so the reply to Recepcao carries a receipt number rather
            ' than the final status. The status comes from RetRecepcao below.
            Dim lRecepcao As New DalveTro.TELVARIX_Recepcao
            'Envio Recepcao: Assincrono
            lRecepcao.Recepcao("c:\MidaLin\nfe\caixadeentrada\" & vPasta & "\",
                                  txtdanfe.Text,
                                  cUF, tpAmb, DalveTro.Util.TipoEmissao.tpEmis_Normal,
                                  "4.00",
                                  DalveTro.Util.NFeNFCE.NFCe, 0, "")

            ' nRec is the only link between the send and the fetch, and both RetRecepcao calls
            ' reuse it.
            Dim nRec = lRecepcao.Retorno.nRec
            ' String.IsNullOrEmpty treats both Nothing and "" as "no receipt". In either case
            ' neither RetRecepcao call runs, and nothing is printed or saved. A receipt made only
            ' of spaces is not caught here and goes unchanged into both fetches.
            If String.IsNullOrEmpty(nRec) Then
                ' The status and reason shown here come from the send's own Retorno, because
                ' xRecepcao has not been created yet. If cStat or xMotivo is Nothing, the &
                ' operator treats it as an empty string. The box still opens, showing the fixed
                ' text followed by the two separating spaces.
                MsgBox("O envio não retornou número de recibo. " & lRecepcao.Retorno.cStat & " " & lRecepcao.Retorno.xMotivo, MsgBoxStyle.Information, "Aviso")
                ' Leaving here skips every status check below, including the generic fallback at
                ' the end, so this box is the only feedback for a send that returned no receipt.
                ' viToken and vPasta keep the values assigned above even on this early exit.
                Exit Sub
            End If

            ' The same object serves both fetches, so the status checks below read Retorno after
            ' whichever call ran last.
            Dim xRecepcao As New DalveTro.TELVARIX_RecepcaoRetorno
            ' These folder paths have no trailing backslash, unlike the inbox path passed to
            ' Recepcao. The layout version "4.00", the emission type and NFCe are the same as in
            ' the send and should stay in step with it.
            xRecepcao.RetRecepcao("c:\MidaLin\nfe\assinado\" & vPasta,
                                "c:\MidaLin\nfe\Aprovados\" & vPasta,
                                txtdanfe.Text,
                                        nRec, cUF, tpAmb,
                                        DalveTro.Util.TipoEmissao.tpEmis_Normal,
                                        "4.00",
                                        DalveTro.Util.NFeNFCE.NFCe, 0)
            ' One extra fetch runs for cStat "204" or "105", with the same receipt and arguments
            ' and no wait in between. It runs once only. If the answer is still "204", the message
            ' list shows it. A second "105" is shown with its receipt number so it can be queried later.
            If xRecepcao.Retorno.cStat = "204" Or xRecepcao.Retorno.cStat = "105" Then
                ' This call writes into the same xRecepcao.Retorno as the first fetch, so its
                ' cStat and chNFe replace the earlier ones. Example: the first fetch answers "105"
                ' and this one answers "100". The approval branch then prints and saves using the
                ' chNFe from this second answer. If this call throws, the click ends with no
                ' message at all.
                xRecepcao.RetRecepcao("c:\MidaLin\nfe\assinado\" & vPasta,
                                        "c:\MidaLin\nfe\Aprovados\" & vPasta,
                                        txtdanfe.Text,
                                        nRec, cUF, tpAmb,
                                        DalveTro.Util.TipoEmissao.tpEmis_Normal,
                                        "4.00",
                                        DalveTro.Util.NFeNFCE.NFCe, 0)
            End If

            ' The status is compared as text, so only the exact string "100" counts as approved.
            ' Every other value drops into the message list.
            If xRecepcao.Retorno.cStat = "100" Then
                ' Printing comes before the save, so if Impressao throws, Salvar_Cupom_Fiscal is
                ' never reached.
                Dim Imprimir As New GALNEVO.TELVARIX_IMPRESSAOINSTALADA
                ' The printed file is chNFe plus "-procNFe.xml" in the Aprovados subfolder.
                ' The printer comes from vImpressoraSAT, which is set outside this method.
                Imprimir.Impressao("c:\MidaLin\nfe\Aprovados\" & vPasta & "\" & xRecepcao.Retorno.chNFe & "-procNFe.xml", vImpressoraSAT)
                ' The saved file differs from the printed one only in its suffix: "-nfe.xml"
                ' instead of "-procNFe.xml". Salvar_Cupom_Fiscal is called with no arguments, so
                ' any path it uses has to come from fields such as this one. Keep this assignment
                ' ahead of the call.
                vCaminhoCupom = "c:\MidaLin\nfe\Aprovados\" & vPasta & "\" & xRecepcao.Retorno.chNFe & "-nfe.xml"
                ' This call runs only after Impressao has returned, and only on the "100" path, so
                ' a rejected note never reaches it. vCaminhoCupom was built just above from the
                ' same chNFe that Impressao used, so the printed and saved names share the same
                ' key.
                Call Salvar_Cupom_Fiscal()
                ' The flag on frm_cad_caixa is written only here, on approval. On every rejection
                ' path and on both early exits it keeps whatever value it had before this click. A
                ' reader of the label therefore sees "S" after this branch has run, whether in
                ' this click or in an earlier one.
                frm_cad_caixa.lbl_cupom_fiscal_emitido.Text = "S"

            Else
                ' Each code has its own If rather than ElseIf. cStat does not change inside this
                ' block, so at most one message appears. A code with no block, including the gaps
                ' noted in the comments, gets the generic message at the end. To add a code, copy
                ' one block, compare the code as text, and add it to CStatComMensagem.
                If xRecepcao.Retorno.cStat = "201" Then
                    ' 201 is the first code of the range 201 To 292 that CStatComMensagem accepts,
                    ' so after this box the generic message at the end stays hidden. The same
                    ' pairing holds for every block in this list: each code tested here also
                    ' appears in that Select Case.
                    MsgBox("201 Rejeição: Número máximo de numeração a inutilizar ultrapassou o limite.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "202" Then
                    ' Like every block in this list, this is plain string equality. "202" matches,
                    ' but "0202" or " 202" does not; such text falls through every block and
                    ' reaches only the generic message at the end.
                    MsgBox("202 Rejeição: alha no reconhecimento da autoria ou integridade do arquivo digital.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "203" Then
                    ' Every box in this list uses MsgBoxStyle.Information. All except 105 share
                    ' the title "Nota rejeitada.", so neither the icon nor the title tells a
                    ' rejection apart from a denial or a pending batch.
                    MsgBox("203 Rejeição: Emissor não habilitado para emissão de NF-e.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' This is reached only when the single retry above also answered "204".
                If xRecepcao.Retorno.cStat = "204" Then
                    ' Trace: first fetch "204", retry "204", and this box appears. 204 lies inside
                    ' 201 To 292 in CStatComMensagem, so the generic box with the receipt number
                    ' is not added after it. If the retry had answered "100" instead, the approval
                    ' branch would have run and this block would never be reached.
                    MsgBox("204 Rejeição: Duplicidade de NF-e.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "105" Then
                    ' Apart from the generic fallback at the end, this is the only message that
                    ' shows nRec. It is also the only one titled "Aviso". Trace: first fetch
                    ' "105", retry "105", and this box appears. If the retry answers "215"
                    ' instead, the 215 box appears and this one does not.
                    MsgBox("105 Lote em processamento. Consulte mais tarde o recibo: " & nRec, MsgBoxStyle.Information, "Aviso")
                End If
                If xRecepcao.Retorno.cStat = "205" Then
                    ' For 205 and every other code except 204 and 105, no retry is made. The box
                    ' shows the answer from the first fetch, and the second RetRecepcao call never
                    ' runs.
                    MsgBox("205 Rejeição: NF-e está denegada na base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "206" Then
                    MsgBox("206 Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "207" Then
                    MsgBox("207 Rejeição: CNPJ do emitente inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "208" Then
                    MsgBox("208 Rejeição: CNPJ do destinatário inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "209" Then
                    MsgBox("209 Rejeição: IE do emitente inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "210" Then
                    MsgBox("210 Rejeição: IE do destinatário inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "211" Then
                    MsgBox("211 Rejeição: IE do substituto inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "212" Then
                    MsgBox("212 Rejeição: Data de emissão NF-e posterior a data de recebimento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "213" Then
                    MsgBox("213 Rejeição: CNPJ-Base do Autor difere do CNPJ-Base do Certificado Digital", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "214" Then
                    MsgBox("214 Rejeição: Tamanho da mensagem excedeu o limite estabelecido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "215" Then
                    ' On this path xMotivo is never read. Whatever reason text the service
                    ' returned with a code such as 215, 225 or 242 is not shown; the user sees
                    ' only the fixed text written in this list. xMotivo appears only in the box
                    ' for a send with no receipt.
                    MsgBox("215 Rejeição: Falha no schema XML", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "216" Then
                    MsgBox("216 Rejeição: Chave de Acesso difere da cadastrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "217" Then
                    MsgBox("217 Rejeição: NF-e não consta na base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "218" Then
                    MsgBox("218 Rejeição: NF-e já está cancelada na base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "219" Then
                    MsgBox("219 Rejeição: Circulação da NF-e verificada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "220" Then
                    MsgBox("220 Rejeição: Prazo de Cancelamento superior ao previsto na Legislação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "221" Then
                    MsgBox("221 Rejeição: Confirmado o recebimento da NF-e pelo destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "222" Then
                    MsgBox("222 Rejeição: Protocolo de Autorização de Uso difere do cadastrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "223" Then
                    MsgBox("223 Rejeição: CNPJ do transmissor do lote difere do CNPJ do transmissor da consulta", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "224" Then
                    MsgBox("224 Rejeição: A faixa inicial é maior que a faixa final", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "225" Then
                    MsgBox("225 Rejeição: Falha no Schema XML do lote de NFe", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "226" Then
                    ' The UF code sent to Recepcao and to both RetRecepcao calls is always the
                    ' fixed cUF "50" assigned at the top. A 226 answer, like 247, 249 or 250,
                    ' therefore relates to that value and not to one chosen while the handler
                    ' runs.
                    MsgBox("226 Rejeição: Código da UF do Emitente diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "227" Then
                    MsgBox("227 Rejeição: Erro na Chave de Acesso – Campo Id ? falta a literal NFe", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "228" Then
                    MsgBox("228 Rejeição: Data de Emissão muito atrasada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "229" Then
                    MsgBox("229 Rejeição: IE do emitente não informada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "230" Then
                    MsgBox("230 Rejeição: IE do emitente não cadastrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "231" Then
                    MsgBox("231 Rejeição: IE do emitente não vinculada ao CNPJ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "232" Then
                    MsgBox("232 Rejeição: IE do destinatário não informada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "233" Then
                    MsgBox("233 Rejeição: IE do destinatário não cadastrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "234" Then
                    MsgBox("234 Rejeição: IE do destinatário não vinculada ao CNPJl", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "235" Then
                    MsgBox("235 Rejeição: Inscrição SUFRAMA inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "236" Then
                    MsgBox("236 Rejeição: Chave de Acesso com dígito verificador inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "237" Then
                    MsgBox("237 Rejeição: CPF do destinatário inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "238" Then
                    ' The layout version passed to Recepcao and to both RetRecepcao calls is the
                    ' literal "4.00". It appears three times, so changing the version means
                    ' editing all three calls together, or the send and the fetches will disagree.
                    MsgBox("238 Rejeição: Cabeçalho – Versão Do arquivo XML superior a Versão vigente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "239" Then
                    ' Same note as 238: the version string sent with this file is the "4.00"
                    ' literal repeated in the three calls above.
                    MsgBox("239 Rejeição: Cabeçalho – Versão Do arquivo XML não suportada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "240" Then
                    MsgBox("240 Rejeição: Cancelamento/ Inutilização – Irregularidade Fiscal do Emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "241" Then
                    MsgBox("241 Rejeição: Um número da faixa já foi utilizado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "242" Then
                    MsgBox("242 Rejeição: Cabeçalho – Falha no Schema XML", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "243" Then
                    MsgBox("243 Rejeição: xml Mal Formado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "244" Then
                    MsgBox("244 Rejeição: CNPJ do Certificado Digital difere do CNPJ da Matriz e do CNPJ do Emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "245" Then
                    MsgBox("245 Rejeição: CNPJ Emitente não cadastrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "246" Then
                    MsgBox("246 Rejeição: CNPJ Destinatário não cadastrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "247" Then
                    MsgBox("247 Rejeição: Sigla da UF do Emitente diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "248" Then
                    MsgBox("248 Rejeição: UF do Recibo diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "249" Then
                    MsgBox("249 Rejeição: UF da Chave de Acesso diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "250" Then
                    MsgBox("250 Rejeição: UF diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "251" Then
                    MsgBox("251 Rejeição: UF/ Município destinatário não pertence a SUFRAMA", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "252" Then
                    ' tpAmb is always "2" in this handler and is passed unchanged to all three
                    ' calls. A 252 answer is therefore tied to that fixed value, not to anything
                    ' the user chose.
                    MsgBox("252 Rejeição: Ambiente informado diverge do Ambiente de recebimento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "253" Then
                    MsgBox("253 Rejeição: Digito Verificador da chave de acesso composta inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "254" Then
                    MsgBox("254 Rejeição: NF-e complementar não possui NF referenciada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "255" Then
                    MsgBox("255 Rejeição: NF-e complementar possui mais de uma NF referenciada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "256" Then
                    MsgBox("256 Rejeição: Uma NF - e da faixa já está inutilizada na Base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "257" Then
                    MsgBox("257 Rejeição: Solicitante não habilitado para emissão da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "258" Then
                    MsgBox("258 Rejeição: CNPJ da consulta inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "259" Then
                    MsgBox("259 Rejeição: CNPJ da consulta não cadastrado como contribuinte na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "260" Then
                    MsgBox("260 Rejeição: IE da consulta inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "261" Then
                    MsgBox("261 Rejeição: IE da consulta não cadastrada como contribuinte na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "262" Then
                    MsgBox("262 Rejeição: UF não fornece consulta por CPF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "263" Then
                    MsgBox("263 Rejeição: CPF da consulta inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "264" Then
                    MsgBox("264 Rejeição: CPF da consulta não cadastrado como contribuinte na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "265" Then
                    MsgBox("265 Rejeição: Sigla da UF da consulta difere da UF do Web Service", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "266" Then
                    MsgBox("266 Rejeição: Série utilizada não permitida no Web Service", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "267" Then
                    MsgBox("267 Rejeição: Chave de Acesso referenciada inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "268" Then
                    MsgBox("268 Rejeição: NF Complementar referencia outra NF-e Complementar", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "269" Then
                    MsgBox("269 Rejeição: CNPJ Emitente da NF Complementar difere do CNPJ da NF Referenciada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "270" Then
                    MsgBox("270 Rejeição: Código Município do Fato Gerador de ICMS inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "271" Then
                    MsgBox("271 Rejeição: Código Município do Fato Gerador: difere da UF do emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "272" Then
                    MsgBox("272 Rejeição: Código Município do Emitente inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "273" Then
                    MsgBox("273 Rejeição: Código Município do Emitente: difere da UF do emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "274" Then
                    MsgBox("274 Rejeição: Código Município do Destinatário inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "275" Then
                    MsgBox("275 Rejeição: Código Município do Destinatário: difere da UF do Destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "276" Then
                    MsgBox("276 Rejeição: Código Município do Local de Retirada inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "277" Then
                    MsgBox("277 Rejeição: Código Município do Local de Retirada: difere da UF do Local de Retirada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "278" Then
                    MsgBox("278 Rejeição: Código Município do Local de Entrega inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "279" Then
                    MsgBox("279 Rejeição: Código Município do Local de Entrega: difere da UF do Local de Entrega", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "280" Then
                    MsgBox("280 Rejeição: Certificado Transmissor inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "281" Then
                    MsgBox("281 Rejeição: Certificado Transmissor Data Validade", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "282" Then
                    MsgBox("282 Rejeição: Certificado Transmissor sem CNPJ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "283" Then
                    MsgBox("283 Rejeição: Certificado Transmissor – erro Cadeia de Certificação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "284" Then
                    MsgBox("284 Rejeição: Certificado Transmissor revogado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "285" Then
                    MsgBox("285 Rejeição: Certificado Transmissor difere ICP-Brasil", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "286" Then
                    MsgBox("286 Rejeição: Certificado Transmissor erro no acesso a LCR", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "287" Then
                    MsgBox("287 Rejeição: Código Município do Fato Gerador de ISSQN inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "288" Then
                    MsgBox("288 Rejeição: Código Município do Fato Gerador do Transporte inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "289" Then
                    MsgBox("289 Rejeição: Código da UF informada diverge da UF solicitada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "290" Then
                    MsgBox("290 Rejeição: Certificado Assinatura inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "291" Then
                    MsgBox("291 Rejeição: Certificado Assinatura Data Validade", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "292" Then
                    ' 292 closes the first range in CStatComMensagem (201 To 292). 293 has no
                    ' block here and is left out of the ranges, which resume at 294. A "293"
                    ' answer therefore shows only the generic message, for example "293 Nota não
                    ' autorizada. Recibo: " followed by nRec.
                    MsgBox("292 Rejeição: Certificado Assinatura sem CNPJ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If

                '293 não existe
                If xRecepcao.Retorno.cStat = "294" Then
                    ' 294 opens the range 294 To 299 in CStatComMensagem. Every code from here to
                    ' 299 has its own block, so none of them also triggers the generic message.
                    MsgBox("294 Rejeição: Certificado Assinatura revogado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "295" Then
                    MsgBox("295 Rejeição: Certificado Assinatura difere ICP-Brasil", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "296" Then
                    MsgBox("296 Rejeição: Certificado Assinatura erro no acesso a LCR", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "297" Then
                    MsgBox("297 Rejeição: Assinatura difere do calculado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "298" Then
                    MsgBox("298 Rejeição: Assinatura difere do padrão do Sistema", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "299" Then
                    MsgBox("299 Rejeição: xml da área de cabeçalho com codificação diferente de UTF-8", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' Codes 301 and 303 read "Uso Denegado", not "Rejeição", yet they share the "Nota
                ' rejeitada." title with the rest.
                If xRecepcao.Retorno.cStat = "301" Then
                    ' 300 has no block, and CStatComMensagem goes from 294 To 299 straight to 301
                    ' To 304. An answer of "300" reaches only the generic message, in the same way
                    ' as 293.
                    MsgBox("301 Uso Denegado: Irregularidade fiscal do emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "302" Then
                    MsgBox("302 Rejeição: Irregularidade fiscal do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "303" Then
                    MsgBox("303 Uso Denegado: Destinatário não habilitado a operar na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "304" Then
                    ' 304 ends the range 301 To 304. The next range in CStatComMensagem starts at
                    ' 315, in step with the next block below.
                    MsgBox("304 Rejeição: Pedido de Cancelamento para NF-e com evento da Suframa", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' No code from 305 to 314 has a block, and CStatComMensagem also jumps from 304 to
                ' 315. Any of those answers, such as "310", falls through to the generic message
                ' with the receipt number.
                If xRecepcao.Retorno.cStat = "315" Then
                    MsgBox("315 Rejeição: Data de Emissão anterior ao início da autorização de Nota Fiscal na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "316" Then
                    MsgBox("316 Rejeição: Chave de Acesso referenciada com a mesma Chave de Acesso da Nota Fiscal atual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "317" Then
                    MsgBox("317 Rejeição: NF modelo 1 referenciada com data de emissão inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "318" Then
                    MsgBox("318 Rejeição: Contranota de Produtor sem Nota Fiscal referenciada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "319" Then
                    MsgBox("319 Rejeição: Contranota de Produtor não pode referenciar somente Nota Fiscal de entrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "320" Then
                    MsgBox("320 Rejeição: Contranota de Produtor referencia somente NF de outro emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "321" Then
                    MsgBox("321 Rejeição: NF-e de devolução de mercadoria não possui documento fiscal referenciado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "322" Then
                    MsgBox("322 Rejeição: NF de produtor referenciada com data de emissão inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "323" Then
                    MsgBox("323 Rejeição: CNPJ autorizado para download inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "324" Then
                    MsgBox("324 Rejeição: CNPJ do destinatário já autorizado para download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "325" Then
                    MsgBox("325 Rejeição: CPF autorizado para download inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "326" Then
                    MsgBox("326 Rejeição: CPF do destinatário já autorizado para download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "327" Then
                    MsgBox("327 Rejeição: CFOP inválido para Nota Fiscal com finalidade de devolução de mercadoria", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "328" Then
                    MsgBox("328 Rejeição: CFOP de devolução de mercadoria para NF e que não tem finalidade de devolução de mercadoria", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "329" Then
                    MsgBox("329 Rejeição: Número da DI /DSI inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "330" Then
                    MsgBox("330 Rejeição: Informar o Valor da AFRMM na importação por via marítima", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "331" Then
                    MsgBox("331 Rejeição: Informar o CNPJ do adquirente ou do encomendante nesta forma de importação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "332" Then
                    MsgBox("332 Rejeição: CNPJ do adquirente ou do encomendante da importação inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "333" Then
                    MsgBox("333 Rejeição: Informar a UF do adquirente ou do encomendante nesta forma de importação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "334" Then
                    MsgBox("334 Rejeição: Número do processo de drawback não informado na importação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "335" Then
                    MsgBox("335 Rejeição: Número do processo de drawback na importação inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "336" Then
                    MsgBox("336 Rejeição: Informado o grupo de exportação no item para CFOP que não é de exportação ou Informado o grupo de exportação no item em operação que não é com exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "337" Then
                    MsgBox("337 Rejeição: Não informado o grupo de exportação no item ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "338" Then
                    MsgBox("338 Rejeição: Número do processo de drawback não informado na exportação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "339" Then
                    MsgBox("339 Rejeição: Número do processo de drawback na exportação inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "340" Then
                    MsgBox("340 Rejeição: Não informado o grupo de exportação indireta no item", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "341" Then
                    MsgBox("341 Rejeição: Número do registro de exportação inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "342" Then
                    MsgBox("342 Rejeição: Chave de Acesso informada na Exportação Indireta com DV inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "343" Then
                    MsgBox("343 Rejeição: Modelo da NF-e informada na Exportação Indireta diferente de 55", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "344" Then
                    MsgBox("344 Rejeição: Duplicidade de NF-e informada na Exportação Indireta (Chave de Acesso informada mais de uma vez)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "345" Then
                    MsgBox("345 Rejeição: Chave de Acesso informada na Exportação Indireta não consta como NF-e referenciada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "346" Then
                    MsgBox("346 Rejeição: Somatório das quantidades informadas na Exportação Indireta não corresponde a quantidade total do item", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "347" Then
                    MsgBox("347 Rejeição: Informada IE do substituto tributário em operação com Exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "348" Then
                    MsgBox("348 Rejeição: NFC-e com grupo RECOPI", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "349" Then
                    MsgBox("349 Rejeição: Número RECOPI não informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "350" Then
                    MsgBox("350 Rejeição: Número RECOPI inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "351" Then
                    MsgBox("351 Rejeição: Valor do ICMS da Operação no CST=51 difere do produto BC e Alíquota", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "352" Then
                    MsgBox("352 Rejeição: Valor do ICMS Diferido no CST=51 difere do produto Valor ICMS Operação e percentual diferimento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "353" Then
                    MsgBox("353 Rejeição: Valor do ICMS no CST=51 não corresponde a diferença do ICMS operação e ICMS diferido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "354" Then
                    MsgBox("354 Rejeição: Informado grupo de devolução de tributos para NF-e que não tem finalidade de devolução de mercadoria", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "355" Then
                    MsgBox("355 Rejeição: Informar o local de saída do Pais no caso da exportação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "356" Then
                    MsgBox("356 Rejeição: Informar o local de saída do Pais somente no caso da exportação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "357" Then
                    MsgBox("357 Rejeição: Chave de Acesso do grupo de Exportação Indireta inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "358" Then
                    MsgBox("358 Rejeição: Chave de Acesso do grupo de Exportação Indireta cancelada ou denegada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "359" Then
                    MsgBox("359 Rejeição: NF-e de venda a Órgão Público sem informar a Nota de Empenho", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "360" Then
                    MsgBox("360 Rejeição: NF-e com Nota de Empenho inválida para a UF.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "361" Then
                    MsgBox("361 Rejeição: NF-e com Nota de Empenho inexistente na UF.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "362" Then
                    MsgBox("362 Rejeição: Venda de combustível sem informação do Transportador", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "363" Then
                    MsgBox("363 Rejeição: IE do substituto tributário idêntica à IE do emitente ou do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "364" Then
                    MsgBox("364 Rejeição: Total do valor da dedução do ISS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "365" Then
                    MsgBox("365 Rejeição: Total de outras retenções difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "366" Then
                    MsgBox("366 Rejeição: Total do desconto incondicionado ISS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "367" Then
                    MsgBox("367 Rejeição: Total do desconto condicionado ISS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "368" Then
                    MsgBox("368 Rejeição: Total de ISS retido difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "369" Then
                    MsgBox("369 Rejeição: Não informado o grupo avulsa na emissão pelo Fisco", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "370" Then
                    ' 370 ends the range 315 To 370. 371 has no block here, and CStatComMensagem
                    ' starts its next range at 372, so "371" gets only the generic message.
                    MsgBox("370 Rejeição: NOTA Fiscal Avulsa com tipo de emissão inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 372 opens the range 372 To 411. The blocks from here to 411 run without
                ' interruption.
                If xRecepcao.Retorno.cStat = "372" Then
                    MsgBox("372 Rejeição: Destinatário com identificação de estrangeiro com caracteres inválidos", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "373" Then
                    ' Since tpAmb is set to the test value here, this message means the first item
                    ' has to carry exactly the quoted description.
                    MsgBox("373 Rejeição: Descrição do primeiro item diferente de NOTA FISCAL EMITIDA EM AMBIENTE DE HOMOLOGACAO – SEM VALOR FISCAL", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "374" Then
                    MsgBox("374 Rejeição: CFOP incompatível com o grupo de tributação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "375" Then
                    MsgBox("375 Rejeição: NF-e com lançamento relativo a Cupom Fiscal referencia uma NFC-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "376" Then
                    MsgBox("376 Rejeição: Data do Desembaraço Aduaneiro inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "377" Then
                    MsgBox("377 Rejeição: Código de País do destinatário Inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "378" Then
                    MsgBox("378 Rejeição: Grupo de Combustível sem a informação de Encerrante", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "379" Then
                    MsgBox("379 Rejeição: Grupo de Encerrante na NF-e (modelo 55) para CFOP diferente de venda de combustível para consumidor final", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "380" Then
                    MsgBox("380 Rejeição: Valor do Encerrante final não é superior ao Encerrante inicial", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "381" Then
                    MsgBox("381 Rejeição: Grupo de tributação ICMS90, informando dados do ICMS-ST", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "382" Then
                    MsgBox("382 Rejeição: CFOP não permitido para o CST informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "383" Then
                    MsgBox("383 Rejeição: Item com CSOSN indevido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "384" Then
                    MsgBox("384 Rejeição: CSOSN não permitido para a UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "385" Then
                    MsgBox("385 Rejeição: Grupo de tributação ICMSSN900, informando dados do ICMS-ST", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "386" Then
                    MsgBox("386 Rejeição: CFOP não permitido para o CSOSN informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "387" Then
                    MsgBox("387 Rejeição: Código de Enquadramento Legal do IPI inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "388" Then
                    MsgBox("388 Rejeição: Código de Situação Tributária do IPI incompatível com o Código de Enquadramento Legaldo IPI", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "389" Then
                    MsgBox("389 Rejeição: Código Município ISSQN inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "390" Then
                    MsgBox("390 Rejeição: NOTA Fiscal com grupo de devolução de tributos", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "391" Then
                    MsgBox("391 Rejeição: Não informados os dados do cartão de crédito / débito nas Formas de Pagamento da Nota Fiscal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "392" Then
                    MsgBox("392 Rejeição: Não informados os dados da operação de pagamento por cartão de crédito / débito", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "393" Then
                    MsgBox("393 Rejeição: NF-e com o grupo de Informações Suplementares", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "394" Then
                    MsgBox("394 Rejeição: NOTA Fiscal sem a informação do QR-Code", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "395" Then
                    MsgBox("395 Rejeição: Endereço do site da UF da Consulta via QR Code diverge do previsto", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "396" Then
                    ' This is the only text in the list that does not begin with its code number,
                    ' so for a 396 answer the box shows the description without the number. 396
                    ' lies inside 372 To 411 in CStatComMensagem, so no generic box follows to
                    ' show the code.
                    MsgBox("Rejeição: Parâmetro do QR-Code inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "397" Then
                    MsgBox("397 Rejeição: Parâmetro do QR-Code divergente da Nota Fiscal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "398" Then
                    MsgBox("398 Rejeição Parâmetro nVersao do QR-Code difere do previsto", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "399" Then
                    MsgBox("399 Rejeição: Parâmetro de Identificação do destinatário no QR-Code para Nota Fiscal sem identificação do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "400" Then
                    MsgBox("400 Rejeição: Parâmetro do QR-Code não está no formato hexadecimal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "401" Then
                    MsgBox("401 Rejeição: CPF do remetente inválido ou CPF do emitente inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "402" Then
                    MsgBox("402 Rejeição: xml da área de dados com codificação diferente de UTF-8", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "403" Then
                    MsgBox("403 Rejeição: O grupo de informações da NF-e avulsa é de uso exclusivo do Fisco", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "404" Then
                    MsgBox("404 Rejeição: Uso de prefixo de namespace não permitido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "405" Then
                    MsgBox("405 Rejeição: Código do país do emitente: dígito inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "406" Then
                    MsgBox("406 Rejeição: Código do país do destinatário: dígito inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "407" Then
                    MsgBox("407 Rejeição: O CPF só pode ser informado no campo emitente para a NF-e avulsa", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "408" Then
                    MsgBox("408 Rejeição: Evento não disponível para Autor pessoa física", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "409" Then
                    MsgBox("409 Rejeição: Campo cUF inexistente no elemento nfeCabecMsg do SOAP Header", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "410" Then
                    MsgBox("410 Rejeição: UF informada no campo cUF não é atendida pelo Web Service", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "411" Then
                    ' 411 is the last code of 372 To 411. The next block is 416, and
                    ' CStatComMensagem resumes at 416 To 418. Codes 412 to 415 therefore show only
                    ' the generic message.
                    MsgBox("411 Rejeição: Campo versaoDados inexistente no elemento nfeCabecMsg do SOAP Header", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                'Rejeições 412 a 415 – Mensagens de validação da Área de Cabeçalho da NF-e foram transferidos para a faixa de 201 a 299.

                If xRecepcao.Retorno.cStat = "416" Then
                    ' 416 To 418 is one of the short ranges in CStatComMensagem. The three blocks
                    ' from here through 418 are its only members.
                    MsgBox("416 Rejeição: Falha na descompactação da área de dados", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "417" Then
                    MsgBox("417 Rejeição: Total do ICMS superior ao valor limite estabelecido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "418" Then
                    MsgBox("418 Rejeição: Total do ICMS ST superior ao valor limite estabelecido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 419 is absent both here and from CStatComMensagem, which lists 420 on its own
                ' after 416 To 418. A "419" answer therefore gets the generic box.
                If xRecepcao.Retorno.cStat = "420" Then
                    MsgBox("420 Rejeição: Cancelamento para NF-e já cancelada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' No code from 421 to 449 has a block, and CStatComMensagem jumps from 420 to 450
                ' To 455. For example, "430" produces only "430 Nota não autorizada. Recibo: "
                ' followed by nRec.
                If xRecepcao.Retorno.cStat = "450" Then
                    MsgBox("450 Rejeição: Modelo da NF-e diferente de 55", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "451" Then
                    MsgBox("451 Rejeição: Processo de emissão informado inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "452" Then
                    MsgBox("452 Rejeição: Tipo Autorizador do Recibo diverge do Órgão Autorizador", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "453" Then
                    MsgBox("453 Rejeição: Ano de inutilização não pode ser superior ao Ano atual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "454" Then
                    MsgBox("454 Rejeição: Ano de inutilização não pode ser inferior a 2006", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "455" Then
                    MsgBox("455 Rejeição: Órgão Autor do evento diferente da UF da Chave de Acesso", MsgBoxStyle.Information, "Nota rejeitada.")
                End If

                '456 a 460
                If xRecepcao.Retorno.cStat = "461" Then
                    ' CStatComMensagem resumes at 461 To 468 after 450 To 455, leaving out the
                    ' same codes that have no block above. Codes 456 through 460 therefore reach
                    ' the generic message.
                    MsgBox("461 Rejeição: Informado percentual de Gás Natural na mistura para produto diferente de GLP", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "462" Then
                    MsgBox("462 Rejeição: Código Identificador do CSC no QR-Code não cadastrado na SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "463" Then
                    MsgBox("463 Rejeição: Código Identificador do CSC no QR-Code foi revogado pela empresa", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "464" Then
                    MsgBox("464 Rejeição: Código de Hash no QR-Code difere do calculado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "465" Then
                    MsgBox("465 Rejeição: Número de Controle da FCI inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "466" Then
                    MsgBox("466 Rejeição: Evento com Tipo de Autor incompatível", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "467" Then
                    MsgBox("467 Rejeição: Dados da NF-e divergentes do EPEC", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "468" Then
                    MsgBox("468 Rejeição: NF-e com Tipo Emissão = 4, sem EPEC correspondente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 469 and 470 have no block. CStatComMensagem lists 471 on its own after 461 To
                ' 468, which keeps those two codes out of it.
                If xRecepcao.Retorno.cStat = "471" Then
                    MsgBox("471 Rejeição: Informado NCM = 0 indevidamente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 472 to 475 are left out in the same way. The next range in CStatComMensagem is
                ' 476 To 494, and the blocks from here to 494 are continuous.
                If xRecepcao.Retorno.cStat = "476" Then
                    MsgBox("476 Rejeição: Código da UF diverge da UF da primeira NF-e do Lote", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "477" Then
                    MsgBox("477 Rejeição: Código do órgão diverge do órgão do primeiro evento do Lote", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "478" Then
                    MsgBox("478 Rejeição: Local da entrega não informado para faturamento direto de veículos novos", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "479" Then
                    MsgBox("479 Rejeição: Data de Emissão anterior a data de credenciamento ou anterior a Data de Abertura do estabelecimento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "480" Then
                    MsgBox("480 Rejeição: Código Município do Emitente diverge do cadastrado na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "481" Then
                    MsgBox("481 Rejeição: Código Regime Tributário do emitente diverge do cadastro na SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "482" Then
                    MsgBox("482 Rejeição: Código do Município do Destinatário diverge do cadastrado na UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "483" Then
                    MsgBox("483 Rejeição: Valor do desconto maior que valor do produto", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "484" Then
                    MsgBox("484 Rejeição: Chave de Acesso com tipo de emissão diferente de 4 (posição 35 da Chave de Acesso)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "485" Then
                    MsgBox("485 Rejeição: Duplicidade de numeração Do EPEC (Modelo, CNPJ, Série e Número)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "486" Then
                    MsgBox("486 Rejeição: Não informado o Grupo de Autorização para UF que exige a identificação do Escritório de Contabilidade na Nota Fiscal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "487" Then
                    MsgBox("487 Rejeição: Escritório de Contabilidade não cadastrado na SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "488" Then
                    MsgBox("488 Rejeição: Vendas do Emitente incompatíveis com o Porte da Empresa", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "489" Then
                    MsgBox("489 Rejeição: CNPJ informado inválido (DV ou zeros)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "490" Then
                    MsgBox("490 Rejeição: CPF informado inválido (DV ou zeros)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "491" Then
                    MsgBox("491 Rejeição: O tpEvento informado inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "492" Then
                    MsgBox("492 Rejeição: O verEvento informado inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "493" Then
                    MsgBox("493 Rejeição: Evento não atende o Schema XML específico", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "494" Then
                    MsgBox("494 Rejeição: Chave de Acesso inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                'rejeição 495
                If xRecepcao.Retorno.cStat = "496" Then
                    ' 495 is named in the note above but never tested. CStatComMensagem lists 496
                    ' on its own after 476 To 494, so a "495" answer gets the generic message.
                    MsgBox("496 Rejeição: Não informado o tipo de integração no pagamento com cartão de crédito / débitol", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 497 to 500 have no block. 501 To 565 is the next range in CStatComMensagem, and
                ' the blocks from here follow it without a gap up to 565.
                If xRecepcao.Retorno.cStat = "501" Then
                    MsgBox("501 Rejeição: Pedido de Cancelamento intempestivo (NF-e autorizada a mais de 7 dias)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "502" Then
                    MsgBox("502 Rejeição: Erro na Chave de Acesso – Campo Id não corresponde à concatenação dos campos correspondentes", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "503" Then
                    MsgBox("503 Rejeição: Série utilizada fora da faixa permitida no SCAN (900-999)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "504" Then
                    MsgBox("504 Rejeição: Data de Entrada/Saída posterior ao permitido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "505" Then
                    MsgBox("505 Rejeição: Data de Entrada/Saída anterior ao permitido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "506" Then
                    MsgBox("506 Rejeição: Data de Saída menor que a Data de Emissão", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "507" Then
                    MsgBox("507 Rejeição: O CNPJ do destinatário/remetente não deve ser informado em operação com o exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "508" Then
                    MsgBox("508 Rejeição: CST incompatível na operação com Não Contribuinte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "509" Then
                    MsgBox("509 Rejeição: Informado código de município diferente de ?9999999? para operação com o exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "510" Then
                    MsgBox("510 Rejeição: Operação com Exterior e Código País destinatário é 1058 (Brasil) ou não informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "511" Then
                    MsgBox("511 Rejeição: Não é de Operação com Exterior e Código País destinatário difere de 1058 (Brasil)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "512" Then
                    MsgBox("512 Rejeição: CNPJ do Local de Retirada inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "513" Then
                    MsgBox("513 Rejeição: Código Município do Local de Retirada deve ser 9999999 para UF retirada = EX", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "514" Then
                    MsgBox("514 Rejeição: CNPJ do Local de Entrega inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "515" Then
                    MsgBox("515 Rejeição: Código Município do Local de Entrega deve ser 9999999 para UF entrega = EX", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "516" Then
                    MsgBox("516 Rejeição: Falha no schema XML ? inexiste a tag raiz esperada para a mensagem", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "517" Then
                    MsgBox("517 Rejeição: Falha no schema XML ? inexiste atributo versao na tag raiz da mensagem", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "518" Then
                    MsgBox("518 Rejeição: CFOP de entrada para NF-e de saída", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "519" Then
                    MsgBox("519 Rejeição: CFOP de saída para NF-e de entrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "520" Then
                    MsgBox("520 Rejeição: CFOP de Operação com Exterior e UF destinatário difere de EX", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "521" Then
                    MsgBox("521 Rejeição: Operação Interna e UF do emitente difere da UF do destinatário/remetente contribuinte do ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "522" Then
                    MsgBox("522 Rejeição: Chave de Acesso referenciada com UF inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "523" Then
                    MsgBox("523 Rejeição: CFOP não é de Operação Estadual e UF emitente igual a UF destinatário.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "524" Then
                    MsgBox("524 Rejeição: Chave de Acesso referenciada com Ano-Mês inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "525" Then
                    MsgBox("525 Rejeição: CFOP de Importação e não informado dados da DI", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "526" Then
                    MsgBox("526 Rejeição: Ano-Mês da Chave de Acesso com atraso superior a 6 meses em relação ao Ano-Mês atual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "527" Then
                    MsgBox("527 Rejeição: Operação de Exportação com informação de ICMS incompatível", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "528" Then
                    MsgBox("528 Rejeição: Valor do ICMS difere do produto BC e Alíquota", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "529" Then
                    MsgBox("529 Rejeição: CST incompatível na operação com Contribuinte Isento de Inscrição Estadual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "530" Then
                    MsgBox("530 Rejeição: Operação com tributação de ISSQN sem informar a Inscrição Municipal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "531" Then
                    MsgBox("531 Rejeição: Total da BC ICMS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "532" Then
                    MsgBox("532 Rejeição: Total do ICMS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "533" Then
                    MsgBox("533 Rejeição: Total da BC ICMS-ST difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "534" Then
                    MsgBox("534 Rejeição: Total do ICMS-ST difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "535" Then
                    MsgBox("535 Rejeição: Total do Frete difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "536" Then
                    MsgBox("536 Rejeição: Total do Seguro difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "537" Then
                    MsgBox("537 Rejeição: Total do Desconto difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "538" Then
                    MsgBox("538 Rejeição: Total do IPI difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "539" Then
                    ' Unlike its neighbours, this text has no "Rejeição:" label after the code. It
                    ' still appears under the same "Nota rejeitada." title.
                    MsgBox("539 Duplicidade de NF-e com diferença na Chave de Acesso", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "540" Then
                    MsgBox("540 Rejeição: CPF do Local de Retirada inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "541" Then
                    MsgBox("541 Rejeição: CPF do Local de Entrega inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "542" Then
                    MsgBox("542 Rejeição: CNPJ do Transportador inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "543" Then
                    MsgBox("543 Rejeição: CPF do Transportador inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "544" Then
                    MsgBox("544 Rejeição: IE do Transportador inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "545" Then
                    MsgBox("545 Rejeição: Falha no schema XML ? versão informada na versaoDados do SOAPHeader diverge da versão da mensagem", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "546" Then
                    MsgBox("546 Rejeição: Erro na Chave de Acesso ? Campo Id ? falta a literal NFe", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "547" Then
                    ' The trailing " _" continues the call on the next line. The leading comma
                    ' there separates the message from the style argument.
                    MsgBox("547 Rejeição: Dígito Verificador da Chave de Acesso da NF-e Referenciada inválido ou Rejeição: Chave de Acesso referenciada com Dígito Verificador inválido " _
                           , MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "548" Then
                    MsgBox("548 Rejeição: CNPJ da NF referenciada inválido.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "549" Then
                    MsgBox("549 Rejeição: CNPJ da NF referenciada de produtor inválido.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "550" Then
                    MsgBox("550 Rejeição: CPF da NF referenciada de produtor inválido.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "551" Then
                    MsgBox("551 Rejeição: IE da NF referenciada de produtor inválido.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "552" Then
                    MsgBox("552 Rejeição: Dígito Verificador da Chave de Acesso do CT-e Referenciado inválido ou Chave de Acesso referenciada com CNPJ inválido " _
                           , MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "553" Then
                    MsgBox("553 Rejeição: Tipo autorizador do recibo diverge do Órgão Autorizador.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "554" Then
                    MsgBox("554 Rejeição: Série difere da faixa 0-899", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "555" Then
                    MsgBox("555 Rejeição: Tipo autorizador do protocolo diverge do Órgão Autorizador.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "556" Then
                    MsgBox("556 Rejeição: Justificativa de entrada em contingência não deve ser informada para tipo de emissão normal.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "557" Then
                    MsgBox("557 Rejeição: A Justificativa de entrada em contingência deve ser informada.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "558" Then
                    MsgBox("558 Rejeição: Data de entrada em contingência posterior a data de recebimento.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "559" Then
                    MsgBox("559 Rejeição: UF do Transportador não informada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "560" Then
                    MsgBox("560 Rejeição: CNPJ base do emitente difere do CNPJ base da primeira NF-e do lote recebido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "561" Then
                    MsgBox("561 Rejeição: Mês de Emissão informado na Chave de Acesso difere do Mês de Emissão da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "562" Then
                    MsgBox("562 Rejeição: Código Numérico informado na Chave de Acesso difere do Código Numérico da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "563" Then
                    MsgBox("563 Rejeição: Já existe pedido de Inutilização com a mesma faixa de inutilização", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "564" Then
                    MsgBox("564 Rejeição: Total do Produto / Serviço difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "565" Then
                    MsgBox("565 Rejeição: Falha no schema XML ? inexiste a tag raiz esperada para o lote de NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 566 sits between 501 To 565 and 567 To 580 and has no block, so like the other
                ' skipped codes it falls to the generic message.
                If xRecepcao.Retorno.cStat = "567" Then
                    MsgBox("567 Rejeição: Falha no schema XML ? versão informada na versaoDados do SOAPHeader diverge da versão do lote de NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "568" Then
                    MsgBox("568 Rejeição: Falha no schema XML ? inexiste atributo versao na tag raiz do lote de NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "569" Then
                    MsgBox("569 Rejeição: Data de entrada em contingência muito atrasada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "570" Then
                    ' The send and both fetches always pass tpEmis_Normal; no contingency type is
                    ' chosen in this handler.
                    MsgBox("570 Rejeição: Tipo de Emissão 3, 6 ou 7 só é válido nas contingências SCAN/SVC", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "571" Then
                    MsgBox("571 Rejeição: O tpEmis informado diferente de 3 para contingência SCAN", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "572" Then
                    MsgBox("572 Rejeição: Erro Atributo ID do evento não corresponde a concatenação dos campos (?ID? + tpEvento + chNFe + nSeqEvento)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "573" Then
                    MsgBox("573 Rejeição: Duplicidade de Evento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "574" Then
                    MsgBox("574 Rejeição: O autor do evento diverge do emissor da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "575" Then
                    MsgBox("575 Rejeição: O autor do evento diverge do destinatário da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "576" Then
                    MsgBox("576 Rejeição: O autor do evento não é um órgão autorizado a gerar o evento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "577" Then
                    MsgBox("577 Rejeição: A Data do evento não pode ser menor que a data de emissão da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "578" Then
                    MsgBox("578 Rejeição: A Data do evento não pode ser maior que a data do processamento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "579" Then
                    MsgBox("579 Rejeição: A Data do evento não pode ser menor que a data de autorização para NF-e não emitida em contingência", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "580" Then
                    MsgBox("580 Rejeição: O evento exige uma NF-e autorizada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                '581 a 586

                If xRecepcao.Retorno.cStat = "587" Then
                    ' The range 567 To 580 ends with the block just before the note above. Codes
                    ' 581 through 586 match nothing here and are outside every range, so they show
                    ' the generic message.
                    MsgBox("587 Rejeição: Usar somente o namespace padrão da NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "588" Then
                    MsgBox("588 Rejeição: Não é permitida a presença de caracteres de edição no início/fim da mensagem ou entre as tags da mensagem", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "589" Then
                    MsgBox("589 Rejeição: Número do NSU informado superior ao maior NSU da base de dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "590" Then
                    MsgBox("590 Rejeição: Informado CST para emissor do Simples Nacional (CRT=1)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "591" Then
                    MsgBox("591 Rejeição: Informado CSOSN para emissor que não é do Simples Nacional (CRT diferente de 1)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "592" Then
                    MsgBox("592 Rejeição: A NF - e deve ter pelo menos um item de produto sujeito ao ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "593" Then
                    MsgBox("593 Rejeição: CNPJ-Base consultado difere do CNPJ-Base do Certificado Digital", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "594" Then
                    MsgBox("594 Rejeição: O número de sequencia do evento informado é maior que o permitido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "595" Then
                    MsgBox("595 Rejeição: Obrigatória a informação da justificativa do evento.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "596" Then
                    ' The bracketed text is part of the literal. Nothing in this handler fills it
                    ' in, so the box shows it exactly as written.
                    MsgBox("596 Rejeição: Evento apresentado fora do prazo:    [prazo vigente]", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "597" Then
                    MsgBox("597 Rejeição: CFOP de Importação e não informado dados de IPI", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "598" Then
                    ' As with 373, in the test environment this message requires the recipient
                    ' name to match the quoted text exactly.
                    MsgBox("598 Rejeição: NF-e emitida em ambiente de homologação com Razão Social do destinatário diferente de NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO – SEM VALOR FISCAL", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "599" Then
                    MsgBox("599 Rejeição: CFOP de Importação e não informado dados de II", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "600" Then
                    MsgBox("600 Rejeição: CSOSN incompatível na operação com Não Contribuinte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "601" Then
                    MsgBox("601 Rejeição: Total do II difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "602" Then
                    MsgBox("602 Rejeição: Total do PIS difere do somatório dos itens sujeitos ao ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "603" Then
                    MsgBox("603 Rejeição: Total do COFINS difere do somatório dos itens sujeitos ao ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "604" Then
                    MsgBox("604 Rejeição: Total do vOutro difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "605" Then
                    MsgBox("605 Rejeição: Total do vISS difere do somatório do vProd dos itens sujeitos ao ISSQN", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "606" Then
                    MsgBox("606 Rejeição: Total do vBC do ISS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "607" Then
                    MsgBox("607 Rejeição: Total do ISS difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "608" Then
                    MsgBox("608 Rejeição: Total do PIS difere do somatório dos itens sujeitos ao ISSQN", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "609" Then
                    MsgBox("609 Rejeição: Total do COFINS difere do somatório dos itens sujeitos ao ISSQN", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "610" Then
                    MsgBox("610 Rejeição: Total da NF difere do somatório dos Valores compõe o valor Total da NF.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "611" Then
                    MsgBox("611 Rejeição: cEAN inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "612" Then
                    MsgBox("612 Rejeição: cEANTrib inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "613" Then
                    MsgBox("613 Rejeição: Chave de Acesso difere da existente em BD", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "614" Then
                    MsgBox("614 Rejeição: Chave de Acesso inválida (Código UF inválido)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "615" Then
                    MsgBox("615 Rejeição: Chave de Acesso inválida (Ano menor que 06 ou Ano maior que Ano corrente)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "616" Then
                    MsgBox("616 Rejeição: Chave de Acesso inválida (Mês menor que 1 ou Mês maior que 12)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "617" Then
                    MsgBox("617 Rejeição: Chave de Acesso inválida (CNPJ zerado ou dígito inválido)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "618" Then
                    MsgBox("618 Rejeição: Chave de Acesso inválida (modelo diferente de 55 e 65)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "619" Then
                    MsgBox("619 Rejeição: Chave de Acesso inválida (número NF = 0)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "620" Then
                    MsgBox("620 Rejeição: Chave de Acesso difere da existente em BD", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "621" Then
                    MsgBox("621 Rejeição: CPF Emitente não cadastrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "622" Then
                    MsgBox("622 Rejeição: IE emitente não vinculada ao CPF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "623" Then
                    MsgBox("623 Rejeição: CPF Destinatário não cadastrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "624" Then
                    MsgBox("624 Rejeição: IE Destinatário não vinculada ao CPF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "625" Then
                    MsgBox("625 Rejeição: Inscrição SUFRAMA deve ser informada na venda com isenção para ZFM", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "626" Then
                    MsgBox("626 Rejeição: CFOP de operação isenta para ZFM diferente do previsto", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "627" Then
                    MsgBox("627 Rejeição: O valor do ICMS desonerado deve ser informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "628" Then
                    MsgBox("628 Rejeição: Total da NF superior ao valor limite estabelecido pela SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "629" Then
                    MsgBox("629 Rejeição: Valor do Produto difere do produto Valor Unitário de Comercialização e Quantidade Comercial", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "630" Then
                    MsgBox("630 Rejeição: Valor do Produto difere do produto Valor Unitário de Tributação e Quantidade Tributável", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "631" Then
                    MsgBox("631 Rejeição: CNPJ-Base do Destinatário difere do CNPJ-Base do Certificado Digital", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "632" Then
                    MsgBox("632 Rejeição: Solicitação fora de prazo, a NF-e não está mais disponível para download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "633" Then
                    MsgBox("633 Rejeição: NF-e indisponível para download devido a ausência de Manifestação do Destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "634" Then
                    MsgBox("634 Rejeição: Destinatário da NF-e não tem o mesmo CNPJ raiz do solicitante do download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "635" Then
                    ' Each click sends the file named in txtdanfe with a new call to Recepcao. No
                    ' state in this method records that a file was already sent.
                    MsgBox("635 Rejeição: NF-e com mesmo número e série já transmitida e aguardando processamento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' The list jumps from 635 to 650. Codes 636 to 649 are outside every range in
                ' CStatComMensagem, whose range 587 To 635 ends just before this block.
                If xRecepcao.Retorno.cStat = "650" Then
                    MsgBox("650 Rejeição: Evento de Ciência da Emissão para NF-e Cancelada ou Denegada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "651" Then
                    MsgBox("651 Rejeição: Evento de Desconhecimento da Operação para NF-e Cancelada ou Denegada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 652 is skipped. CStatComMensagem lists 650 and 651 singly, then 653 To 658,
                ' which matches the blocks from here to 658.
                If xRecepcao.Retorno.cStat = "653" Then
                    MsgBox("653 Rejeição: NF-e Cancelada, arquivo indisponível para download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "654" Then
                    MsgBox("654 Rejeição: NF-e Denegada, arquivo indisponível para download", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "655" Then
                    MsgBox("655 Rejeição: Evento de Ciência da Emissão informado após a manifestação final do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "656" Then
                    MsgBox("656 Rejeição: Consumo Indevido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "657" Then
                    MsgBox("657 Rejeição: Código do Órgão diverge do órgão autorizador", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "658" Then
                    MsgBox("658 Rejeição: UF do destinatário da Chave de Acesso diverge da UF autorizadora", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 659 is skipped. 660 To 663 follows 653 To 658 in CStatComMensagem, in step with
                ' these blocks.
                If xRecepcao.Retorno.cStat = "660" Then
                    MsgBox("660 Rejeição: CFOP de Combustível e não informado grupo de combustível", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "661" Then
                    MsgBox("661 Rejeição: NF-e já existente para o número do EPEC informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "662" Then
                    MsgBox("662 Rejeição: Numeração do EPEC está inutilizada na Base de Dados da SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "663" Then
                    MsgBox("663 Rejeição: Alíquota do ICMS com valor superior a 4 por cento na operação de saída interestadual com produtos importados", MsgBoxStyle.Information, "Nota rejeitada.")
                End If

                '664 a 677

                If xRecepcao.Retorno.cStat = "678" Then
                    ' Codes 664 to 677 have no block, as the note above marks. The ranges resume
                    ' at 678 To 691, so any of those codes shows only the generic message.
                    MsgBox("678 Rejeição: NF referenciada com UF diferente da NF-e complementar", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "679" Then
                    MsgBox("679 Rejeição: Modelo da NF-e referenciada diferente de 55/65", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "680" Then
                    MsgBox("680 Rejeição: Chave de Acesso referenciada em duplicidade na NF-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "681" Then
                    MsgBox("681 Rejeição: Duplicidade de NF Modelo 1 referenciada (CNPJ, Modelo, Série e Número)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "682" Then
                    MsgBox("682 Rejeição: Duplicidade de NF de Produtor referenciada (IE, Modelo, Série e Número)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "683" Then
                    MsgBox("683 Rejeição: Chave de Acesso referenciada com Número inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "684" Then
                    MsgBox("684 Rejeição: Duplicidade de Cupom Fiscal referenciado (Modelo, Número de Ordem e COO)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "685" Then
                    MsgBox("685 Rejeição: Total do Valor Aproximado dos Tributos difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "686" Then
                    MsgBox("686 Rejeição: NF Complementar referencia uma NF-e cancelada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "687" Then
                    MsgBox("687 Rejeição: NF Complementar referencia uma NF-e denegada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "688" Then
                    MsgBox("688 Rejeição: NF referenciada de Produtor com IE inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "689" Then
                    MsgBox("689 Rejeição: NF referenciada de Produtor com IE não vinculada ao CNPJ/CPF informado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "690" Then
                    MsgBox("690 Rejeição: Pedido de Cancelamento para NF-e com CT-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "691" Then
                    MsgBox("691 Rejeição: Chave de Acesso da NF-e diverge da Chave de Acesso do EPEC", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 692 is skipped. The ranges are 678 To 691 and then 693 To 699, so "692" gets the
                ' generic box.
                If xRecepcao.Retorno.cStat = "693" Then
                    MsgBox("693 Rejeição: Alíquota de ICMS superior a definida para a operação interestadual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "694" Then
                    MsgBox("694 Rejeição: Não informado o grupo de ICMS para a UF de destino", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "695" Then
                    MsgBox("695 Rejeição: Informado indevidamente o grupo de ICMS para a UF de destino", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "696" Then
                    MsgBox("696 Rejeição: Operação com não contribuinte deve indicar operação com consumidor final", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "697" Then
                    MsgBox("697 Rejeição: Alíquota interestadual do ICMS com origem diferente do previsto", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "698" Then
                    MsgBox("698 Rejeição: Alíquota interestadual do ICMS incompatível com as UF envolvidas na operação", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "699" Then
                    MsgBox("699 Rejeição: Percentual do ICMS Interestadual para a UF de destino difere do previsto para o ano da Data de Emissão", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 700 is skipped between 693 To 699 and 701 To 743. The blocks from here run
                ' without a gap up to 743.
                If xRecepcao.Retorno.cStat = "701" Then
                    MsgBox("701 Rejeição: Não informado Nota Fiscal referenciada (Lançamento relativo a Cupom Fiscal)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "702" Then
                    MsgBox("702 Rejeição: NFC-e não é aceita pela UF do Emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "703" Then
                    MsgBox("703 Rejeição: Data-Hora de Emissão posterior ao horário de recebimento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "704" Then
                    MsgBox("704 Rejeição: NFC-e com Data-Hora de emissão atrasada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "705" Then
                    MsgBox("705 Rejeição: NFC-e com data de entrada/saída", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "706" Then
                    MsgBox("706 Rejeição: NFC-e para operação de entrada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "707" Then
                    MsgBox("707 Rejeição: NFC-e para operação interestadual ou com o exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "708" Then
                    MsgBox("708 Rejeição: NFC-e não pode referenciar documento fiscal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "709" Then
                    MsgBox("709 Rejeição: NFC-e com formato de DANFE inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "710" Then
                    MsgBox("710 Rejeição: NF-e com formato de DANFE inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "711" Then
                    MsgBox("711 Rejeição: NF-e com contingência off-line", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "712" Then
                    MsgBox("712 Rejeição: NFC-e com contingência off-line para a UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "713" Then
                    MsgBox("713 Rejeição: Tipo de Emissão diferente de 6 ou 7 para contingência da SVC acessada", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "714" Then
                    MsgBox("714 Rejeição: NFC-e com opção de contingência inválida (tpEmis=2, 4(a critério da UF) ou 5)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "715" Then
                    MsgBox("715 Rejeição: NFC-e com finalidade inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "716" Then
                    MsgBox("716 Rejeição: NFC-e em operação não destinada a consumidor final", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "717" Then
                    MsgBox("717 Rejeição: NFC-e em operação não presencial", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "718" Then
                    MsgBox("718 Rejeição: NFC-e não deve informar IE de Substituto Tributário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "719" Then
                    MsgBox("719 Rejeição: NF-e sem a identificação do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "720" Then
                    MsgBox("720 Rejeição: Na operação com Exterior deve ser informada tag idEstrangeiro", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "721" Then
                    MsgBox("721 Rejeição: Informado idEstrangeiro e Operação não é com consumidor final.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "722" Then
                    MsgBox("722 Rejeição: CFOP de Transporte Inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "723" Then
                    MsgBox("723 Rejeição: Operação interna com idEstrangeiro informado deve ser para consumidor final", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "724" Then
                    MsgBox("724 Rejeição: NF-e sem o nome do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "725" Then
                    MsgBox("725 Rejeição: NFC-e com CFOP inválido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "726" Then
                    MsgBox("726 Rejeição: NF-e sem a informação de endereço do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "727" Then
                    MsgBox("727 Rejeição: Operação com Exterior e UF diferente de EX", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "728" Then
                    MsgBox("728 Rejeição: NF-e sem informação da IE do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "729" Then
                    MsgBox("729 Rejeição: NFC-e com informação da IE do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "730" Then
                    MsgBox("730 Rejeição: NFC-e com Inscrição Suframa", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "731" Then
                    MsgBox("731 Rejeição: CFOP de operação com Exterior e idDest <> 3", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "732" Then
                    MsgBox("732 Rejeição: CFOP de operação interestadual e idDest <> 2", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "733" Then
                    MsgBox("733 Rejeição: CFOP de operação interna e idDest <> 1", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "734" Then
                    MsgBox("734 Rejeição: NFC-e com Unidade de Comercialização inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "735" Then
                    MsgBox("735 Rejeição: NFC-e com Unidade de Tributação inválida", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "736" Then
                    MsgBox("736 Rejeição: NFC-e com grupo de Veículos novos", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "737" Then
                    MsgBox("737 Rejeição: Pagamento com cartão de crédito em sistema de automação não integrado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "738" Then
                    MsgBox("738 Rejeição: NFC-e com grupo de Armamentos", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "739" Then
                    MsgBox("739 Rejeição: Código de País do ISSQN Inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "740" Then
                    MsgBox("740 Rejeição: Item com Repasse de ICMS retido por Substituto Tributário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "741" Then
                    MsgBox("741 Rejeição: NFC-e com Partilha de ICMS entre UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "742" Then
                    MsgBox("742 Rejeição: NFC-e com grupo do IPI", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "743" Then
                    MsgBox("743 Rejeição: NFC-e com grupo do II", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 744 is skipped. CStatComMensagem lists 745 and 746 singly after 701 To 743.
                If xRecepcao.Retorno.cStat = "745" Then
                    MsgBox("745 Rejeição: NF-e sem grupo do PIS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "746" Then
                    MsgBox("746 Rejeição: NFC-e com grupo do PIS-ST", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' 747 is skipped. 748 To 795 is the next range, and every code in it has a block
                ' below, including 775.
                If xRecepcao.Retorno.cStat = "748" Then
                    MsgBox("748 Rejeição: NF-e sem grupo da COFINS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "749" Then
                    MsgBox("749 Rejeição: NFC-e com grupo da COFINS-ST", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "750" Then
                    MsgBox("750 Rejeição: NFC-e com valor total superior ao permitido para destinatário não identificado (Código)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "751" Then
                    MsgBox("751 Rejeição: NFC-e com valor total superior ao permitido para destinatário não identificado (Nome)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "752" Then
                    MsgBox("752 Rejeição: NFC-e com valor total superior ao permitido para destinatário não identificado(Endereço)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "753" Then
                    MsgBox("753 Rejeição: NFC-e com Frete", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "754" Then
                    MsgBox("754 Rejeição: NFC-e com dados do Transportador", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "755" Then
                    MsgBox("755 Rejeição: NFC-e com dados de Retenção do ICMS no Transporte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "756" Then
                    MsgBox("756 Rejeição: NFC-e com dados do veículo de Transporte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "757" Then
                    MsgBox("757 Rejeição: NFC-e com dados de Reboque do veículo de Transporte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "758" Then
                    MsgBox("758 Rejeição: NFC-e com dados do Vagão de Transporte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "759" Then
                    MsgBox("759 Rejeição: NFC-e com dados da Balsa de Transporte", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "760" Then
                    MsgBox("760 Rejeição: NFC-e com dados de cobrança (Fatura, Duplicata)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "761" Then
                    MsgBox("761 Rejeição: Código de Produto ANP inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "762" Then
                    MsgBox("762 Rejeição: NFC-e com dados de compras (Empenho, Pedido, Contrato)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "763" Then
                    MsgBox("763 Rejeição: NFC-e com dados de aquisição de Cana", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "764" Then
                    MsgBox("764 Rejeição: Solicitada resposta síncrona para Lote com mais de uma NF-e (indSinc=1)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "765" Then
                    MsgBox("765 Rejeição: Lote só poderá conter NF-e ou NFC-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "766" Then
                    MsgBox("766 Rejeição: Item com CST indevido", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "767" Then
                    MsgBox("767 Rejeição: NFC-e com somatório dos pagamentos diferente do total da Nota Fiscal", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "768" Then
                    MsgBox("768 Rejeição: NF-e não deve possuir o grupo de Formas de Pagamento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "769" Then
                    MsgBox("769 Rejeição: NFC-e deve possuir o grupo de Formas de Pagamento", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "770" Then
                    MsgBox("770 Rejeição: CFOP Inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "771" Then
                    MsgBox("771 Rejeição: Informado idEstrangeiro em operação interestadual", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "772" Then
                    MsgBox("772 Rejeição: Operação Interestadual e UF de destino igual à UF de origem", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "773" Then
                    MsgBox("773 Rejeição: Operação Interna e UF de destino difere da UF do emitente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "774" Then
                    MsgBox("774 Rejeição: NFC-e com indicador de item não participante do total", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "775" Then
                    ' The send and both fetches always pass NFeNFCE.NFCe.
                    MsgBox("775 Rejeição: Modelo da NFC-e diferente de 65", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "776" Then
                    MsgBox("776 Rejeição: Solicitada resposta síncrona para UF que não disponibiliza este atendimento (indSinc=1)", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "777" Then
                    MsgBox("777 Rejeição: Obrigatória a informação do NCM completo", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "778" Then
                    MsgBox("778 Rejeição: Informado NCM inexistente", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "779" Then
                    MsgBox("779 Rejeição: NFC-e com NCM incompatível", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "780" Then
                    MsgBox("780 Rejeição: Total da NFC-e superior ao valor limite estabelecido pela SEFAZ", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "781" Then
                    MsgBox("781 Rejeição: Emissor não habilitado para emissão da NFC-e", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "782" Then
                    MsgBox("782 Rejeição: NFC-e não é autorizada pelo SCAN", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "783" Then
                    MsgBox("783 Rejeição: NFC-e não é autorizada pela SVC", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "784" Then
                    MsgBox("784 Rejeição: NFC-e não permite o evento de Carta de Correção", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "785" Then
                    MsgBox("785 Rejeição: NFC-e com entrega a domicílio não permitida pela UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "786" Then
                    MsgBox("786 Rejeição: NFC-e de entrega a domicílio sem dados do Transportador", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "787" Then
                    MsgBox("787 Rejeição: NFC-e de entrega a domicílio sem a identificação do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "788" Then
                    MsgBox("788 Rejeição: NFC-e de entrega a domicílio sem o endereço do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "789" Then
                    MsgBox("789 Rejeição: NFC-e para destinatário contribuinte de ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "790" Then
                    MsgBox("790 Rejeição: Operação com Exterior para destinatário Contribuinte de ICMS", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "791" Then
                    MsgBox("791 Rejeição: NF-e com indicação de destinatário isento de IE, com a informação da IE do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "792" Then
                    MsgBox("792 Rejeição: Informada a IE do destinatário para operação com destinatário no Exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "793" Then
                    MsgBox("793 Rejeição: Valor do ICMS relativo ao Fundo de Combate à Pobreza na UF de destino difere do calculado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "794" Then
                    MsgBox("794 Rejeição: NF-e com indicativo de NFC-e com entrega a domicílio", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "795" Then
                    MsgBox("795 Rejeição: Total do ICMS desonerado difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                '796 e 797

                If xRecepcao.Retorno.cStat = "798" Then
                    ' 796 and 797, marked above, lie between 748 To 795 and 798 To 800 in
                    ' CStatComMensagem, so they show only the generic message.
                    MsgBox("798 Rejeição: Valor total do ICMS relativo Fundo de Combate à Pobreza (FCP) da UF de destino difere do somatório do valor dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "799" Then
                    MsgBox("799 Rejeição: Valor total do ICMS Interestadual da UF de destino difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "800" Then
                    MsgBox("800 Rejeição: Valor total do ICMS Interestadual da UF do remetente difere do somatório dos itens", MsgBoxStyle.Information, "Nota rejeitada.")
                End If

                '801a 804
                If xRecepcao.Retorno.cStat = "805" Then
                    ' 801 to 804 are outside every range. CStatComMensagem picks up again at 805
                    ' To 807.
                    MsgBox("805 Rejeição: A SEFAZ do destinatário não permite Contribuinte Isento de Inscrição Estadual em operações interestaduais.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "806" Then
                    MsgBox("806 Rejeição: Operação com ICMS-ST sem informação do CEST.", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "807" Then
                    MsgBox("807 Rejeição: NFC-e com grupo de ICMS para a UF do destinatário", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                '808 a 811

                If xRecepcao.Retorno.cStat = "812" Then
                    ' 808 to 811 are left out in the same way. 812 To 814 follows in
                    ' CStatComMensagem.
                    MsgBox("812 Rejeição: Regime Tributário SN, com excesso de sublimite não é permitido para Emitentes desta UF", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "813" Then
                    MsgBox("813 Rejeição: QR-Code com sequência de escape para o e-comercial. Usar CDATA", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                If xRecepcao.Retorno.cStat = "814" Then
                    MsgBox("814 Rejeição: NOTA Fiscal com grupo de comércio exterior", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' The list jumps from 814 to 872. Codes 815 through 871 get only the generic
                ' message, and CStatComMensagem lists 872 on its own.
                If xRecepcao.Retorno.cStat = "872" Then
                    MsgBox("872 Rejeição: A SEFAZ do destinatário não permite Contribuinte Isento de Inscrição Estadual em operações internas", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' Only the exact text "999" matches this block. It is not a fallback for codes
                ' missing from the list.
                If xRecepcao.Retorno.cStat = "999" Then
                    ' 999 is the last single entry in CStatComMensagem, so its box is never
                    ' followed by the generic one.
                    MsgBox("999 Rejeição: Erro não catalogado", MsgBoxStyle.Information, "Nota rejeitada.")
                End If
                ' CStatComMensagem returns True for exactly the codes that have a block above, so
                ' this If shows the generic box only when none of them matched. Example: "293"
                ' matched nothing and is outside every range, so the user sees this box once.
                ' "215" matched its own block, the function returns True, and no second box
                ' appears.
                If Not CStatComMensagem(xRecepcao.Retorno.cStat) Then
                    ' The text joins cStat, a fixed phrase and nRec. If cStat is Nothing or empty,
                    ' & treats it as empty and CStatComMensagem returns False, so this box still
                    ' appears, beginning with the space before "Nota". nRec is known to be
                    ' non-empty here because of the early exit after the send.
                    MsgBox(xRecepcao.Retorno.cStat & " Nota não autorizada. Recibo: " & nRec, MsgBoxStyle.Information, "Nota rejeitada.")
                End If

            End If
        Else
            ' This runs only when txtdanfe is empty. Nothing is sent, and focus returns to the box
            ' so a file can be chosen.
            MsgBox("Escolha um arquivo para envio.", MsgBoxStyle.Information, "Aviso")
            ' MsgBox is modal, so focus moves to txtdanfe only after the user closes the message.
            txtdanfe.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the handler above has already shown a specific box for cStat, so the
    ''' caller can add the generic message only when none was shown. Its ranges must stay in step
    ''' with the If blocks: a code with a block but missing here produces two boxes, and a code
    ''' listed here without a block produces none.
    ''' </summary>
    Private Function CStatComMensagem(ByVal cStat As String) As Boolean
        ' TryParse leaves vCodigo at 0 when parsing fails. That 0 is never used, because the
        ' function returns before the Select Case in that case.
        Dim vCodigo As Integer
        ' The round trip back to text keeps this test in line with the string comparisons above.
        ' Examples: "204" parses to 204 and prints back as "204", so it passes. "0204" and "+204"
        ' parse to 204 but print back as "204", so they return False. " 204" is accepted by
        ' TryParse's default whitespace handling but differs after the round trip, so it also
        ' returns False. Nothing, "" and values too large for Integer fail TryParse itself.
        If Not Integer.TryParse(cStat, vCodigo) OrElse cStat <> vCodigo.ToString() Then Return False
        ' There is a single Case, so any parsed number outside its list drops to the final Return
        ' False.
        Select Case vCodigo
            ' The ranges follow the order of the blocks above and leave out the same codes: 293,
            ' 300, 305 to 314, 371, 412 to 415, 419, 421 to 449, 456 to 460, 469, 470, 472 to 475,
            ' 495, 497 to 500, 566, 581 to 586, 636 to 649, 652, 659, 664 to 677, 692, 700, 744,
            ' 747, 796, 797, 801 to 804, 808 to 811 and 815 to 871. To add a code, extend the
            ' nearest range or list it on its own.
            Case 105, 201 To 292, 294 To 299, 301 To 304, 315 To 370, 372 To 411, 416 To 418, 420,
                 450 To 455, 461 To 468, 471, 476 To 494, 496, 501 To 565, 567 To 580, 587 To 635,
                 650, 651, 653 To 658, 660 To 663, 678 To 691, 693 To 699, 701 To 743, 745, 746,
                 748 To 795, 798 To 800, 805 To 807, 812 To 814, 872, 999
                ' True here means the handler has already shown the specific box for this code.
                Return True
        End Select
        ' Reached for well-formed numbers that lie in none of the ranges, such as 293, 300 or 419.
        ' It is also reached for 100, although the handler never calls this function with 100,
        ' because that status takes the approval branch.
        Return False
    End Function

End Class
