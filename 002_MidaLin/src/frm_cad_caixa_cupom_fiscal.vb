Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_caixa_cupom_fiscal
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shows the screen for issuing a fiscal receipt. It asks for a CPF/CNPJ and has service-fee
    ''' and print-on-paper options. Two groups start hidden: one for a standalone receipt's value
    ''' and payment method, and one with an access-key box for cancelling. The constructor runs
    ''' InitializeComponent first, so every control exists before any handler can run. Exit closes
    ''' the form, and Cancel hands off to Cancelar_Cupom_Fiscal.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the component
        ' list throws.
        Try
            ' components is only created when the designer needs it, so it may be Nothing here.
            ' Managed objects are released only when disposing is True, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_cupom_fiscal = New System.Windows.Forms.Panel()
        Me.chk_imp_cupom_fiscal = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_valor_cupom = New System.Windows.Forms.TextBox()
        Me.cmb_forma_pagamento_cupom = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_chave = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txt_cpf = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chk_taxa_servico = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnl_cupom_fiscal.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_cupom_fiscal
        '
        Me.pnl_cupom_fiscal.BackColor = System.Drawing.Color.Silver
        Me.pnl_cupom_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_cupom_fiscal.Controls.Add(Me.chk_imp_cupom_fiscal)
        Me.pnl_cupom_fiscal.Controls.Add(Me.GroupBox1)
        Me.pnl_cupom_fiscal.Controls.Add(Me.Button17)
        Me.pnl_cupom_fiscal.Controls.Add(Me.GroupBox2)
        Me.pnl_cupom_fiscal.Controls.Add(Me.Button12)
        Me.pnl_cupom_fiscal.Controls.Add(Me.Button11)
        Me.pnl_cupom_fiscal.Controls.Add(Me.txt_cpf)
        Me.pnl_cupom_fiscal.Controls.Add(Me.Label28)
        Me.pnl_cupom_fiscal.Controls.Add(Me.Panel6)
        Me.pnl_cupom_fiscal.Location = New System.Drawing.Point(12, 12)
        Me.pnl_cupom_fiscal.Name = "pnl_cupom_fiscal"
        Me.pnl_cupom_fiscal.Size = New System.Drawing.Size(566, 498)
        Me.pnl_cupom_fiscal.TabIndex = 1
        '
        'chk_imp_cupom_fiscal
        '
        Me.chk_imp_cupom_fiscal.AutoSize = True
        Me.chk_imp_cupom_fiscal.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_imp_cupom_fiscal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_imp_cupom_fiscal.Location = New System.Drawing.Point(123, 403)
        Me.chk_imp_cupom_fiscal.Name = "chk_imp_cupom_fiscal"
        Me.chk_imp_cupom_fiscal.Size = New System.Drawing.Size(279, 26)
        Me.chk_imp_cupom_fiscal.TabIndex = 7
        Me.chk_imp_cupom_fiscal.Text = "Imprimir o cupom em papel"
        Me.chk_imp_cupom_fiscal.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txt_valor_cupom)
        Me.GroupBox1.Controls.Add(Me.cmb_forma_pagamento_cupom)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 187)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 151)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informe esses dados somente para cupom fiscal avulso"
        Me.GroupBox1.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(34, 129)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(475, 15)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "No cadastro de empresa, tem que estar informado qual o produto padrão"
        '
        'txt_valor_cupom
        '
        Me.txt_valor_cupom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_cupom.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cupom.Location = New System.Drawing.Point(103, 41)
        Me.txt_valor_cupom.Name = "txt_valor_cupom"
        Me.txt_valor_cupom.Size = New System.Drawing.Size(317, 26)
        Me.txt_valor_cupom.TabIndex = 2
        Me.txt_valor_cupom.Text = "0,00"
        '
        'cmb_forma_pagamento_cupom
        '
        Me.cmb_forma_pagamento_cupom.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_forma_pagamento_cupom.FormattingEnabled = True
        Me.cmb_forma_pagamento_cupom.Items.AddRange(New Object() {"", "Dinheiro", "Cheque", "Cartão de Débito", "Cartão de Crédito"})
        Me.cmb_forma_pagamento_cupom.Location = New System.Drawing.Point(105, 95)
        Me.cmb_forma_pagamento_cupom.Name = "cmb_forma_pagamento_cupom"
        Me.cmb_forma_pagamento_cupom.Size = New System.Drawing.Size(315, 26)
        Me.cmb_forma_pagamento_cupom.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(194, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(146, 22)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Informe o valor"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(114, 74)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(296, 22)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Informe a Forma de Pagamento"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Button17.Image = My.Resources.Resources.nbtexcluir
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.Location = New System.Drawing.Point(214, 439)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(150, 50)
        Me.Button17.TabIndex = 7
        Me.Button17.Text = "&Cancelar [F3]"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button17.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_chave)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 342)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 57)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cancelar Cupom Fiscal"
        Me.GroupBox2.Visible = False
        '
        'txt_chave
        '
        Me.txt_chave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave.ForeColor = System.Drawing.Color.Gray
        Me.txt_chave.Location = New System.Drawing.Point(13, 20)
        Me.txt_chave.Name = "txt_chave"
        Me.txt_chave.Size = New System.Drawing.Size(498, 29)
        Me.txt_chave.TabIndex = 5
        Me.txt_chave.Text = "Digite aqui a chave de acesso"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Button12.Image = My.Resources.Resources.nbtsair
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(410, 439)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(150, 50)
        Me.Button12.TabIndex = 8
        Me.Button12.Text = "Sai&R [Esc]"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Button11.Image = My.Resources.Resources.nbtimpressora
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(20, 439)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(150, 50)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "&Emitir [F2]"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'txt_cpf
        '
        Me.txt_cpf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cpf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cpf.Location = New System.Drawing.Point(124, 136)
        Me.txt_cpf.Name = "txt_cpf"
        Me.txt_cpf.Size = New System.Drawing.Size(317, 26)
        Me.txt_cpf.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(186, 113)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(196, 22)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Informe o CPF/CNPJ"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.Controls.Add(Me.chk_taxa_servico)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Location = New System.Drawing.Point(-1, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(566, 104)
        Me.Panel6.TabIndex = 9
        '
        'chk_taxa_servico
        '
        Me.chk_taxa_servico.AutoSize = True
        Me.chk_taxa_servico.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_taxa_servico.ForeColor = System.Drawing.Color.White
        Me.chk_taxa_servico.Location = New System.Drawing.Point(174, 61)
        Me.chk_taxa_servico.Name = "chk_taxa_servico"
        Me.chk_taxa_servico.Size = New System.Drawing.Size(245, 28)
        Me.chk_taxa_servico.TabIndex = 10
        Me.chk_taxa_servico.Text = "Com taxa de serviço?"
        Me.chk_taxa_servico.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(147, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(308, 28)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Emissão do Cupom Fiscal"
        '
        'frm_cad_caixa_cupom_fiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 525)
        Me.Controls.Add(Me.pnl_cupom_fiscal)
        Me.KeyPreview = True
        Me.Name = "frm_cad_caixa_cupom_fiscal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnl_cupom_fiscal.ResumeLayout(False)
        Me.pnl_cupom_fiscal.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_cupom_fiscal As Panel
    Friend WithEvents chk_imp_cupom_fiscal As CheckBox
    ''' <summary>
    ''' Both GroupBox1 and GroupBox2 start with Visible False, so their inputs stay hidden until
    ''' code sets them visible.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label33 As Label
    ''' <summary>
    ''' Starts as "0,00", a comma-decimal value, so parsing it depends on the culture.
    ''' </summary>
    Friend WithEvents txt_valor_cupom As TextBox
    ''' <summary>
    ''' The first item is an empty string, so index 0 means no payment method has been chosen.
    ''' </summary>
    Friend WithEvents cmb_forma_pagamento_cupom As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    ''' <summary>
    ''' Button12 and Button17 must stay WithEvents, or the Handles clauses below stop wiring their
    ''' clicks.
    ''' </summary>
    Friend WithEvents Button17 As Button
    Friend WithEvents GroupBox2 As GroupBox
    ''' <summary>
    ''' Starts with gray prompt text, so until the user edits it, Text returns that prompt rather
    ''' than an empty string.
    ''' </summary>
    Friend WithEvents txt_chave As TextBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents txt_cpf As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents chk_taxa_servico As CheckBox
    Friend WithEvents Label24 As Label

    ''' <summary>
    ''' Me.Close closes only this form; the application itself ends only if this is its main form.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click ' BOTÃO DE SAIR DA APLICAÇÃO
        Me.Close()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Takes no arguments and uses no sender or event data.
        Cancelar_Cupom_Fiscal()
    End Sub


End Class
