Imports System.Configuration

Partial Module URL
    ''' <summary>
    ''' The setting UrlSefaz in the program's .config appSettings (for example
    ''' "http://127.0.0.1:8765") replaces the scheme, host and port of every address found, keeping
    ''' its path, so all services are called at that address. Without the setting the addresses
    ''' stay as the table gives them.
    ''' </summary>
    Private Function EnderecoConfigurado(ByVal Lista As ListaUrl) As ListaUrl
        ' The .config file is read itself: once a web-service client exists, Mono's System.Web.Services
        ' may have ConfigurationManager.AppSettings read another configuration.
        Dim mapa As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim item As KeyValueConfigurationElement = ConfigurationManager.OpenMappedExeConfiguration(mapa, ConfigurationUserLevel.None).AppSettings.Settings("UrlSefaz")
        If item Is Nothing OrElse String.IsNullOrEmpty(item.Value) Then Return Lista
        Dim base As String = item.Value
        Lista.UrlNfeRecepcao = TrocarEndereco(base, Lista.UrlNfeRecepcao)
        Lista.UrlNfeRetRecepcao = TrocarEndereco(base, Lista.UrlNfeRetRecepcao)
        Lista.UrlNfeCancelamento = TrocarEndereco(base, Lista.UrlNfeCancelamento)
        Lista.UrlNfeInutilizacao = TrocarEndereco(base, Lista.UrlNfeInutilizacao)
        Lista.UrlNfeConsultaProtocolo = TrocarEndereco(base, Lista.UrlNfeConsultaProtocolo)
        Lista.UrlNfeStatusServico = TrocarEndereco(base, Lista.UrlNfeStatusServico)
        Lista.UrlNfeConsultaCadastro = TrocarEndereco(base, Lista.UrlNfeConsultaCadastro)
        Lista.UrlNfeEvento = TrocarEndereco(base, Lista.UrlNfeEvento)
        Lista.DownloadNFe = TrocarEndereco(base, Lista.DownloadNFe)
        Lista.Distribuicao = TrocarEndereco(base, Lista.Distribuicao)
        Lista.ManifestoURL = TrocarEndereco(base, Lista.ManifestoURL)
        Return Lista
    End Function

    Private Function TrocarEndereco(ByVal Base As String, ByVal Endereco As String) As String
        If String.IsNullOrEmpty(Endereco) Then Return Endereco
        Return Base.TrimEnd("/"c) & New Uri(Endereco).PathAndQuery
    End Function
End Module
