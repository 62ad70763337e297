<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_fornecedores_mostra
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
            If disposing AndAlso rpt_rel_fornecedores1 IsNot Nothing Then
                rpt_rel_fornecedores1.Dispose()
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
        Me.relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_rel_fornecedores1 = New rpt_rel_fornecedores()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'relatorio
        '
        Me.relatorio.ActiveViewIndex = 0
        Me.relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.relatorio.Location = New System.Drawing.Point(0, 0)
        Me.relatorio.Name = "relatorio"
        Me.relatorio.ReportSource = Me.rpt_rel_fornecedores1
        Me.relatorio.Size = New System.Drawing.Size(1261, 662)
        Me.relatorio.TabIndex = 0
        Me.relatorio.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(493, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frm_rel_fornecedores_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1261, 662)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.relatorio)
        Me.Name = "frm_rel_fornecedores_mostra"
        Me.Text = "Relatório de fornecedores cadastrados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_rel_fornecedores1 As rpt_rel_fornecedores
    Friend WithEvents Button1 As Button
End Class
