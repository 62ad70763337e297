' Handlers for the product form's tax and numeric inputs, which keep typed text in a fixed shape
' before the rest of the form reads it. Key presses in the percentage, code and preparation-time
' boxes go through a helper routine, and a key is dropped when that routine returns zero. When
' focus leaves a percentage box, its text is parsed again and rewritten with two decimals. Each
' PIS or COFINS description copies its first two characters into the matching id box, and one
' button opens another form modally and disposes it once it closes.
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The id is the first two characters of the combo text, read on LostFocus so typed text counts
    ''' as well as a picked item. For "49 abc" that gives "49", a one-character text is copied
    ''' whole, and clearing the combo clears the id.
    ''' </summary>
    Private Sub cmb_desc_pis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_desc_pis.LostFocus
        If cmb_desc_pis.Text <> "" Then
            txt_id_pis.Text = Mid(cmb_desc_pis.Text, 1, 2)
        Else
            txt_id_pis.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same two-character rule as the PIS combo, feeding the COFINS id box.
    ''' </summary>
    Private Sub cmb_desc_cofins_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_desc_cofins.LostFocus
        If cmb_desc_cofins.Text <> "" Then
            txt_id_cofins.Text = Mid(cmb_desc_cofins.Text, 1, 2)
        Else
            txt_id_cofins.Text = ""
        End If
    End Sub

    Private Sub txt_perc_iva_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_iva.LostFocus
        If txt_perc_iva.Text <> "" Then
            Dim Valor As Double
            ' Double.TryParse uses the current culture. Text that is not a number leaves zero
            ' here.
            Double.TryParse(txt_perc_iva.Text, Valor)

            ' Format "#0.00" keeps at least one integer digit and exactly two decimals, with the
            ' current culture's separator. In a comma culture 3.14159 becomes "3,14" and 5 becomes
            ' "5,00".
            txt_perc_iva.Text = Valor.ToString("#0.00")

        Else
            ' An empty box gets the literal "0,00" rather than a formatted zero, so in a culture
            ' with a dot separator it differs from the "0.00" a typed zero produces.
            txt_perc_iva.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same parse and reformat as the IVA box: text that fails to parse is shown as a formatted
    ''' zero.
    ''' </summary>
    Private Sub txt_perc_red_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_red_icms.LostFocus
        If txt_perc_red_icms.Text <> "" Then
            Dim Valor As Double
            Double.TryParse(txt_perc_red_icms.Text, Valor)
            txt_perc_red_icms.Text = Valor.ToString("#0.00")
        Else
            txt_perc_red_icms.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The five percentage handlers are identical, so a change to the format or the empty value has
    ''' to be made in each of them to keep the boxes alike.
    ''' </summary>
    Private Sub txt_perc_ipi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_ipi.LostFocus
        If txt_perc_ipi.Text <> "" Then
            Dim Valor As Double
            Double.TryParse(txt_perc_ipi.Text, Valor)
            txt_perc_ipi.Text = Valor.ToString("#0.00")
        Else
            txt_perc_ipi.Text = "0,00"
        End If
    End Sub

    Private Sub txt_perc_pis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_pis.LostFocus
        If txt_perc_pis.Text <> "" Then
            Dim Valor As Double
            Double.TryParse(txt_perc_pis.Text, Valor)
            txt_perc_pis.Text = Valor.ToString("#0.00")
        Else
            txt_perc_pis.Text = "0,00"
        End If
    End Sub

    Private Sub txt_perc_cofins_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_cofins.LostFocus
        If txt_perc_cofins.Text <> "" Then
            Dim Valor As Double
            Double.TryParse(txt_perc_cofins.Text, Valor)
            txt_perc_cofins.Text = Valor.ToString("#0.00")
        Else
            txt_perc_cofins.Text = "0,00"
        End If
    End Sub

    Private Sub txt_perc_iva_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_iva.KeyPress
        ' Asc gives the character code, narrowed to Short for the helper, which returns a code or
        ' zero; only a zero result matters here.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            ' Setting Handled stops the TextBox from inserting the character. Pasted text does not
            ' raise KeyPress, so it reaches the box and is only normalised by the LostFocus parse.
            e.Handled = True
        End If
    End Sub

    Private Sub txt_perc_red_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_red_icms.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_perc_ipi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_ipi.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_perc_pis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_pis.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_perc_cofins_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_cofins.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_id_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_id_codigo.TextChanged

    End Sub

    Private Sub txt_valor_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_venda.TextChanged

    End Sub

    Private Sub txt_valor_custo_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_custo.TextChanged

    End Sub

    Private Sub txt_margem_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_margem_venda.TextChanged

    End Sub

    Private Sub txt_id_codigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_id_codigo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' The code and preparation-time boxes use SomenteNumeros rather than the SoNumeros used
        ' for the percentages, so these two filters can accept different keys.
        KeyAscii = mod_rotinas_diversas.SomenteNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_tempo_de_preparo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tempo_de_preparo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = mod_rotinas_diversas.SomenteNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Closing a dialog shown with ShowDialog only hides it, so it is disposed here, while the form
        ' that owns it is open: left to Mono's finalizer, its Dispose lays out an owner whose font is
        ' gone and the program dies. The next opening gets a new default instance.
        My.Forms.frm_cad_produto_comp_lote.ShowDialog()
        My.Forms.frm_cad_produto_comp_lote.Dispose()
    End Sub

    Private Sub cmb_familia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia.SelectedIndexChanged

    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs)
        MsgBox("teste")
    End Sub

    Private Sub txt_estoque_minimo_TextChanged(sender As Object, e As EventArgs) Handles txt_estoque_minimo.TextChanged

    End Sub
End Class
