<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_estoque_maximo_mostra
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
            If disposing AndAlso rpt_estoque_maximo1 IsNot Nothing Then
                rpt_estoque_maximo1.Dispose()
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
        Me.rpt_relatorio = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rpt_estoque_maximo1 = New MidaLin.rpt_estoque_maximo()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rpt_relatorio
        '
        Me.rpt_relatorio.ActiveViewIndex = 0
        Me.rpt_relatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rpt_relatorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.rpt_relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpt_relatorio.Location = New System.Drawing.Point(0, 0)
        Me.rpt_relatorio.Name = "rpt_relatorio"
        Me.rpt_relatorio.ReportSource = Me.rpt_estoque_maximo1
        Me.rpt_relatorio.Size = New System.Drawing.Size(1261, 662)
        Me.rpt_relatorio.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(496, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frm_rel_estoque_maximo_mostra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1261, 662)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rpt_relatorio)
        Me.Name = "frm_rel_estoque_maximo_mostra"
        Me.Text = "Relação de estoque máximo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rpt_relatorio As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rpt_estoque_maximo1 As rpt_estoque_maximo
    Friend WithEvents Button1 As Button
End Class
