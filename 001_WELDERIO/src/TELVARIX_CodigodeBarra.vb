''' <summary>
''' Desenha o código de barras Code 128 (conjunto C) da chave de acesso, como imagem, para o
''' extrato impresso pela impressora instalada.
''' </summary>
Public Class TELVARIX_CodigodeBarra

    Public Enum BCEncoding
        Code128C
    End Enum

    ' Larguras de barra/espaço de cada símbolo do Code 128, em módulos (0 a 102 dados, 103 a 105
    ' início A/B/C, 106 parada).
    Private Shared ReadOnly Padroes As String() = Split(
        "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 122231 113222 123122 123221 223211 221132 " &
        "221231 213212 223112 312131 311222 321122 321221 312212 322112 322211 212123 212321 232121 111323 131123 131321 112313 132113 132311 211313 " &
        "231113 231311 112133 112331 132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 311123 311321 331121 312113 312311 332111 " &
        "314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 112412 122114 122411 142112 142211 241211 221114 413111 241112 134111 " &
        "111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 214121 412121 111143 111341 131141 114113 114311 411113 411311 113141 " &
        "114131 311141 411131 211412 211214 211232 2331112", " ")

    Private Const InicioC As Integer = 105
    Private Const TrocaParaB As Integer = 100
    Private Const Parada As Integer = 106
    Private Const Margem As Integer = 10 ' zona de silêncio, em módulos, de cada lado

    Private bExibirTexto As Boolean

    ''' <summary>Largura, em pixels, do módulo (a barra mais fina).</summary>
    Public Property BarWidth As Integer = 1

    ''' <summary>Altura, em pixels, das barras.</summary>
    Public Property BarHeight As Integer = 50

    Public Sub New(ByVal Codificacao As BCEncoding, ByVal ExibirTexto As Boolean)
        bExibirTexto = ExibirTexto
    End Sub

    ''' <summary>
    ''' Devolve a imagem do código. O conjunto C leva os dígitos em pares; um dígito que sobrar vai
    ''' no conjunto B.
    ''' </summary>
    Public Function DrawBarCode(ByVal Codigo As String) As Image
        If Codigo = "" OrElse Not Codigo.All(AddressOf Char.IsDigit) Then
            Throw New ArgumentException("O Code 128C codifica somente dígitos: " & Codigo)
        End If

        Dim valores As New List(Of Integer) From {InicioC}
        Dim i As Integer
        For i = 0 To Codigo.Length - 2 Step 2
            valores.Add(CInt(Codigo.Substring(i, 2)))
        Next
        If Codigo.Length Mod 2 = 1 Then
            valores.Add(TrocaParaB)
            valores.Add(AscW(Codigo(Codigo.Length - 1)) - 32)
        End If

        ' Dígito verificador: início + soma de cada valor vezes a sua posição, módulo 103.
        Dim soma As Integer = valores(0)
        For i = 1 To valores.Count - 1
            soma += valores(i) * i
        Next
        valores.Add(soma Mod 103)
        valores.Add(Parada)

        Dim larguras As String = String.Join("", valores.Select(Function(v) Padroes(v)))
        Dim modulos As Integer = larguras.Sum(Function(c) Val(c)) + 2 * Margem
        Dim alturaTexto As Integer = If(bExibirTexto, 14, 0)

        Dim imagem As New Bitmap(modulos * BarWidth, BarHeight + alturaTexto)
        Using g As Graphics = Graphics.FromImage(imagem)
            g.Clear(Color.White)
            Dim x As Integer = Margem * BarWidth
            For i = 0 To larguras.Length - 1
                Dim largura As Integer = Val(larguras(i)) * BarWidth
                ' Os elementos alternam barra e espaço, começando por barra.
                If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, 0, largura, BarHeight)
                x += largura
            Next
            If bExibirTexto Then
                Using fonte As New Font("Arial", 8)
                    Dim tamanho As SizeF = g.MeasureString(Codigo, fonte)
                    g.DrawString(Codigo, fonte, Brushes.Black, (imagem.Width - tamanho.Width) / 2, BarHeight)
                End Using
            End If
        End Using
        Return imagem
    End Function

End Class
