Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Threading.Tasks

' Stand-in for the server that keeps the product photos, reached by FTP (002 frm_cad_produto.SalvarProdutoEWelriza sends
' each photo with My.Computer.Network.UploadFile to ftp://ftp.servidor-imagens.example/produtos/...).
' The program's .config registers CriadorFtp for that address under <system.net><webRequestModules>,
' so WebRequest.Create hands such addresses to PedidoFtp instead of the FTP client. An upload (STOR)
' writes the bytes it is sent to <pasta>/<path of the address>, making the folders it needs; <pasta> is
' the appSettings key FtpDrop.Pasta, default "ftp", relative to the current folder (the run folder).
' Any user name and password are taken.
Public Class CriadorFtp
    Implements IWebRequestCreate

    Public Function Create(ByVal uri As Uri) As WebRequest Implements IWebRequestCreate.Create
        Dim pasta As String = ConfigurationManager.AppSettings("FtpDrop.Pasta")
        If String.IsNullOrEmpty(pasta) Then pasta = "ftp"
        Return New PedidoFtp(uri, pasta)
    End Function
End Class

Public Class PedidoFtp
    Inherits WebRequest

    Private ReadOnly _Uri As Uri
    Private ReadOnly _Destino As String
    Private _Metodo As String = WebRequestMethods.Ftp.DownloadFile
    Private _Cabecalhos As New WebHeaderCollection()
    Private _Tamanho As Long = -1
    Private _TipoConteudo As String
    Private _Credenciais As ICredentials
    Private _Proxy As IWebProxy
    Private _Tempo As Integer = 100000
    Private _Fluxo As FileStream

    Public Sub New(ByVal uri As Uri, ByVal pasta As String)
        _Uri = uri
        _Destino = Path.Combine(pasta, Uri.UnescapeDataString(uri.AbsolutePath).TrimStart("/"c))
    End Sub

    Public Overrides ReadOnly Property RequestUri() As Uri
        Get
            Return _Uri
        End Get
    End Property

    Public Overrides Property Method() As String
        Get
            Return _Metodo
        End Get
        Set(ByVal value As String)
            _Metodo = value
        End Set
    End Property

    Public Overrides Property Headers() As WebHeaderCollection
        Get
            Return _Cabecalhos
        End Get
        Set(ByVal value As WebHeaderCollection)
            _Cabecalhos = value
        End Set
    End Property

    Public Overrides Property ContentLength() As Long
        Get
            Return _Tamanho
        End Get
        Set(ByVal value As Long)
            _Tamanho = value
        End Set
    End Property

    Public Overrides Property ContentType() As String
        Get
            Return _TipoConteudo
        End Get
        Set(ByVal value As String)
            _TipoConteudo = value
        End Set
    End Property

    Public Overrides Property Credentials() As ICredentials
        Get
            Return _Credenciais
        End Get
        Set(ByVal value As ICredentials)
            _Credenciais = value
        End Set
    End Property

    Public Overrides Property Proxy() As IWebProxy
        Get
            Return _Proxy
        End Get
        Set(ByVal value As IWebProxy)
            _Proxy = value
        End Set
    End Property

    ' Milliseconds (My.Computer.Network.UploadFile sets its connectionTimeout here). Nothing is
    ' waited for over a network, so it is kept but never runs out.
    Public Overrides Property Timeout() As Integer
        Get
            Return _Tempo
        End Get
        Set(ByVal value As Integer)
            _Tempo = value
        End Set
    End Property

    ' The bytes go to <destino>.parte; GetResponse gives the file its name, so a reader never sees
    ' half an upload.
    Public Overrides Function GetRequestStream() As Stream
        If _Metodo <> WebRequestMethods.Ftp.UploadFile Then
            Throw New ProtocolViolationException("Só envio (STOR) é atendido: " & _Metodo)
        End If
        If _Fluxo Is Nothing Then
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(_Destino)))
            _Fluxo = New FileStream(_Destino & ".parte", FileMode.Create, FileAccess.Write)
        End If
        Return _Fluxo
    End Function

    Public Overrides Function GetResponse() As WebResponse
        If _Metodo <> WebRequestMethods.Ftp.UploadFile Then
            Throw New WebException("Só envio (STOR) é atendido: " & _Metodo, WebExceptionStatus.ProtocolError)
        End If
        GetRequestStream().Close()
        If File.Exists(_Destino) Then File.Delete(_Destino)
        File.Move(_Destino & ".parte", _Destino)
        Return New RespostaFtp(_Uri)
    End Function

    Public Overrides Function BeginGetRequestStream(ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
        Return Iniciar(Function() GetRequestStream(), callback, state)
    End Function

    Public Overrides Function EndGetRequestStream(ByVal asyncResult As IAsyncResult) As Stream
        Return CType(CType(asyncResult, Task(Of Object)).GetAwaiter().GetResult(), Stream)
    End Function

    Public Overrides Function BeginGetResponse(ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
        Return Iniciar(Function() GetResponse(), callback, state)
    End Function

    Public Overrides Function EndGetResponse(ByVal asyncResult As IAsyncResult) As WebResponse
        Return CType(CType(asyncResult, Task(Of Object)).GetAwaiter().GetResult(), WebResponse)
    End Function

    Private Shared Function Iniciar(ByVal trabalho As Func(Of Object), ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
        Dim tarefa As Task(Of Object) = Task.Factory.StartNew(Function(s As Object) trabalho(), state)
        If callback IsNot Nothing Then tarefa.ContinueWith(Sub(t) callback(t))
        Return tarefa
    End Function
End Class

' The server's answer to an upload: no content.
Public Class RespostaFtp
    Inherits WebResponse

    Private ReadOnly _Uri As Uri

    Public Sub New(ByVal uri As Uri)
        _Uri = uri
    End Sub

    Public Overrides ReadOnly Property ResponseUri() As Uri
        Get
            Return _Uri
        End Get
    End Property

    Public Overrides Property ContentLength() As Long
        Get
            Return 0
        End Get
        Set(ByVal value As Long)
        End Set
    End Property

    Public Overrides Property ContentType() As String
        Get
            Return ""
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides ReadOnly Property Headers() As WebHeaderCollection
        Get
            Return New WebHeaderCollection()
        End Get
    End Property

    Public Overrides Function GetResponseStream() As Stream
        Return New MemoryStream()
    End Function

    Public Overrides Sub Close()
    End Sub
End Class
