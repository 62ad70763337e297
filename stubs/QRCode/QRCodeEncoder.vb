' Stand-in for MessagingToolkit.QRCode's encoder (the package is not to be had): only what
' 001_WELDERIO calls. QRCoder does the encoding.
Imports System.IO
Imports QRCoder

Namespace MessagingToolkit.QRCode.Codec

    Public Class QRCodeEncoder

        ' The text as a black-on-white QR code, 4 pixels a module with a 4-module quiet zone.
        Public Function Encode(ByVal content As String) As Bitmap
            Using gerador As New QRCodeGenerator()
                Using dados As QRCodeData = gerador.CreateQrCode(content, QRCodeGenerator.ECCLevel.M)
                    Dim bmp As Byte() = New BitmapByteQRCode(dados).GetGraphic(4)
                    Return New Bitmap(New MemoryStream(bmp))
                End Using
            End Using
        End Function

    End Class

End Namespace
