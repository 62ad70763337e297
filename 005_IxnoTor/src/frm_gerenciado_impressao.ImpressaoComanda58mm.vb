' Draws the 58 mm order ticket for the ImpComanda58mm print document. It walks the TB3 recordset
' of order items and draws a header, each item with its quantity, and any note text, all onto a
' single page. While drawing, it marks each item row as printed in comanda_b_temp. For products
' whose produto_imprimir_1 is filled, it also starts a separate ImpProduto1 print job on the
' printer named in the product row. Layout depends on shared form state: vcontador_linha is the
' running vertical position, vespaco_linha is the line step, and other v-prefixed fields supply
' header text and on/off options. TB3 must be open and positioned on its first item before
' printing starts, because the handler reads from it before the loop and leaves it at EOF.
Partial Class frm_gerenciado_impressao
	Inherits System.Windows.Forms.Form

#Region "impresao comanda "

	''' <summary>
	''' Raised by ImpComanda58mm.Print; the handler draws the whole ticket on one page and sets
	''' HasMorePages to False. It reads TB3 to its end and writes to the database while drawing. So
	''' each time the event fires, for example a second print or a preview render, it consumes the
	''' recordset again and repeats the updates. The caller must reposition TB3 on its first row
	''' before every run.
	''' </summary>
	Private Sub ImpComanda58mm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpComanda58mm.PrintPage
		' Bold 10 pt is for the header lines; regular 8 pt is for the waiter, item, note and
		' footer lines.
		Dim printFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)
		Dim printFont2 = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)

		' Reads id_mesa from the current TB3 row before the item loop moves the cursor, so TB3
		' must not be at EOF here; the value is printed on the COMANDA line.
		vPesquisa1 = TB3.Fields("id_mesa").Value
		' A four-character reference selects the MESA layout, which also shows vNOME_CLIENTE; any
		' other length is printed after the TELEFONE label, without the name.
		If Len(vCODIGO_REFERENCIA) = 4 Then
			e.Graphics.DrawString("MESA:  " & vCODIGO_REFERENCIA & " - " & vNOME_CLIENTE, printFont, System.Drawing.Brushes.Black, 0, 0, New System.Drawing.StringFormat())
		Else
			e.Graphics.DrawString("TELEFONE:  " & vCODIGO_REFERENCIA, printFont, System.Drawing.Brushes.Black, 0, 0, New System.Drawing.StringFormat())
		End If
		' The header uses fixed y positions 0, 20, 40 and 60, whatever vespaco_linha holds.
		e.Graphics.DrawString("COMANDA         : " & vPesquisa1, printFont, System.Drawing.Brushes.Black, 0, 20, New System.Drawing.StringFormat())
		e.Graphics.DrawString("Data:" & Format(lbl_data.Value, "dd/MM/yyyy") & " - " & Format(lbl_hora.Text, ""), printFont, System.Drawing.Brushes.Black, 0, 40, New System.Drawing.StringFormat())
		' The waiter code and name use the smaller font, unlike the other header lines.
		e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, printFont2, System.Drawing.Brushes.Black, 0, 60, New System.Drawing.StringFormat())

		' From here on vcontador_linha is the running y position. Every drawn line adds
		' vespaco_linha or a fixed step to it, so the next line starts below the previous one.
		vcontador_linha = 80




		' The pick-up customer name is printed only when vNOME_RETIRA has text; when it does,
		' everything below shifts down by one line.
		If vNOME_RETIRA <> "" Then
			e.Graphics.DrawString("CLIENTE: " & vNOME_RETIRA, printFont, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
			vcontador_linha = vcontador_linha + vespaco_linha
		End If

		' The column header is drawn at the current position, which depends on whether the
		' customer line was printed.
		e.Graphics.DrawString("Qtde     Produto", printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())

		vcontador_linha = vcontador_linha + vespaco_linha
		' Reset so that the loop captures ID_USUARIO from the first item only; later rows do not
		' overwrite it.
		vPESQUISA_USUARIO = ""
		While TB3.EOF = False

			If vPESQUISA_USUARIO = "" Then
				vPESQUISA_USUARIO = TB3.Fields("ID_USUARIO").Value
			End If

			' An optional separator before each item advances a fixed 25 units instead of
			' vespaco_linha.
			If vImprimir_Separacao_Produto = "Sim" Then
				e.Graphics.DrawString("____________________________________________________", printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
				vcontador_linha = vcontador_linha + 25
			End If
			' Descriptions of up to 27 characters take one line; longer ones take the Else branch,
			' which draws the same first line and then a continuation line. The quantity mapping
			' is written out identically in both branches, so any change to it has to be made in
			' both places.
			If Len(TB3.Fields("descricao_produto").Value) <= 27 Then
				' Quantities of 0,5, 0,25, and 0,33 or 0,34 are printed as 1/2, 1/4 and 1/3; in
				' these values the comma is the decimal separator.
				If TB3.Fields("quantidade").Value = "0,5" Then
					e.Graphics.DrawString("1/2 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
				Else
					If TB3.Fields("quantidade").Value = "0,25" Then
						e.Graphics.DrawString("1/4 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
					Else
						If TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
							e.Graphics.DrawString("1/3 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						Else
							' Any other quantity is printed as text, left-padded to four
							' characters so the dashes line up. For example, 2 becomes three
							' spaces followed by 2. Quantities longer than four characters are not
							' cut.
							e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString().PadLeft(4, " ") & " - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						End If
					End If
				End If
			Else
				If TB3.Fields("quantidade").Value = "0,5" Then
					e.Graphics.DrawString("1/2 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
				Else
					If TB3.Fields("quantidade").Value = "0,25" Then
						e.Graphics.DrawString("1/4 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
					Else
						If TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
							e.Graphics.DrawString("1/3 - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						Else
							e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString().PadLeft(4, " ") & " - " & TB3.Fields("descricao_produto").Value, printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						End If
					End If
				End If
				vcontador_linha = vcontador_linha + 15
				' The continuation line uses Mid to take characters 28 through 81 of the
				' description, indented by five spaces and placed 15 units below the first line.
				' The first line was drawn with the whole description, so only the page width
				' limits what shows there. Characters past 81 are never printed.
				e.Graphics.DrawString("     " & Mid(TB3.Fields("descricao_produto").Value, 28, 54), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())

			End If
			' Steps past the item, and its continuation line if it has one, before any note lines
			' are drawn.
			vcontador_linha = vcontador_linha + vespaco_linha

			' Notes are split into 40-character chunks, one per line, with one branch per length
			' band. For example, a 95-character note falls in the 81–120 band and prints
			' characters 1–40, 41–80 and 81–95 on three lines. An empty note adds no lines.
			If TB3.Fields("observacao").Value <> "" Then
				If Len(TB3.Fields("observacao").Value) <= 40 Then
					e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
					vcontador_linha = vcontador_linha + vespaco_linha
				Else
					If Len(TB3.Fields("observacao").Value) > 40 And Len(TB3.Fields("observacao").Value) <= 80 Then
						e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						vcontador_linha = vcontador_linha + vespaco_linha

						' Here Mid with length 80 still yields at most 40 characters, because this
						' band only holds notes of 80 characters or fewer.
						e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 80), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
						vcontador_linha = vcontador_linha + vespaco_linha
					Else
						If Len(TB3.Fields("observacao").Value) > 80 And Len(TB3.Fields("observacao").Value) <= 120 Then
							e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
							vcontador_linha = vcontador_linha + vespaco_linha

							e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
							vcontador_linha = vcontador_linha + vespaco_linha

							e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
							vcontador_linha = vcontador_linha + vespaco_linha
						Else
							If Len(TB3.Fields("observacao").Value) > 120 And Len(TB3.Fields("observacao").Value) <= 160 Then
								e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
								vcontador_linha = vcontador_linha + vespaco_linha

								e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
								vcontador_linha = vcontador_linha + vespaco_linha

								e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
								vcontador_linha = vcontador_linha + vespaco_linha

								e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
								vcontador_linha = vcontador_linha + vespaco_linha
							Else
								If Len(TB3.Fields("observacao").Value) > 160 And Len(TB3.Fields("observacao").Value) <= 200 Then
									e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
									vcontador_linha = vcontador_linha + vespaco_linha

									e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
									vcontador_linha = vcontador_linha + vespaco_linha

									e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
									vcontador_linha = vcontador_linha + vespaco_linha

									e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
									vcontador_linha = vcontador_linha + vespaco_linha

									e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
									vcontador_linha = vcontador_linha + vespaco_linha
								Else
									If Len(TB3.Fields("observacao").Value) > 200 And Len(TB3.Fields("observacao").Value) <= 240 Then
										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha

										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha

										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha

										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha

										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha

										e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
										vcontador_linha = vcontador_linha + vespaco_linha
									Else
										If Len(TB3.Fields("observacao").Value) > 240 And Len(TB3.Fields("observacao").Value) <= 280 Then
											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha

											e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
											vcontador_linha = vcontador_linha + vespaco_linha
										Else
											If Len(TB3.Fields("observacao").Value) > 280 And Len(TB3.Fields("observacao").Value) <= 320 Then
												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha

												e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
												vcontador_linha = vcontador_linha + vespaco_linha
											Else
												' Notes longer than 320 characters print nine lines,
												' which ends at character 360. Any text after that
												' is not printed.
												If Len(TB3.Fields("observacao").Value) > 320 Then
													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha

													e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 321, 40), printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
													vcontador_linha = vcontador_linha + vespaco_linha
												End If
											End If
										End If
									End If
								End If
							End If
						End If
					End If
				End If
			End If
			' Each item is marked impresso = 'Sim', with horario_lcto set to the time in lbl_hora,
			' keyed by its id_interno. The two ADO parameters bind by position to the two question
			' marks, so they must be appended in that same order.
			wCodInterno = TB3.Fields("id_interno").Value
			Dim cmdAtualiza As New ADODB.Command
			cmdAtualiza.ActiveConnection = Conexao
			cmdAtualiza.CommandText = "update comanda_b_temp set impresso = 'Sim',horario_lcto = ? where id_interno = ?"
			cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("horario_lcto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 50, lbl_hora.Text))
			cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("id_interno", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , wCodInterno))
			cmdAtualiza.Execute()

			' Looks up the item's product row to decide whether a second print job is needed;
			' id_produto is bound as text.
			Dim cmdProduto As New ADODB.Command
			cmdProduto.ActiveConnection = Conexao
			cmdProduto.CommandText = "Select * from produto where id_produto = ?"
			cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TB3.Fields("id_produto").Value))

			' TB2 is reused on every pass and may still be open from an earlier one, so it is
			' closed before a new recordset replaces it.
			If TB2 IsNot Nothing AndAlso TB2.State = ADODB.ObjectStateEnum.adStateOpen Then
				TB2.Close()
			End If
			TB2 = New ADODB.Recordset
			' A client-side cursor makes RecordCount report the real row count for the check
			' below.
			TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			TB2.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

			If TB2.RecordCount > 0 Then

				' Only products with a non-empty produto_imprimir_1 start a second print job. Its
				' printer name is impressora_produto_imprimir_1, passed through
				' Impressora_Instalada.
				If TB2.Fields("produto_imprimir_1").Value <> "" Then
					ImpProduto1 = New System.Drawing.Printing.PrintDocument
					ImpProduto1.PrinterSettings.PrinterName = Impressora_Instalada(TB2.Fields("impressora_produto_imprimir_1").Value)
					' IsValid checks that the named printer exists before anything is printed.
					' Only then is VNOME_PRODUTO set and the job started; otherwise
					' Erro_de_Impressao is called and the ticket goes on to the next item. Print
					' runs synchronously inside this handler, so the product job finishes before
					' the next item is drawn.
					If ImpProduto1.PrinterSettings.IsValid Then
						VNOME_PRODUTO = TB2.Fields("produto_imprimir_1").Value
						ImpProduto1.Print()
					Else
						Call Erro_de_Impressao()
					End If
				End If

			End If


			' Moves to the next item; the loop ends at EOF, and TB3 is left there when the handler
			' returns.
			TB3.MoveNext()
		End While

		' The pick-up marker is drawn 20 units below the last item or note line.
		If vRetira = "Sim" Then
			vcontador_linha = vcontador_linha + 20
			e.Graphics.DrawString("CLIENTE RETIRA", printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
		End If


		' vSalto_Final_Impressao adds blank space after the content. A single dot is drawn at the
		' end of that gap so the printed output reaches down to it instead of ending at the last
		' text line.
		vcontador_linha = vcontador_linha + vSalto_Final_Impressao
		e.Graphics.DrawString(".", printFont2, System.Drawing.Brushes.Black, 0, vcontador_linha, New System.Drawing.StringFormat())
		' The whole ticket is one page, so anything drawn below the page's printable area does not
		' continue onto a further page.
		e.HasMorePages = False

	End Sub

#End Region

End Class
