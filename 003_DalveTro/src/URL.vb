''' <summary>
''' With this attribute, COM clients of the assembly do not see BuscaURL or ListaUrl. Only .NET
''' callers can reach them.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Module URL
    ''' <summary>
    ''' Holds one full set of addresses for a single lookup. Every field starts as Nothing and stays
    ''' Nothing when no branch assigns it. A field can therefore come back as Nothing, as an empty
    ''' string, or as an address, so callers should test it with String.IsNullOrEmpty rather than
    ''' comparing it with "". Because this is a Structure, each result is an independent copy.
    ''' </summary>
    Structure ListaUrl
        ''' <summary>
        ''' In nearly every branch this holds the address of the NfeAutorizacao service rather than
        ''' a reception service. Code that reads it should expect the authorization endpoint.
        ''' </summary>
        Public UrlNfeRecepcao As String
        ''' <summary>
        ''' Holds the NfeRetAutorizacao address in nearly every branch, where the result of an
        ''' authorization batch is fetched.
        ''' </summary>
        Public UrlNfeRetRecepcao As String
        ''' <summary>
        ''' In most branches this holds the same address as UrlNfeEvento. A cancellation is
        ''' therefore sent to the event-reception service for those states.
        ''' </summary>
        Public UrlNfeCancelamento As String
        Public UrlNfeInutilizacao As String
        Public UrlNfeConsultaProtocolo As String
        Public UrlNfeStatusServico As String
        Public UrlNfeConsultaCadastro As String
        Public UrlNfeEvento As String
        ''' <summary>
        ''' Declared String, but every branch assigns an integer literal. That compiles only with
        ''' Option Strict off, and the value is stored as text, so 35 becomes "35". It is set only
        ''' in mode 1 with a recognized Sigla and echoes that code. Under modes 6 and 7, or with an
        ''' unknown code, it is Nothing.
        ''' </summary>
        Public CodigoUF As String
        ''' <summary>
        ''' DownloadNFe, Distribuicao and ManifestoURL are the national addresses. They are assigned
        ''' after the branching, so they are filled on every call, even when no state or contingency
        ''' table matched.
        ''' </summary>
        Public DownloadNFe As String
        Public Distribuicao As String
        Public ManifestoURL As String
    End Structure
    Private S_Url As ListaUrl
    ''' <summary>
    ''' Sigla is compared with two-digit numeric state codes held as text, such as "35", so a letter
    ''' abbreviation, a padded value like " 35" or Nothing matches no branch. Ambiente "2" selects
    ''' the test addresses in the state and contingency branches, while the national block at the
    ''' end tests for "1". ContigenciaURL picks the table: 1 is the per-state table, 6 and 7 are
    ''' fixed contingency tables that ignore Sigla, and any other value leaves the eight service
    ''' fields as Nothing. Because ContigenciaURL is a Byte, a caller passing a wider integer
    ''' outside 0 to 255 gets an OverflowException at the call.
    ''' </summary>
    Public Function BuscaURL(ByVal Sigla As String, ByVal Ambiente As String, ByVal ContigenciaURL As Byte) As ListaUrl
        ' A New Structure only initializes the fields. Every String starts as Nothing, and that is
        ' what any field left unassigned below returns.
        Dim pl_url As New ListaUrl
        '
        ' contigencia: 1 - SVRS
        '
        If ContigenciaURL = Util.TipoEmissao.NORMAL Then
            ' The branches that use the shared svrs.rs.gov.br hosts are identical apart from
            ' CodigoUF. A change to one of those addresses must be repeated in each of them and in
            ' the mode 7 block. Otherwise the states and the contingency mode will point at
            ' different hosts.
            If Sigla = "11" Then
                ' Only "2" selects test addresses. Any other Ambiente, including "1", "", or
                ' Nothing, falls to the production Else in every state branch.
                If Ambiente = "2" Then
                    ' The svrs.rs.gov.br test and production addresses share the same ws paths,
                    ' and only the host prefix changes: nfe-homologacao here against nfe in the
                    ' Else. Editing one path means editing its partner in the other environment as
                    ' well, or test and production will call different services.
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    ' In the svrs.rs.gov.br branches, cancellation and event reception get the
                    ' same recepcaoevento.asmx address. A caller that picks UrlNfeCancelamento or
                    ' UrlNfeEvento reaches the same service either way.
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    ' Disablement is the one svrs.rs.gov.br path whose file name carries a version
                    ' digit (nfeinutilizacao2.asmx) in a lowercase folder. The authorization paths
                    ' have no digit, while consultation and status use NfeConsulta2 and
                    ' NfeStatusServico2.
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    ' For states served by svrs.rs.gov.br, the registry lookup uses the
                    ' cad.svrs.rs.gov.br host in both test and production. This is the only
                    ' service field that does not change with Ambiente in these branches.
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    ' This literal has to match the Sigla tested by the enclosing ElseIf. Each
                    ' state branch keeps that pairing by hand, so a branch copied for another code
                    ' needs both the test and this value changed, in the Else as well as here.
                    pl_url.CodigoUF = 11
                Else
                    ' Traced for BuscaURL("11", "1", 1): Sigla matches this branch and Ambiente is
                    ' not "2", so these eight production addresses are set and CodigoUF becomes
                    ' "11". The national block then picks the www addresses because Ambiente is
                    ' "1".
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    ' Status uses the NfeStatusServico2 folder and file on the production host,
                    ' the same path as in test.
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    ' Test and production set the same code, so CodigoUF does not tell a caller
                    ' which Ambiente produced the addresses. Only the host prefixes in the other
                    ' fields show that.
                    pl_url.CodigoUF = 11
                End If

            ElseIf Sigla = "12" Then 'O Estado do Acre não utiliza o modelo 2
                ' Branch 12 is a line-for-line copy of branch 11 apart from CodigoUF, so both
                ' codes return identical svrs.rs.gov.br addresses. For example, BuscaURL("12",
                ' "2", 1) yields UrlNfeRecepcao on nfe-homologacao.svrs.rs.gov.br and CodigoUF
                ' "12".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 12
                Else
                    ' Production for code 12 uses the same nfe.svrs.rs.gov.br table as code 11. A
                    ' host change made in one of these Else blocks has to be made in all of the
                    ' shared-table branches and in the mode 7 block.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 12
                End If
            ElseIf Sigla = "13" Then   'O Estado do Amazonas não utiliza o modelo 2
                If Ambiente = "2" Then
                    ' Amazonas uses its own host, with services2 paths that have no .asmx
                    ' extension. The test and production paths match apart from the homnfe and nfe
                    ' host prefix.
                    pl_url.UrlNfeRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeAutorizacao"        'OK
                    pl_url.UrlNfeRetRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeRetAutorizacao" 'OK
                    ' For Amazonas, cancellation and event reception point at the same
                    ' RecepcaoEvento service on this host, as they do in the production branch.
                    pl_url.UrlNfeCancelamento = "https://homnfe.sefaz.am.gov.br/services2/services/RecepcaoEvento"   'OK 
                    pl_url.UrlNfeInutilizacao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeInutilizacao2" 'OK
                    pl_url.UrlNfeConsultaProtocolo = "https://homnfe.sefaz.am.gov.br/services2/services/NfeConsulta2" 'OK
                    pl_url.UrlNfeStatusServico = "https://homnfe.sefaz.am.gov.br/services2/services/NfeStatusServico2" 'OK
                    ' In test, the Amazonas registry lookup has its own cadconsultacadastro2
                    ' address on the homnfe host. The production branch sets this field to an
                    ' empty string instead, so for code 13 a registry address comes back only when
                    ' Ambiente is "2".
                    pl_url.UrlNfeConsultaCadastro = "https://homnfe.sefaz.am.gov.br/services2/services/cadconsultacadastro2"
                    pl_url.UrlNfeEvento = "https://homnfe.sefaz.am.gov.br/services2/services/RecepcaoEvento"   'OK
                    pl_url.CodigoUF = 13
                Else
                    ' Traced for BuscaURL("13", "1", 1): Ambiente is not "2", so the
                    ' nfe.sefaz.am.gov.br addresses below are set, CodigoUF becomes "13", and the
                    ' registry field is an empty string rather than Nothing.
                    pl_url.UrlNfeRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeAutorizacao"  'OK
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeRetAutorizacao" 'OK
                    pl_url.UrlNfeCancelamento = "https://nfe.sefaz.am.gov.br/services2/services/RecepcaoEvento" 'OK
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefaz.am.gov.br/services2/services/NfeInutilizacao2" 'OK
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefaz.am.gov.br/services2/services/cadconsultacadastro2" 'OK 
                    pl_url.UrlNfeStatusServico = "https://nfe.sefaz.am.gov.br/services2/services/NfeStatusServico2" 'OK
                    pl_url.UrlNfeConsultaCadastro = "" 'OK 
                    pl_url.UrlNfeEvento = "https://nfe.sefaz.am.gov.br/services2/services/RecepcaoEvento" 'OK 
                    pl_url.CodigoUF = 13
                End If
            ElseIf Sigla = "15" Then 'O Estado do Para não utiliza o modelo 2
                ' Branch 15 returns the shared svrs.rs.gov.br table of branches 11 and 12, and
                ' only CodigoUF differs. The trailing remark on the ElseIf plays no part in the
                ' selection, because only Sigla and Ambiente are tested.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 15

                Else
                    ' Production for code 15 uses the nfe.svrs.rs.gov.br host, with the registry
                    ' lookup on cad.svrs.rs.gov.br as in test.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 15
                End If
            ElseIf Sigla = "16" Then 'USA SEFAZ VIRTUAL DO RIO GRANDE DO SUL
                ' Code 16 is another user of the shared svrs.rs.gov.br table. BuscaURL("16", "2",
                ' 1) and BuscaURL("11", "2", 1) differ only in CodigoUF, "16" against "11".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 16
                Else
                    ' Production for code 16 is the same nfe.svrs.rs.gov.br set as the other
                    ' shared-table states.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 16
                End If
            ElseIf Sigla = "17" Then
                ' Traced for BuscaURL("17", "2", 1): all eight service fields get svrs.rs.gov.br
                ' test addresses, the registry lookup is on cad.svrs.rs.gov.br, and CodigoUF is
                ' "17". The national fields then come from hom.nfe.fazenda.gov.br, because
                ' Ambiente is not "1".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 17
                Else
                    ' Production for code 17 follows the shared nfe.svrs.rs.gov.br table without
                    ' exceptions.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 17
                End If
            ElseIf Sigla = "21" Then 'MA
                ' Branch 21 also holds the shared svrs.rs.gov.br table. The codes that share this
                ' table are spread through the ElseIf chain rather than grouped, so one edited
                ' address has many copies to keep in step.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 21
                Else
                    ' Production for code 21 is the shared nfe.svrs.rs.gov.br set, with CodigoUF
                    ' "21".
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 21
                End If
            ElseIf Sigla = "22" Then
                ' The ElseIf tests run top to bottom and stop at the first match. No Sigla value
                ' is tested twice, so each code reaches exactly one branch, and reordering the
                ' branches would not change any result.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 22
                Else
                    ' Production for code 22 repeats the shared nfe.svrs.rs.gov.br table.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 22
                End If
            ElseIf Sigla = "23" Then
                ' Ceara test addresses sit on nfeh.sefaz.ce.gov.br under nfe2/services with no
                ' file extension, unlike the .asmx paths of the svrs.rs.gov.br branches.
                If Ambiente = "2" Then
                    ' The Ceara test addresses use the NfeRecepcao2, NfeRetRecepcao2 and
                    ' NfeCancelamento2 service names. The other states use the Autorizacao and
                    ' RecepcaoEvento services, so the same field names lead to different services
                    ' here.
                    pl_url.UrlNfeRecepcao = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeRecepcao2"
                    pl_url.UrlNfeRetRecepcao = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeRetRecepcao2"     'ok
                    ' Cancellation here has its own NfeCancelamento2 service, so for the Ceara
                    ' test branch UrlNfeCancelamento and UrlNfeEvento are different addresses. In
                    ' the svrs.rs.gov.br branches the two are equal.
                    pl_url.UrlNfeCancelamento = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeCancelamento2"   ' ok
                    pl_url.UrlNfeInutilizacao = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeInutilizacao2"   ' OK
                    pl_url.UrlNfeConsultaProtocolo = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeConsulta2" 'ok
                    pl_url.UrlNfeStatusServico = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NfeStatusServico2"  'OK
                    ' The Ceara test branch gives an empty string for the registry lookup. A
                    ' caller that checks only for Nothing would not detect that there is no
                    ' address.
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://nfeh.sefaz.ce.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.CodigoUF = 23
                Else
                    pl_url.UrlNfeRecepcao = ""
                    pl_url.UrlNfeRetRecepcao = ""
                    pl_url.UrlNfeCancelamento = ""
                    pl_url.UrlNfeInutilizacao = ""
                    pl_url.UrlNfeConsultaProtocolo = ""
                    pl_url.UrlNfeStatusServico = ""
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.sefaz.ce.gov.br/nfe2/services/CadConsultaCadastro2 "
                    ' The Ceara production event address uses the nfe host with the same
                    ' nfe2/services/RecepcaoEvento path as the test address on the nfeh host.
                    pl_url.UrlNfeEvento = "https://nfe.sefaz.ce.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.CodigoUF = 23
                End If
            ElseIf Sigla = "24" Then
                ' Code 24 returns the shared svrs.rs.gov.br table. Traced for BuscaURL("24", "2",
                ' 1): test hosts on nfe-homologacao.svrs.rs.gov.br, registry on
                ' cad.svrs.rs.gov.br, CodigoUF "24".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 24
                Else
                    ' Production for code 24 is the shared nfe.svrs.rs.gov.br set.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 24
                End If
            ElseIf Sigla = "25" Then
                ' Code 25 is identical to the other shared-table branches apart from CodigoUF
                ' "25".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 25
                Else
                    ' Production for code 25 uses nfe.svrs.rs.gov.br for the seven service fields
                    ' other than the registry lookup, which stays on cad.svrs.rs.gov.br.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 25
                End If

            ElseIf Sigla = "26" Then
                ' Pernambuco test uses nfehomolog.sefaz.pe.gov.br and production uses
                ' nfe.sefaz.pe.gov.br, both under nfe-service/services. Cancellation and event
                ' reception share RecepcaoEvento in both environments.
                If Ambiente = "2" Then
                    ' Here only the authorization and its result carry a ?wsdl query; the other
                    ' Pernambuco addresses do not. The strings are returned exactly as written, so
                    ' keep the suffixes as they are when editing.
                    pl_url.UrlNfeRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico2"
                    ' The Pernambuco test branch has no registry address (an empty string). The
                    ' production branch fills the same field with CadConsultaCadastro2 on the nfe
                    ' host, so a registry lookup for code 26 has an address only in production.
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento"
                    pl_url.CodigoUF = 26
                Else
                    ' Traced for BuscaURL("26", "1", 1): the production addresses below are set,
                    ' the two authorization addresses keep their ?wsdl suffix, and CodigoUF
                    ' becomes "26".
                    pl_url.UrlNfeRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico2"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.sefaz.pe.gov.br/nfe-service/services/CadConsultaCadastro2"
                    pl_url.UrlNfeEvento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento"
                    pl_url.CodigoUF = 26
                End If
            ElseIf Sigla = "27" Then
                ' Code 27 returns the shared svrs.rs.gov.br table, identical to branch 11 except
                ' for CodigoUF "27".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 27
                Else
                    ' Production for code 27 repeats the shared nfe.svrs.rs.gov.br set.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 27
                End If
            ElseIf Sigla = "28" Then
                ' In test, branch 28 matches the shared svrs.rs.gov.br table exactly. Only its
                ' production Else departs from it, in the event address.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 28
                Else
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    ' Cancellation in this branch stays on nfe.svrs.rs.gov.br while the event
                    ' address is replaced below. For code 28 in production, UrlNfeCancelamento and
                    ' UrlNfeEvento therefore end up on different hosts, unlike the other
                    ' shared-table branches.
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    ' This second assignment to UrlNfeEvento replaces the one just above it. The
                    ' sefazvirtual.rs.gov.br address is what this branch returns for state 28 in
                    ' production. Removing this line changes the returned host to
                    ' nfe.svrs.rs.gov.br.
                    pl_url.UrlNfeEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 28
                End If
            ElseIf Sigla = "29" Then
                ' Bahia test uses the hnfe.sefaz.ba.gov.br host and production uses
                ' nfe.sefaz.ba.gov.br, both under webservices with .asmx files.
                If Ambiente = "2" Then
                    ' Bahia spreads its services over several paths: the event services under sre,
                    ' disablement and registry under nfenw, and the rest in folders of their own.
                    ' Consultation and status use NfeConsulta.asmx and NfeStatusServico.asmx
                    ' without a version digit.
                    pl_url.UrlNfeRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/NfeAutorizacao/NfeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/NfeRetAutorizacao/NfeRetAutorizacao.asmx"
                    ' In Bahia test, cancellation and event reception share the
                    ' sre/recepcaoevento.asmx address.
                    pl_url.UrlNfeCancelamento = "https://hnfe.sefaz.ba.gov.br/webservices/sre/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://hnfe.sefaz.ba.gov.br/webservices/NfeConsulta/NfeConsulta.asmx"
                    pl_url.UrlNfeStatusServico = "https://hnfe.sefaz.ba.gov.br/webservices/NfeStatusServico/NfeStatusServico.asmx"
                    ' The registry lookup sits in the nfenw folder next to disablement, with the
                    ' file name CadConsultaCadastro2.asmx in mixed case.
                    pl_url.UrlNfeConsultaCadastro = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://hnfe.sefaz.ba.gov.br/webservices/sre/recepcaoevento.asmx"
                    pl_url.CodigoUF = 29
                Else
                    ' Bahia production authorization and its result keep the same folder layout as
                    ' test, on the nfe host.
                    pl_url.UrlNfeRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/NfeAutorizacao/NfeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/NfeRetAutorizacao/NfeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "	https://nfe.sefaz.ba.gov.br/webservices/sre/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefaz.ba.gov.br/webservices/NfeConsulta/NfeConsulta.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.sefaz.ba.gov.br/webservices/NfeStatusServico/NfeStatusServico.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro2.asmx"
                    pl_url.UrlNfeEvento = "	https://nfe.sefaz.ba.gov.br/webservices/sre/recepcaoevento.asmx"
                    pl_url.CodigoUF = 29
                End If
            ElseIf Sigla = "31" Then
                ' Minas Gerais test uses the hnfe.fazenda.mg.gov.br host and production uses
                ' nfe.fazenda.mg.gov.br. Traced for BuscaURL("31", "2", 1): the test block below
                ' is used and CodigoUF becomes "31".
                If Ambiente = "2" Then
                    ' Minas Gerais uses its own fazenda.mg.gov.br hosts, with nfe2/services paths
                    ' and no file extension.
                    pl_url.UrlNfeRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeAutorizacao"
                    pl_url.UrlNfeRetRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeRetAutorizacao"
                    ' For Minas Gerais, cancellation and event reception share the RecepcaoEvento
                    ' service in both environments.
                    pl_url.UrlNfeCancelamento = "https://hnfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "	https://hnfe.fazenda.mg.gov.br/nfe2/services/NfeStatusServico2"
                    pl_url.UrlNfeConsultaCadastro = "https://hnfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro2"
                    pl_url.UrlNfeEvento = "https://hnfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.CodigoUF = 31
                Else
                    ' Production addresses for code 31 keep the nfe2/services layout of the test
                    ' block, on the nfe host.
                    pl_url.UrlNfeRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeAutorizacao"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeRetAutorizacao"
                    pl_url.UrlNfeCancelamento = "https://nfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "https://nfe.fazenda.mg.gov.br/nfe2/services/NfeStatus2"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro2"
                    pl_url.UrlNfeEvento = "https://nfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento"
                    pl_url.CodigoUF = 31
                End If
            ElseIf Sigla = "32" Then
                ' Code 32 returns the shared svrs.rs.gov.br table with CodigoUF "32".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 32
                Else
                    ' Production for code 32 repeats the shared nfe.svrs.rs.gov.br set.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 32
                End If
            ElseIf Sigla = "33" Then
                ' Code 33 returns the shared svrs.rs.gov.br table. Traced for BuscaURL("33", "1",
                ' 1): the Else below supplies nfe.svrs.rs.gov.br addresses and the national block
                ' supplies www addresses.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 33
                Else
                    ' Production for code 33 is the shared nfe.svrs.rs.gov.br set, with CodigoUF
                    ' "33".
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 33
                End If
            ElseIf Sigla = "35" Then
                ' Sao Paulo file names are lowercase, such as nfeautorizacao.asmx. The strings are
                ' returned exactly as written, so the case is kept as it is.
                If Ambiente = "2" Then
                    ' The Sao Paulo test host is homologacao.nfe.fazenda.sp.gov.br, and the
                    ' services sit directly under ws as .asmx files.
                    pl_url.UrlNfeRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeautorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nferetautorizacao.asmx"
                    ' The Sao Paulo test cancellation is the one test address outside ws: it is on
                    ' nfeweb/services as NfeCancelamento2.asmx. In test, UrlNfeCancelamento and
                    ' UrlNfeEvento therefore differ, while production gives both the
                    ' recepcaoevento.asmx address.
                    pl_url.UrlNfeCancelamento = "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/NfeCancelamento2.asmx"
                    pl_url.UrlNfeInutilizacao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeconsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfestatusservico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://homologacao.nfe.fazenda.sp.gov.br/ws/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://homologacao.nfe.fazenda.sp.gov.br/ws/recepcaoevento.asmx"
                    pl_url.CodigoUF = 35
                Else
                    ' Sao Paulo production addresses are flat .asmx files directly under ws. In
                    ' production, cancellation shares the event-reception address.
                    pl_url.UrlNfeRecepcao = "https://nfe.fazenda.sp.gov.br/ws/nfeautorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.fazenda.sp.gov.br/ws/nferetautorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.fazenda.sp.gov.br/ws/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.fazenda.sp.gov.br/ws/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.fazenda.sp.gov.br/ws/nfeconsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.fazenda.sp.gov.br/ws/nfestatusservico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.fazenda.sp.gov.br/ws/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.fazenda.sp.gov.br/ws/recepcaoevento.asmx"
                    pl_url.CodigoUF = 35
                End If
            ElseIf Sigla = "41" Then
                ' Parana test uses homologacao.nfe.fazenda.pr.gov.br and production uses
                ' nfe.fazenda.pr.gov.br, both with a flat nfe path and identical service names.
                If Ambiente = "2" Then
                    ' Parana uses version-3 service names for authorization, its result,
                    ' disablement, consultation and status. The registry lookup stays at
                    ' CadConsultaCadastro2. Every address keeps the ?wsdl query.
                    pl_url.UrlNfeRecepcao = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeAutorizacao3?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeRetAutorizacao3?wsdl"
                    ' Event reception is NFeRecepcaoEvento with no version digit, and cancellation
                    ' shares that address in both environments.
                    pl_url.UrlNfeCancelamento = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeRecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeInutilizacao3?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeConsulta3?wsdl"
                    pl_url.UrlNfeStatusServico = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeStatusServico3?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/CadConsultaCadastro2?wsdl"
                    pl_url.UrlNfeEvento = "https://homologacao.nfe.fazenda.pr.gov.br/nfe/NFeRecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 41
                Else
                    ' Traced for BuscaURL("41", "1", 1): these version-3 production addresses are
                    ' set and CodigoUF becomes "41".
                    pl_url.UrlNfeRecepcao = "https://nfe.fazenda.pr.gov.br/nfe/NFeAutorizacao3?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.fazenda.pr.gov.br/nfe/NFeRetAutorizacao3?wsdl"
                    pl_url.UrlNfeCancelamento = "https://nfe.fazenda.pr.gov.br/nfe/NFeRecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://nfe.fazenda.pr.gov.br/nfe/NFeInutilizacao3?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.fazenda.pr.gov.br/nfe/NFeConsulta3?wsdl"
                    pl_url.UrlNfeStatusServico = "https://nfe.fazenda.pr.gov.br/nfe/NFeStatusServico3?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.fazenda.pr.gov.br/nfe/CadConsultaCadastro2?wsdl"
                    pl_url.UrlNfeEvento = "https://nfe.fazenda.pr.gov.br/nfe/NFeRecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 41
                End If
            ElseIf Sigla = "42" Then
                ' Code 42 returns the shared svrs.rs.gov.br table with CodigoUF "42".
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 42
                Else
                    ' Production for code 42 repeats the shared nfe.svrs.rs.gov.br set.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 42
                End If
            ElseIf Sigla = "43" Then
                ' Traced for BuscaURL("43", "2", 1): this branch sets seven sefazrs.rs.gov.br test
                ' addresses, leaves the registry lookup as an empty string, and sets CodigoUF to
                ' "43".
                If Ambiente = "2" Then
                    ' Rio Grande do Sul uses its own sefazrs.rs.gov.br hosts, not the shared
                    ' svrs.rs.gov.br hosts used by the states above. An edit to the shared svrs
                    ' addresses does not apply here.
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    ' Test has no registry address for code 43, while production gives the
                    ' cad.sefazrs.rs.gov.br host. A registry lookup for this state therefore has
                    ' an address only in production.
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 43
                Else
                    ' Production for code 43 keeps the test paths on the nfe.sefazrs.rs.gov.br
                    ' host, apart from the registry lookup.
                    pl_url.UrlNfeRecepcao = "https://nfe.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    ' In production, the registry lookup for this state is on the
                    ' cad.sefazrs.rs.gov.br host, separate from the nfe host used for the other
                    ' services.
                    pl_url.UrlNfeConsultaCadastro = "https://cad.sefazrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 43
                End If
            ElseIf Sigla = "50" Then
                ' Traced for BuscaURL("50", "1", 1): Ambiente is not "2", so the production
                ' addresses under nfe.fazenda.ms.gov.br/producao/services2 are chosen and CodigoUF
                ' is "50".
                If Ambiente = "2" Then
                    ' The Mato Grosso do Sul test and production addresses differ in more than a
                    ' prefix. The domain (nfe.ms.gov.br against nfe.fazenda.ms.gov.br) and the
                    ' path segment (homologacao against producao) both change.
                    pl_url.UrlNfeRecepcao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeAutorizacao"
                    pl_url.UrlNfeRetRecepcao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeRetAutorizacao"
                    pl_url.UrlNfeCancelamento = "https://homologacao.nfe.ms.gov.br/homologacao/services2/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "https://homologacao.nfe.ms.gov.br/homologacao/services2/NfeStatusServico2"
                    ' The Mato Grosso do Sul registry lookup is CadConsultaCadastro2 under
                    ' services2 in both environments. Cancellation and event reception share
                    ' RecepcaoEvento.
                    pl_url.UrlNfeConsultaCadastro = "https://homologacao.nfe.ms.gov.br/homologacao/services2/CadConsultaCadastro2"
                    pl_url.UrlNfeEvento = "https://homologacao.nfe.ms.gov.br/homologacao/services2/RecepcaoEvento"
                    pl_url.CodigoUF = 50
                Else
                    pl_url.UrlNfeRecepcao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeAutorizacao"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeRetAutorizacao"
                    pl_url.UrlNfeCancelamento = "https://nfe.fazenda.ms.gov.br/producao/services2/RecepcaoEvento"
                    pl_url.UrlNfeInutilizacao = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeInutilizacao2"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeConsulta2"
                    pl_url.UrlNfeStatusServico = "https://nfe.fazenda.ms.gov.br/producao/services2/NfeStatusServico2"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.fazenda.ms.gov.br/producao/services2/CadConsultaCadastro2"
                    pl_url.UrlNfeEvento = "https://nfe.fazenda.ms.gov.br/producao/services2/RecepcaoEvento"
                    pl_url.CodigoUF = 50
                End If
            ElseIf Sigla = "51" Then
                ' Mato Grosso test uses the homologacao.sefaz.mt.gov.br host under
                ' nfews/v2/services. Traced for BuscaURL("51", "2", 1): the block below is set and
                ' CodigoUF becomes "51".
                If Ambiente = "2" Then
                    ' All Mato Grosso addresses end in ?wsdl and are returned as written. Test and
                    ' production differ only in the host prefix.
                    pl_url.UrlNfeRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeInutilizacao2?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeConsulta2?wsdl"
                    pl_url.UrlNfeStatusServico = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeStatusServico2?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/CadConsultaCadastro2?wsdl"
                    pl_url.UrlNfeEvento = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 51
                Else
                    ' Production for code 51 uses the nfe.sefaz.mt.gov.br host, with the same
                    ' nfews/v2/services paths and ?wsdl suffixes as test for the service
                    ' addresses.
                    pl_url.UrlNfeRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeInutilizacao2?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeConsulta2?wsdl"
                    pl_url.UrlNfeStatusServico = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeStatusServico2?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.fazenda.ms.gov.br/producao/services2/CadConsultaCadastro2"
                    pl_url.UrlNfeEvento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 51
                End If
            ElseIf Sigla = "52" Then
                ' Traced for BuscaURL("52", "2", 1): all eight service fields get
                ' homolog.sefaz.go.gov.br addresses ending in ?wsdl, and CodigoUF becomes "52".
                If Ambiente = "2" Then
                    ' All Goias addresses end in ?wsdl. Test uses the homolog host and production
                    ' the nfe host, with identical paths.
                    pl_url.UrlNfeRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://homolog.sefaz.go.gov.br/nfe/services/v2/RecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeInutilizacao2?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeConsulta2?wsdl"
                    pl_url.UrlNfeStatusServico = "https://homolog.sefaz.go.gov.br/nfe/services/v2/NfeStatusServico2?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://homolog.sefaz.go.gov.br/nfe/services/v2/CadConsultaCadastro2?wsdl"
                    pl_url.UrlNfeEvento = "https://homolog.sefaz.go.gov.br/nfe/services/v2/RecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 52
                Else
                    ' Goias production mirrors the test block on the nfe host. Cancellation and
                    ' event reception share RecepcaoEvento.
                    pl_url.UrlNfeRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeAutorizacao?wsdl"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeRetAutorizacao?wsdl"
                    pl_url.UrlNfeCancelamento = "https://nfe.sefaz.go.gov.br/nfe/services/v2/RecepcaoEvento?wsdl"
                    pl_url.UrlNfeInutilizacao = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeInutilizacao2?wsdl"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeConsulta2?wsdl"
                    pl_url.UrlNfeStatusServico = "https://nfe.sefaz.go.gov.br/nfe/services/v2/NfeStatusServico2?wsdl"
                    pl_url.UrlNfeConsultaCadastro = "https://nfe.sefaz.go.gov.br/nfe/services/v2/CadConsultaCadastro2?wsdl"
                    pl_url.UrlNfeEvento = "https://nfe.sefaz.go.gov.br/nfe/services/v2/RecepcaoEvento?wsdl"
                    pl_url.CodigoUF = 52
                End If
            ElseIf Sigla = "53" Then
                ' Code 53 is the last test in the chain. A Sigla not matched by this point leaves
                ' every service field and CodigoUF as Nothing. For example, BuscaURL("99", "1", 1)
                ' returns only the three national production addresses.
                If Ambiente = "2" Then
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 53
                Else
                    ' Production for code 53 repeats the shared nfe.svrs.rs.gov.br set.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro2.asmx"
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.CodigoUF = 53
                End If
            End If
            '
            ' contigencia: 6 - SVC-AN
            '
        Else
            ' Reached for every ContigenciaURL other than 1. Only 6 and 7 are handled here. Values
            ' such as 0, 2 to 5 or 8 and above fall through both tests, so only the national
            ' fields are filled and every service field, plus CodigoUF, is Nothing.
            If ContigenciaURL = Util.TipoEmissao.SVC_AN Then
                ' Mode 6 ignores Sigla and never sets CodigoUF. Cancellation, disablement and
                ' registry lookups get empty strings in both environments, so those operations
                ' have no address while this mode is selected.
                If Ambiente = "2" Then
                    ' The fields here are assigned in a different order from the state branches.
                    ' Each one is set once, so the order has no effect on the result.
                    pl_url.UrlNfeCancelamento = ""
                    ' Mode 6 addresses are on the svc.fazenda.gov.br hosts, hom in test and www in
                    ' production, with one folder per service. Traced for BuscaURL("35", "2", 6):
                    ' the "35" is never read, so this test table is returned with CodigoUF left as
                    ' Nothing.
                    pl_url.UrlNfeConsultaProtocolo = "https://hom.svc.fazenda.gov.br/NfeConsulta2/NfeConsulta2.asmx"
                    pl_url.UrlNfeInutilizacao = ""
                    ' Authorization, its result, consultation, status and event reception are the
                    ' five operations that keep an address in mode 6.
                    pl_url.UrlNfeRecepcao = "https://hom.svc.fazenda.gov.br/NfeAutorizacao/NfeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://hom.svc.fazenda.gov.br/NfeRetAutorizacao/NfeRetAutorizacao.asmx"
                    pl_url.UrlNfeStatusServico = "https://hom.svc.fazenda.gov.br/NfeStatusServico2/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://hom.svc.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                Else
                    pl_url.UrlNfeCancelamento = ""
                    pl_url.UrlNfeConsultaProtocolo = "https://www.svc.fazenda.gov.br/NfeConsulta2/NfeConsulta2.asmx"
                    pl_url.UrlNfeInutilizacao = ""
                    pl_url.UrlNfeRecepcao = "https://www.svc.fazenda.gov.br/NfeAutorizacao/NfeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://www.svc.fazenda.gov.br/NfeRetAutorizacao/NfeRetAutorizacao.asmx"
                    pl_url.UrlNfeStatusServico = "https://www.svc.fazenda.gov.br/NfeStatusServico2/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://www.svc.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
                End If
                '
                ' contigencia: 7 - SVC
                '
            ElseIf ContigenciaURL = Util.TipoEmissao.SVC_RS Then
                ' Mode 7 returns the same svrs.rs.gov.br service addresses as the per-state
                ' branches, without looking at Sigla. UrlNfeConsultaCadastro is an empty string
                ' here, whereas the per-state branches give cad.svrs.rs.gov.br. CodigoUF is never
                ' set in this mode.
                If Ambiente = "2" Then
                    ' Traced for BuscaURL("43", "2", 7): although 43 has its own sefazrs.rs.gov.br
                    ' table in mode 1, mode 7 returns these svrs.rs.gov.br test addresses, because
                    ' Sigla is not consulted.
                    pl_url.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    ' In mode 7, the registry lookup is an empty string in both environments.
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                Else
                    ' Traced for BuscaURL("", "1", 7): an empty Sigla still returns these
                    ' production svrs.rs.gov.br addresses, with an empty registry address and
                    ' CodigoUF Nothing.
                    pl_url.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao.asmx"
                    pl_url.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao.asmx"
                    pl_url.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                    pl_url.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao2.asmx"
                    pl_url.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta2.asmx"
                    pl_url.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico2.asmx"
                    pl_url.UrlNfeConsultaCadastro = ""
                    pl_url.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento.asmx"
                End If
            End If
        End If
        '
        If Ambiente = "1" Then
            ' Only "1" reaches this block, while the state and contingency tables choose
            ' production for anything but "2". An Ambiente such as "3" or "" therefore gives
            ' production state addresses together with the hom national addresses from the Else.
            pl_url.DownloadNFe = "https://www.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
            pl_url.Distribuicao = "https://www1.nfe.fazenda.gov.br/NFeDistribuicaoDFe/NFeDistribuicaoDFe.asmx"
            ' This is the national RecepcaoEvento address and is separate from the state
            ' UrlNfeEvento. Both are returned, so the caller chooses which one an event goes to.
            pl_url.ManifestoURL = "https://www.nfe.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
        Else
            ' Traced for BuscaURL(Nothing, Nothing, 0): neither contingency test matches, no
            ' service field is set, and these three test addresses are the only values returned
            ' that are not Nothing.
            pl_url.DownloadNFe = "https://hom.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
            pl_url.Distribuicao = "https://hom.nfe.fazenda.gov.br/NFeDistribuicaoDFe/NFeDistribuicaoDFe.asmx"
            pl_url.ManifestoURL = "https://hom.nfe.fazenda.gov.br/RecepcaoEvento/RecepcaoEvento.asmx"
        End If
        ' The structure is returned by value. Changes the caller makes to the result do not affect
        ' later calls, which each build a fresh ListaUrl.
        pl_url = EnderecoConfigurado(pl_url)
        ' What is returned is the result of EnderecoConfigurado applied to the structure built
        ' above, not pl_url as the branches left it. Any address that call replaces reaches the
        ' caller in place of the one chosen here.
        Return pl_url
    End Function
End Module
