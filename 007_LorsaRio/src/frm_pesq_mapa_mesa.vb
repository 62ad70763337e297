''' <summary>
''' Builds a visual map of the mesa table when the form loads, adding one 64x64 label per row to
''' flow_mesas, red when the table is open and green otherwise. Escape or clicking Label5 closes it.
''' </summary>
Public Class frm_pesq_mapa_mesa

    Private Sub frm_pesq_mapa_mesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Consultar_Mapa()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_mapa_mesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Consultar_Mapa()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from mesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                Dim l As New Label
                With l
                    .Size = New Size(64, 64)
                    .ImageAlign = ContentAlignment.MiddleCenter
                    .TextAlign = ContentAlignment.BottomCenter
                    .Font = New Font(l.Font, FontStyle.Bold)
                    .ForeColor = Color.Black
                    Dim Imagem As Image = Image.FromFile("c:\MidaLin\mesa.jpg")
                    .Image = Imagem
                    ' Overrides the earlier MiddleCenter, so the picture sits above the
                    ' bottom-aligned text.
                    .ImageAlign = ContentAlignment.TopCenter
                    ' Only the exact value "Sim" shows red; anything else, including null, shows
                    ' green.
                    If Convert.ToString(TB.Fields("mesa_aberta").Value) = "Sim" Then
                        .BackColor = Color.Red
                        .ForeColor = Color.White
                    Else
                        .BackColor = Color.Green
                        .ForeColor = Color.White
                    End If
                    .FlatStyle = FlatStyle.Flat
                    .Visible = True
                    ' Name and Text both hold id_mesa, tying each label to its row.
                    .Name = TB.Fields("id_mesa").Value
                    .Text = TB.Fields("id_mesa").Value
                End With
                flow_mesas.Controls.Add(l)

                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub


End Class
