<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_resumo_produtos_vendidos_mostra
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
            If disposing AndAlso rpt_pesq_resumo_produtos_vendidos1 IsNot Nothing Then
                rpt_pesq_resumo_produtos_vendidos1.Dispose()
            End If
            If disposing AndAlso rpt_pesq_resumo_produtos_vendidos2 IsNot Nothing Then
                rpt_pesq_resumo_produtos_vendidos2.Dispose()
            End If
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rpt_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_pesq_resumo_produtos_vendidos2 = New MidaLin.rpt_pesq_resumo_produtos_vendidos()
        Me.rpt_pesq_resumo_produtos_vendidos1 = New MidaLin.rpt_pesq_resumo_produtos_vendidos()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(479, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'rpt_relatorio
        '
        Me.rpt_relatorio.ActiveViewIndex = 0
        Me.rpt_relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rpt_relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.rpt_relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpt_relatorio.Location = New System.Drawing.Point(0, 0)
        Me.rpt_relatorio.Name = "rpt_relatorio"
        Me.rpt_relatorio.ReportSource = Me.rpt_pesq_resumo_produtos_vendidos2
        Me.rpt_relatorio.Size = New System.Drawing.Size(1673, 884)
        Me.rpt_relatorio.TabIndex = 0
        Me.rpt_relatorio.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'frm_pesq_resumo_produtos_vendidos_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1673, 884)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rpt_relatorio)
        Me.Name = "frm_pesq_resumo_produtos_vendidos_mostra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Relação dos produtos vendidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rpt_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rpt_pesq_resumo_produtos_vendidos1 As rpt_pesq_resumo_produtos_vendidos
    Friend WithEvents rpt_pesq_resumo_produtos_vendidos2 As rpt_pesq_resumo_produtos_vendidos
End Class
