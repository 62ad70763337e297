' Writes the import-related XML groups of an NF-e item through SW.WriteLine: the II tax group, the
' infIntermed intermediary group, and the DI import declaration with an optional adi block. Each
' function writes its group's tags in a fixed order. The caller places the group by calling the
' function between the surrounding tags it writes itself. Each function returns True once its
' lines are written. An exception inside its Try shows the message in a critical MsgBox and
' returns False, and any lines already written stay in place.
Partial Public Class TELVARIX_GERAXML
    ''' <summary>
    ''' All four II children are always written, unlike in the DI group; a blank input becomes 0.00
    ''' instead of dropping the tag. A non-blank value is parsed with CDbl, which follows the
    ''' current culture. It is reformatted with grouping and two decimals, then passed through
    ''' TELVARIX_DIVERSOS.FormataCampo in Valor mode, and that result is what lands in the tag.
    ''' </summary>
    Public Function TELVARIX_ImpostoImportacao(vBC As String, vDespAdu As String, vII As String, vIOF As String) As Boolean
        If Trim(vBC) <> "" Then
            ' The comma and dot in the pattern stand for the culture's own separators, so 1234.5
            ' becomes 1,234.50 with en-US settings and 1.234,50 with pt-BR settings. This
            ' conversion runs before the Try, so an exception from CDbl reaches the caller rather
            ' than the MsgBox.
            vBC = CDbl(vBC).ToString("###,###,##0.00")
            vBC = TELVARIX_DIVERSOS.FormataCampo(vBC, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        Else
            ' The default is written as it stands, without passing through FormataCampo.
            vBC = "0.00"
        End If
        If Trim(vDespAdu) <> "" Then
            vDespAdu = CDbl(vDespAdu).ToString("###,###,##0.00")
            vDespAdu = TELVARIX_DIVERSOS.FormataCampo(vDespAdu, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        Else
            vDespAdu = "0.00"
        End If
        If Trim(vII) <> "" Then
            vII = CDbl(vII).ToString("###,###,##0.00")
            vII = TELVARIX_DIVERSOS.FormataCampo(vII, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        Else
            vII = "0.00"
        End If
        If Trim(vIOF) <> "" Then
            vIOF = CDbl(vIOF).ToString("###,###,##0.00")
            vIOF = TELVARIX_DIVERSOS.FormataCampo(vIOF, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.eTZD.TZD_Brasilia)
        Else
            vIOF = "0.00"
        End If
        Try
            SW.WriteLine("<II>")
            SW.WriteLine("<vBC>" & vBC.Trim & "</vBC>")
            SW.WriteLine("<vDespAdu>" & vDespAdu.Trim & "</vDespAdu>")
            SW.WriteLine("<vII>" & vII.Trim & "</vII>")
            SW.WriteLine("<vIOF>" & vIOF.Trim & "</vIOF>")
            SW.WriteLine("</II>")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Both children are written even when blank. A Nothing argument makes the Trim call throw
    ''' inside the Try after the opening infIntermed tag has been written; the MsgBox is then shown
    ''' and False is returned.
    ''' </summary>
    Public Function TELVARIX_IntermediadorTransacao(CNPJ As String, idCadIntTran As String) As Boolean
        'essa função foi implementada para atender a estados como Blumenau. normalmente não vem nas notas normais.
        Try
            SW.WriteLine("<infIntermed>")
            SW.WriteLine("<CNPJ>" & CNPJ.Trim & "</CNPJ>")
            SW.WriteLine("<idCadIntTran>" & idCadIntTran.Trim & "</idCadIntTran>")
            SW.WriteLine("</infIntermed>")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each child is written only when its value is not blank. The Trim function treats Nothing as
    ''' empty, so Nothing arguments are skipped instead of throwing. Tags follow the parameter
    ''' order; the two dates go through FormataCampo in Data mode, and the other values are only
    ''' trimmed.
    ''' </summary>
    Public Function TELVARIX_DeclaracaoImportacao(nDI As String, dDI As String, xLocDesemb As String, UFDesemb As String, dDesemb As String, tpViaTransp As String, vAFRMM As String, tpIntermedio As String,
                                              CNPJ As String, UFTerceiro As String, cExportador As String, nAdicao As String, nSeqAdic As String, cFabricante As String, vDescDI As String, nDraw As String,
                                              detExport As String) As Boolean
        Try
            SW.WriteLine("<DI>")
            If Trim(nDI) <> "" Then
                SW.WriteLine("<nDI>" & nDI.Trim & "</nDI>")
            End If
            If Trim(dDI) <> "" Then
                SW.WriteLine("<dDI>" & TELVARIX_DIVERSOS.FormataCampo(dDI, TELVARIX_DIVERSOS.FormatarEM.Data, "", TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & "</dDI>")
            End If
            If Trim(xLocDesemb) <> "" Then
                SW.WriteLine("<xLocDesemb>" & xLocDesemb.Trim & "</xLocDesemb>")
            End If
            If Trim(UFDesemb) <> "" Then
                SW.WriteLine("<UFDesemb>" & UFDesemb.Trim & "</UFDesemb>")
            End If
            If Trim(dDesemb) <> "" Then
                SW.WriteLine("<dDesemb>" & TELVARIX_DIVERSOS.FormataCampo(dDesemb, TELVARIX_DIVERSOS.FormatarEM.Data, "", TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) & "</dDesemb>")
            End If
            If Trim(tpViaTransp) <> "" Then
                SW.WriteLine("<tpViaTransp>" & tpViaTransp.Trim & "</tpViaTransp>")
            End If
            ' Written as received, without the numeric formatting used in TELVARIX_ImpostoImportacao.
            If Trim(vAFRMM) <> "" Then
                SW.WriteLine("<vAFRMM>" & vAFRMM.Trim & "</vAFRMM>")
            End If
            If Trim(tpIntermedio) <> "" Then
                SW.WriteLine("<tpIntermedio>" & tpIntermedio.Trim & "</tpIntermedio>")
            End If
            If Trim(CNPJ) <> "" Then
                SW.WriteLine("<CNPJ>" & CNPJ.Trim & "</CNPJ>")
            End If
            If Trim(UFTerceiro) <> "" Then
                SW.WriteLine("<UFTerceiro>" & UFTerceiro.Trim & "</UFTerceiro>")
            End If
            If Trim(cExportador) <> "" Then
                SW.WriteLine("<cExportador>" & cExportador.Trim & "</cExportador>")
            End If
            ' The adi block opens only when nAdicao is filled; otherwise the remaining adi values
            ' are dropped even if they hold data. One call writes at most one adi block.
            If Trim(nAdicao) <> "" Then
                SW.WriteLine("<adi>")
                If Trim(nAdicao) <> "" Then
                    SW.WriteLine("<nAdicao>" & nAdicao.Trim & "</nAdicao>")
                End If
                If Trim(nSeqAdic) <> "" Then
                    SW.WriteLine("<nSeqAdic>" & nSeqAdic.Trim & "</nSeqAdic>")
                End If
                If Trim(cFabricante) <> "" Then
                    SW.WriteLine("<cFabricante>" & cFabricante.Trim & "</cFabricante>")
                End If
                If Trim(vDescDI) <> "" Then
                    SW.WriteLine("<vDescDI>" & vDescDI.Trim & "</vDescDI>")
                End If
                If Trim(nDraw) <> "" Then
                    SW.WriteLine("<nDraw>" & nDraw.Trim & "</nDraw>")
                End If
                If Trim(detExport) <> "" Then
                    SW.WriteLine("<detExport>" & detExport.Trim & "</detExport>")
                End If
                SW.WriteLine("</adi>")
            End If
            ' The DI pair is always written, so an all-blank call still yields an empty DI
            ' element.
            SW.WriteLine("</DI>")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

End Class
