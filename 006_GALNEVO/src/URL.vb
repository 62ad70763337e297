''' <summary>
''' Each call to BuscaURL builds and returns a new ListaUrl, so one call's result never changes
''' another's.
''' </summary>
Module URL
    'Estrutura que irá receber as informações das URLs dos determinados estados
#Region "Estruturas"
    ''' <summary>
    ''' One set of addresses for a single state, mode and contingency choice. Which fields get
    ''' filled depends on the branch taken. The NF-e fields are set on every matched path; the
    ''' NFCE fields, NFCEQRCODE and SiteConsulta only for states that list them; DownloadNFe,
    ''' Distribuicao and ManifestoURL on every call.
    ''' </summary>
    Structure ListaUrl
        ''' <summary>
        ''' On every matched path all eight UrlNfe fields are assigned together. A branch that
        ''' has no address for a service sets it to an empty string rather than skipping the
        ''' line.
        ''' </summary>
        Dim UrlNfeRecepcao As String
        ''' <summary>
        ''' In each branch that sets it, this return address sits on the same host as UrlNfeRecepcao
        ''' and differs from it only in the service path. Moving a state to another host therefore
        ''' means changing both lines together, in the homologation and the production branch.
        ''' </summary>
        Dim UrlNfeRetRecepcao As String
        ''' <summary>
        ''' No branch gives cancellation a service of its own. Every address stored here names an
        ''' event-reception service, so a cancellation travels as an event on the same service a
        ''' branch uses for UrlNfeEvento or a close variant of it.
        ''' </summary>
        Dim UrlNfeCancelamento As String
        ''' <summary>
        ''' Voiding a range of numbers has its own service path in each state branch and in SVC-RS
        ''' contingency. SVC-AN is the one mode that stores an empty string here, so a caller in
        ''' SVC-AN has no inutilization endpoint.
        ''' </summary>
        Dim UrlNfeInutilizacao As String
        ''' <summary>
        ''' The service name differs between providers, for instance NfeConsulta4 on the SVRS hosts
        ''' and NFeConsultaProtocolo4 on the PR homologation, MS and national contingency hosts.
        ''' Callers take the full address from this field rather than joining a host and a fixed
        ''' path.
        ''' </summary>
        Dim UrlNfeConsultaProtocolo As String
        ''' <summary>
        ''' Status gets a non-empty address on every matched path, contingency included, as do
        ''' authorization, its return, cancellation, protocol lookup and event. Only inutilization
        ''' and registry lookup can come back as empty strings.
        ''' </summary>
        Dim UrlNfeStatusServico As String
        ''' <summary>
        ''' Registry lookup is the NF-e field most often emptied. AM production, PE homologation, RS
        ''' homologation and both contingency modes store an empty string. For the states routed
        ''' through SVRS the same registry address is assigned in homologation and in production.
        ''' </summary>
        Dim UrlNfeConsultaCadastro As String
        ''' <summary>
        ''' Event reception for the chosen state and mode. ManifestoURL, set after the state chain
        ''' from Ambiente alone, is a separate national event address and does not take this field's
        ''' place.
        ''' </summary>
        Dim UrlNfeEvento As String
        ''' <summary>
        ''' Held as text, though most branches assign an integer literal; VB converts it on
        ''' assignment, so 11 is stored as "11". The contingency branches never set it, so it
        ''' stays Nothing when ContigenciaURL is 6 or 7.
        ''' </summary>
        Dim CodigoUF As String
        ''' <summary>
        ''' Filled on every call from Ambiente alone, whatever Sigla or ContigenciaURL is, so
        ''' these three are never Nothing on return.
        ''' </summary>
        Dim DownloadNFe As String
        ''' <summary>
        ''' National distribution service. In production it sits on a different host name from
        ''' DownloadNFe and ManifestoURL, while in homologation all three share one host.
        ''' </summary>
        Dim Distribuicao As String
        ''' <summary>
        ''' National event-reception address chosen by Ambiente alone. Unlike UrlNfeEvento it stays
        ''' the same whichever state or contingency mode was requested.
        ''' </summary>
        Dim ManifestoURL As String
        ''' <summary>
        ''' Filled only for states whose branch lists them, and never in contingency. A state
        ''' that issues only NF-e here leaves all of them Nothing.
        ''' </summary>
        Dim NFCERecepcao As String
        ''' <summary>
        ''' Return counterpart of NFCERecepcao. Like the other NFC-e fields it stays Nothing for RO,
        ''' AC, MA, PI, CE, RN, PB, PE, SE, MG and DF, for BA homologation, and in both contingency
        ''' modes.
        ''' </summary>
        Dim NFCERetRecepcao As String
        ''' <summary>
        ''' In each branch that sets it, NFC-e cancellation points at an event-reception service,
        ''' matching how the NF-e side handles cancellation.
        ''' </summary>
        Dim NFCECancelamento As String
        ''' <summary>
        ''' Assigned in each branch that assigns NFCERecepcao, so either field tells a caller
        ''' whether the chosen branch supplied NFC-e services at all.
        ''' </summary>
        Dim NFCEInutilizacao As String
        ''' <summary>
        ''' NFC-e protocol lookup. Its path follows the provider's own naming, as the NF-e field
        ''' does, so it is read whole and never assembled.
        ''' </summary>
        Dim NFCEConsultaProtocolo As String
        ''' <summary>
        ''' NFC-e status service. It is set in each branch that sets any NFC-e web service,
        ''' alongside the others.
        ''' </summary>
        Dim NFCEStatusServico As String
        ''' <summary>
        ''' Assigned in fewer branches than the other NFC-e fields. It holds a real address only for
        ''' PR, an empty string for SP production, SC and RS, and stays Nothing in every other case.
        ''' </summary>
        Dim NFCEConsultaCadastro As String
        ''' <summary>
        ''' NFC-e event reception. It is set in each branch that sets the other NFC-e services and
        ''' is Nothing otherwise.
        ''' </summary>
        Dim NFCEEvento As String
        ''' <summary>
        ''' Base address of the page the receipt QR code points to. Some values end in "?" and
        ''' some do not, and some carry no http or https scheme. Whatever adds the query
        ''' parameters cannot assume either form.
        ''' </summary>
        Dim NFCEQRCODE As String
        ''' <summary>
        ''' Consultation address shown for the buyer. Like NFCEQRCODE, it is stored with or
        ''' without a scheme depending on the state, and several states never set it.
        ''' </summary>
        Dim SiteConsulta As String
    End Structure
#End Region

    Private S_Url As ListaUrl

    'esta tabela foi extraida em 21/07/2015 do site
    'http://homologacao.nfe.fazenda.gov.br/portal/webServices.aspx?tipoConteudo=konkqiVpEQA=
    'Funcao que retorna as informacoes das URLs de acordo com o estado do cliente e com seu ambiente

    '   ContigenciaURL : 1 = emissão normal; 6 = SVC-AN; 7 = SVC-RS
    Public Function BuscaURL(ByVal Sigla As String,
                             ByVal Ambiente As String,
                             ByVal ContigenciaURL As Byte) As ListaUrl

        'Definindo variável de retorno
        Dim Lista As New ListaUrl

        ' Sigla is read only on this path. With 6 or 7 the state is ignored, so every state in
        ' contingency gets the same addresses, and the choice between SVC-AN and SVC-RS is
        ' left to the caller. Any other value (0, 2 to 5, or 8 to 255) matches neither test.
        ' That returns a ListaUrl with only the three national services filled.
        If ContigenciaURL = 1 Then
            ' Sigla is the two-digit numeric state code as text and is compared exactly, with
            ' no trimming: "11" matches, but "RO", "011" or "11 " do not. The chain has no
            ' final Else. An unmatched code raises nothing and returns every state field,
            ' CodigoUF included, as Nothing.
            If Sigla = "11" Then 'RO 
                ' Only the text "2" selects homologation. Every other value, including "1", an
                ' empty string or Nothing, falls to the production addresses. The same test is
                ' repeated in every state branch and in both contingency branches.
                If Ambiente = "2" Then 'Homolog
                    'para RO em homologação esta sendo utilizado como ob SVRS   
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' Authorization and its return both point at the SVRS homologation host. The
                    ' production branch below uses the SVRS production host with the same service
                    ' paths, which is how every SVRS-routed state switches between modes.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    ' In this branch cancellation goes to the same event-reception address as
                    ' UrlNfeEvento. When that address changes, update both lines together; the
                    ' other branches pair them the same way.
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' Inutilization has its own SVRS service path, separate from the
                    ' event-reception service shared by cancellation and events.
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    ' Protocol lookup by access key uses the NfeConsulta4 name on the SVRS hosts.
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    ' The registry lookup address is the same string in homologation and in
                    ' production for RO. Only the nfe hosts change with Ambiente.
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' This host is shared by every state routed through SVRS, so the address
                    ' alone does not identify the state; CodigoUF is what carries it. Every
                    ' SVRS branch below follows the same pattern.
                    Lista.CodigoUF = 11
                Else 'Producao

                    'para RO em produção esta sendo utilizado como ob SVRS
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' Example: BuscaURL("11", "1", 1) passes the ContigenciaURL and Sigla tests,
                    ' fails Ambiente = "2" and lands here. The national services at the end then
                    ' take their production addresses, because Ambiente is exactly "1".
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The integer 11 is stored as the text "11", so on this path CodigoUF equals
                    ' the Sigla that selected it.
                    Lista.CodigoUF = 11
                End If

            ElseIf Sigla = "12" Then 'AC  
                ' AC receives exactly the RO address set in each mode. A change to any SVRS
                ' address has to be repeated here, in RO and in every other branch that copies the
                ' same set.
                If Ambiente = "2" Then 'Homolog
                    'para AC em homologação esta sendo utilizado como ob SVRS
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 12 is the only part of this result that differs from the RO
                    ' homologation result.
                    Lista.CodigoUF = 12
                Else 'Producao
                    'para AC em produção esta sendo utilizado como ob SVRS
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' In production too, CodigoUF is the only difference from the RO result.
                    Lista.CodigoUF = 12
                End If

            ElseIf Sigla = "13" Then 'AM 
                ' AM runs NF-e on its own state host in both modes instead of SVRS. It adds NFC-e
                ' web services plus QR and consultation pages, so its result fills far more fields
                ' than the SVRS NF-e-only states.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeRetAutorizacao4"
                    ' On the AM host, cancellation and event share the RecepcaoEvento4 service.
                    Lista.UrlNfeCancelamento = "https://homnfe.sefaz.am.gov.br/services2/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://homnfe.sefaz.am.gov.br/services2/services/NfeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://homnfe.sefaz.am.gov.br/services2/services/NfeConsulta4"
                    Lista.UrlNfeStatusServico = "https://homnfe.sefaz.am.gov.br/services2/services/NfeStatusServico4"
                    ' AM homologation has a registry lookup address here, while the production
                    ' branch stores an empty string. Code that finds this service in homologation
                    ' will not find it after Ambiente is switched to production.
                    Lista.UrlNfeConsultaCadastro = "https://homnfe.sefaz.am.gov.br/services2/services/cadconsultacadastro4"
                    Lista.UrlNfeEvento = "https://homnfe.sefaz.am.gov.br/services2/services/RecepcaoEvento4"
                    ' Within this branch each line writes a different field of the local Lista, so
                    ' the order of these assignments has no effect on the returned value.
                    Lista.CodigoUF = 13
                    ' In AM, NFC-e has its own hosts, separate from the NF-e hosts above. Both
                    ' modes set NFCEQRCODE and SiteConsulta.
                    Lista.NFCERecepcao = "https://homnfce.sefaz.am.gov.br/nfce-services/services/NfeAutorizacao4" 'recepção
                    Lista.NFCERetRecepcao = "https://homnfce.sefaz.am.gov.br/nfce-services/services/NfeAutorizacao4" 'retRecepcao
                    Lista.NFCECancelamento = "https://homnfce.sefaz.am.gov.br/nfce-services/services/RecepcaoEvento4" 'Cancelamento/inutilização
                    ' Inutilization has its own path on the NFC-e host, apart from the
                    ' RecepcaoEvento4 path shared by cancellation and event.
                    Lista.NFCEInutilizacao = "https://homnfce.sefaz.am.gov.br/nfce-services/services/NfeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://homnfce.sefaz.am.gov.br/nfce-services/services/NfeConsulta4" 'Protocolo
                    Lista.NFCEStatusServico = "https://homnfce.sefaz.am.gov.br/nfce-services/services/NfeStatusServico4" 'StatusServico
                    Lista.NFCEEvento = "https://homnfce.sefaz.am.gov.br/nfce-services/services/RecepcaoEvento4" 'Evento
                    ' Stored without a scheme and ending in "?", so parameters are appended
                    ' directly after it.
                    Lista.NFCEQRCODE = "sistemas.sefaz.am.gov.br/nfceweb/consultarNFCe.jsp?"
                    ' AM gets the same value in both branches, so its consultation page does not
                    ' depend on Ambiente.
                    Lista.SiteConsulta = "www.sefaz.am.gov.br/nfce/consulta"

                Else 'Producao
                    ' The production NF-e host drops the homologation prefix but keeps the
                    ' services2/services path used above.
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefaz.am.gov.br/services2/services/NfeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.am.gov.br/services2/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.am.gov.br/services2/services/NfeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.am.gov.br/services2/services/cadconsultacadastro4"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.am.gov.br/services2/services/NfeStatusServico4"
                    ' Empty rather than Nothing, so registry lookup has no address in this
                    ' branch.
                    Lista.UrlNfeConsultaCadastro = ""
                    Lista.UrlNfeEvento = "https://nfe.sefaz.am.gov.br/services2/services/RecepcaoEvento4"
                    Lista.CodigoUF = 13
                    ' NFC-e production services live on a host separate from the NF-e production
                    ' host above, as in homologation.
                    Lista.NFCERecepcao = "https://nfce.sefaz.am.gov.br/nfce-services/services/NfeAutorizacao4" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce.sefaz.am.gov.br/nfce-services/services/NfeRetAutorizacao4" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce.sefaz.am.gov.br/nfce-services/services/RecepcaoEvento4" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce.sefaz.am.gov.br/nfce-services/services/NfeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://nfce.sefaz.am.gov.br/nfce-services/services/NfeConsulta4" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce.sefaz.am.gov.br/nfce-services/services/NfeStatusServico4" 'StatusServico
                    Lista.NFCEEvento = "https://nfce.sefaz.am.gov.br/nfce-services/services/RecepcaoEvento4" 'Evento
                    ' The QR base is identical to the homologation one. For AM only the web
                    ' services change with Ambiente.
                    Lista.NFCEQRCODE = "sistemas.sefaz.am.gov.br/nfceweb/consultarNFCe.jsp?"
                    Lista.SiteConsulta = "www.sefaz.am.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "15" Then 'PA
                If Ambiente = "2" Then 'Homolog
                    ' PA's NF-e addresses are exactly the SVRS homologation set used for RO and
                    ' AC. The NFC-e block and the QR page below are what set PA apart.
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' PA sends NFC-e through the svrs NFC-e hosts, while the QR code page
                    ' stays on the state's own host. SiteConsulta is never set for PA and
                    ' stays Nothing.
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' This QR base already carries an https scheme and ends in "?", so it is a
                    ' complete prefix for the query string, unlike AM's value, which has no
                    ' scheme.
                    Lista.NFCEQRCODE = "https://appnfc.sefa.pa.gov.br/portal-homologacao/view/consultas/nfce/nfceForm.seam?"
                    ' CodigoUF 15 comes last here. Its position within the branch does not matter.
                    Lista.CodigoUF = 15

                Else 'Producao
                    ' Production PA mirrors the RO production NF-e set exactly.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' NFC-e goes to the SVRS NFC-e production host, which differs from the SVRS
                    ' NF-e host used above even though both belong to SVRS.
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The production QR base differs from the homologation one only in one path
                    ' segment, on the same state host.
                    Lista.NFCEQRCODE = "https://appnfc.sefa.pa.gov.br/portal/view/consultas/nfce/nfceForm.seam?"
                    Lista.CodigoUF = 15
                End If

            ElseIf Sigla = "16 'AC USA SEFAZ VIRTUAL DO RIO GRANDE DO SUL" Then 'Sefaz Virtual do Rio Grande do Sul
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = "16"

                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = "16"
                End If

            ElseIf Sigla = "17" Then 'TO 
                ' TO takes NF-e and NFC-e from the svrs hosts; only the QR and consultation
                ' pages are on the state host.
                If Ambiente = "2" Then 'Homolog
                    'para SVRS h
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' TO's NF-e addresses in homologation are the same SVRS set used for RO. The
                    ' state is marked only by CodigoUF and by its own QR and consultation pages.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' Here CodigoUF sits between the NF-e and NFC-e blocks, while in production it
                    ' comes last. Both orders give the same result.
                    Lista.CodigoUF = 17
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' No trailing "?" here, unlike AM and PA, so a separator has to be added
                    ' before parameters.
                    Lista.NFCEQRCODE = "http://homologacao.sefaz.to.gov.br/nfce/qrcode"
                    ' The homologation consultation page is a .jsf page on the state's
                    ' homologation host. Production uses the main host and a path with no
                    ' extension.
                    Lista.SiteConsulta = "http://homologacao.sefaz.to.gov.br/nfce/consulta.jsf"
                Else 'Producao
                    'para SVRS 
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' Production TO NF-e matches the RO production set, with the SVRS NFC-e
                    ' production host for NFC-e below.
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "	https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The production QR and consultation pages move to the state's main host,
                    ' still with an explicit http scheme and no trailing "?".
                    Lista.NFCEQRCODE = "http://www.sefaz.to.gov.br/nfce/qrcode"
                    Lista.SiteConsulta = "http://www.sefaz.to.gov.br/nfce/consulta"
                    Lista.CodigoUF = 17
                End If

            ElseIf Sigla = "21" Then 'MA 
                ' MA takes NF-e only, through the SVRS set, identical to RO's in each mode.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' As for RO and AC, only the NF-e fields and CodigoUF are filled; every
                    ' NFC-e field stays Nothing.
                    Lista.CodigoUF = 21
                Else 'Producao
                    ' Production MA is the RO production set again, with CodigoUF 21.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 21

                End If

            ElseIf Sigla = "22" Then 'PI 
                ' PI follows the MA pattern: SVRS NF-e addresses, CodigoUF 22, and every NFC-e
                ' field, QR page and consultation page left Nothing.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 22
                Else 'Producao
                    ' Production PI is the RO production set with CodigoUF 22.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 22
                End If

            ElseIf Sigla = "23" Then 'CE 
                ' CE runs NF-e on its own state host in both modes and sets no NFC-e, QR or
                ' consultation field in either.
                If Ambiente = "2" Then 'Homolog
                    ' CE addresses keep a ?wsdl query, written as wsdl or WSDL, and that query
                    ' is part of the stored value.
                    Lista.UrlNfeRecepcao = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NFeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "	https://nfeh.sefaz.ce.gov.br/nfe2/services/NFeRetAutorizacao4?wsdl"
                    ' Homologation mixes two path versions on the CE host: nfe2 for authorization,
                    ' return, inutilization and registry lookup, and nfe4 for the rest. Production
                    ' uses nfe4 for every service.
                    Lista.UrlNfeCancelamento = "https://nfeh.sefaz.ce.gov.br/nfe4/services/NFeRecepcaoEvento4?WSDL"
                    Lista.UrlNfeInutilizacao = "https://nfeh.sefaz.ce.gov.br/nfe2/services/NFeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://nfeh.sefaz.ce.gov.br/nfe4/services/NFeConsultaProtocolo4?WSDL"
                    Lista.UrlNfeStatusServico = "https://nfeh.sefaz.ce.gov.br/nfe4/services/NFeStatusServico4?WSDL"
                    Lista.UrlNfeConsultaCadastro = "https://nfeh.sefaz.ce.gov.br/nfe2/services/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://nfeh.sefaz.ce.gov.br/nfe4/services/NFeRecepcaoEvento4?WSDL"
                    Lista.CodigoUF = 23
                Else 'Producao
                    ' In production every CE address ends in a lower-case ?wsdl query on the same
                    ' nfe4 path.
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeRecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeConsultaProtocolo4?wsdl"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.sefaz.ce.gov.br/nfe4/services/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://nfe.sefaz.ce.gov.br/nfe4/services/NFeRecepcaoEvento4?wsdl"
                    ' CodigoUF 23 ends the CE branch. The result carries only NF-e addresses, this
                    ' code and the national services.
                    Lista.CodigoUF = 23
                End If

            ElseIf Sigla = "24" Then 'RN 
                ' RN uses the SVRS NF-e set in both modes, identical to RO's, and sets no NFC-e
                ' field.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 24 is the only value that tells this result apart from the other
                    ' SVRS NF-e-only states in homologation.
                    Lista.CodigoUF = 24
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 24
                End If

            ElseIf Sigla = "25" Then 'PB  
                ' PB follows the same SVRS NF-e-only pattern as RN, in both modes.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 25 is the only state marker in this result.
                    Lista.CodigoUF = 25
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' Likewise in production, only CodigoUF 25 distinguishes PB from RO.
                    Lista.CodigoUF = 25
                End If

            ElseIf Sigla = "26" Then 'PE 
                ' PE runs NF-e on its own state host in both modes and has no NFC-e addresses.
                If Ambiente = "2" Then 'Homolog
                    ' For PE only authorization and its return carry a ?wsdl query, in both modes.
                    ' The other PE services have none.
                    Lista.UrlNfeRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeConsulta4"
                    Lista.UrlNfeStatusServico = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico4"
                    ' PE homologation has no registry lookup address; the production branch
                    ' below has one.
                    Lista.UrlNfeConsultaCadastro = ""
                    Lista.UrlNfeEvento = "https://nfehomolog.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento4"
                    Lista.CodigoUF = 26
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeConsulta4"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.pe.gov.br/nfe-service/services/NfeStatusServico4"
                    ' Production PE has a registry lookup address, the reverse of AM, where
                    ' homologation has one and production stores an empty string.
                    Lista.UrlNfeConsultaCadastro = "https://nfe.sefaz.pe.gov.br/nfe-service/services/CadConsultaCadastro4"
                    Lista.UrlNfeEvento = "https://nfe.sefaz.pe.gov.br/nfe-service/services/RecepcaoEvento4"
                    Lista.CodigoUF = 26
                End If

            ElseIf Sigla = "27" Then 'AL 
                ' AL uses SVRS for NF-e and the SVRS NFC-e host for NFC-e, and keeps only the QR
                ' and consultation pages on the state site.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 27
                    ' NFC-e services sit on the SVRS NFC-e homologation host, with one service
                    ' path per field as on the NF-e side.
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Evento
                    ' The QR base is the same in both AL branches. It carries an http scheme and
                    ' has no trailing "?", so a separator is needed before parameters.
                    Lista.NFCEQRCODE = "http://nfce.sefaz.al.gov.br/QRCode/consultarNFCe.jsp"
                    Lista.SiteConsulta = "http://www.sefaz.al.gov.br/nfce/consulta"
                    Lista.CodigoUF = 27
                Else 'Producao
                    ' Production AL NF-e is the RO production set, followed by the SVRS NFC-e
                    ' production host for NFC-e.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 27
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "	https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEQRCODE = "http://nfce.sefaz.al.gov.br/QRCode/consultarNFCe.jsp"
                    Lista.SiteConsulta = "http://www.sefaz.al.gov.br/nfce/consulta "
                End If

            ElseIf Sigla = "28" Then 'SE  
                ' SE takes NF-e only. In homologation it uses the SVRS set, identical to RO's.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 28 is the only state marker in SE's homologation result.
                    Lista.CodigoUF = 28
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.sefazvirtual.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 28
                End If

            ElseIf Sigla = "29" Then 'BA 
                ' BA has its own NF-e host in both modes, with one folder per service for most of
                ' them.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/NfeAutorizacao/NfeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://hnfe.sefaz.ba.gov.br/webservices/NfeRetAutorizacao/NfeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://hnfe.sefaz.ba.gov.br/webservices/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    ' Inutilization and registry lookup share the nfenw folder on the BA host,
                    ' while the other services each have a folder of their own.
                    Lista.UrlNfeInutilizacao = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://hnfe.sefaz.ba.gov.br/webservices/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://hnfe.sefaz.ba.gov.br/webservices/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://hnfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro4.asmx"
                    Lista.UrlNfeEvento = "https://hnfe.sefaz.ba.gov.br/webservices/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    Lista.CodigoUF = 29
                Else 'Producao
                    ' Production BA keeps the same folder layout and changes only the host.
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/NfeAutorizacao/NfeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefaz.ba.gov.br/webservices/NfeRetAutorizacao/NfeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.ba.gov.br/webservices/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.ba.gov.br/webservices/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.ba.gov.br/webservices/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.sefaz.ba.gov.br/webservices/nfenw/CadConsultaCadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.sefaz.ba.gov.br/webservices/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    ' BA takes NF-e from its own host but NFC-e from the svrs hosts. The
                    ' homologation branch above sets no NFC-e fields, so they are Nothing
                    ' there.
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "	https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The BA QR base is an .aspx page with an http scheme and no trailing "?".
                    Lista.NFCEQRCODE = "http://nfe.sefaz.ba.gov.br/servicos/nfce/qrcode.aspx"
                    ' Stored without a scheme, like AM's consultation value.
                    Lista.SiteConsulta = "www.sefaz.ba.gov.br/nfce/consulta"
                    ' CodigoUF 29 comes after the NFC-e block here and after the NF-e block in
                    ' homologation. The order has no effect.
                    Lista.CodigoUF = 29
                End If

            ElseIf Sigla = "31" Then 'MG 
                ' MG runs NF-e on its own host in both modes and has no NFC-e addresses.
                If Ambiente = "2" Then 'Homolog
                    ' The MG homologation and production branches differ only in the host prefix.
                    ' Every service path is the same in both.
                    Lista.UrlNfeRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NFeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NFeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://hnfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NFeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NFeConsulta4"
                    Lista.UrlNfeStatusServico = "https://hnfe.fazenda.mg.gov.br/nfe2/services/NFeStatusServico4"
                    Lista.UrlNfeConsultaCadastro = "https://hnfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro4"
                    Lista.UrlNfeEvento = "https://hnfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento4"
                    ' CodigoUF 31. No NFC-e, QR or consultation field is set for MG.
                    Lista.CodigoUF = 31
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NFeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NFeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://nfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfe.fazenda.mg.gov.br/nfe2/services/NFeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.fazenda.mg.gov.br/nfe2/services/NFeConsulta4"
                    Lista.UrlNfeStatusServico = "https://nfe.fazenda.mg.gov.br/nfe2/services/NFeStatusServico4"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.fazenda.mg.gov.br/nfe2/services/cadconsultacadastro4"
                    Lista.UrlNfeEvento = "https://nfe.fazenda.mg.gov.br/nfe2/services/RecepcaoEvento4"
                    Lista.CodigoUF = 31
                End If

            ElseIf Sigla = "32" Then 'ES 
                ' ES sends both NF-e and NFC-e through SVRS in both modes.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Evento
                    ' ES and RJ receive identical QR and consultation strings in both modes, along
                    ' with identical SVRS service addresses. CodigoUF is therefore the only field
                    ' that differs between their results.
                    Lista.NFCEQRCODE = "http://www4.fazenda.rj.gov.br/consultaNFCe/QRCode?"
                    Lista.SiteConsulta = "www.fazenda.rj.gov.br/nfce/consulta"
                    Lista.CodigoUF = 32

                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' Here CodigoUF comes before the NFC-e block, while in homologation it follows
                    ' it. The result is the same either way.
                    Lista.CodigoUF = 32
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "	https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEQRCODE = "http://www4.fazenda.rj.gov.br/consultaNFCe/QRCode?"
                    Lista.SiteConsulta = "www.fazenda.rj.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "33" Then 'RJ 
                ' RJ routes NF-e and NFC-e through SVRS in both modes, matching ES field for field
                ' apart from CodigoUF.
                If Ambiente = "2" Then 'Homolog
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Evento
                    ' The QR base has an http scheme and a trailing "?", so parameters are
                    ' appended to it directly.
                    Lista.NFCEQRCODE = "http://www4.fazenda.rj.gov.br/consultaNFCe/QRCode?"
                    Lista.SiteConsulta = "www.fazenda.rj.gov.br/nfce/consulta"
                    Lista.CodigoUF = 33
                Else 'Producao
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 33 is the only marker separating this production result from the ES
                    ' one.
                    Lista.CodigoUF = 33
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx" 'recepção
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx" 'retRecepcao
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx" 'Cancelamento/inutilização
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx" 'Protocolo
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEEvento = "	https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEQRCODE = "http://www4.fazenda.rj.gov.br/consultaNFCe/QRCode?"
                    Lista.SiteConsulta = "www.fazenda.rj.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "35" Then 'SP 
                If Ambiente = "2" Then 'Homolog
                    ' SP runs its own hosts for both NF-e and NFC-e. The event path differs
                    ' between them: nferecepcaoevento4 for NF-e, recepcaoevento4 for NFC-e.
                    Lista.UrlNfeRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeautorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nferetautorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nferecepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfeconsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nfestatusservico4.asmx"
                    ' SP has its own registry lookup service on the NF-e host in both modes,
                    ' unlike the SVRS-routed states.
                    Lista.UrlNfeConsultaCadastro = "https://homologacao.nfe.fazenda.sp.gov.br/ws/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://homologacao.nfe.fazenda.sp.gov.br/ws/nferecepcaoevento4.asmx"
                    Lista.NFCERecepcao = "https://homologacao.nfce.fazenda.sp.gov.br/ws/nfeautorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://homologacao.nfce.fazenda.sp.gov.br/ws/nferetautorizacao4.asmx"
                    Lista.NFCECancelamento = "https://homologacao.nfce.fazenda.sp.gov.br/ws/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://homologacao.nfce.fazenda.sp.gov.br/ws/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://homologacao.nfce.fazenda.sp.gov.br/ws/nfeconsulta4.asmx"
                    Lista.NFCEStatusServico = "https://homologacao.nfce.fazenda.sp.gov.br/ws/nfestatusservico4.asmx"
                    Lista.NFCEEvento = "https://homologacao.nfce.fazenda.sp.gov.br/ws/recepcaoevento4.asmx"
                    ' The QR base has https, a www host and a trailing "?".
                    Lista.NFCEQRCODE = "https://www.homologacao.nfce.fazenda.sp.gov.br/NFCeConsultaPublica/Paginas/ConsultaQRCode.aspx?"
                    ' The tripled quotes put a double-quote character at each end of the
                    ' stored value, so it holds the address wrapped in quotes. No other
                    ' SiteConsulta is stored that way.
                    Lista.SiteConsulta = """https://www.homologacao.nfce.fazenda.sp.gov.br/consulta"""
                    Lista.CodigoUF = 35
                Else 'Producao
                    ' Production SP drops the homologacao prefix from each host. The lower-case
                    ' service file names stay the same.
                    Lista.UrlNfeRecepcao = "https://nfe.fazenda.sp.gov.br/ws/nfeautorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.fazenda.sp.gov.br/ws/nferetautorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.fazenda.sp.gov.br/ws/nferecepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.fazenda.sp.gov.br/ws/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.fazenda.sp.gov.br/ws/nfeconsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.fazenda.sp.gov.br/ws/nfestatusservico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.fazenda.sp.gov.br/ws/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.fazenda.sp.gov.br/ws/nferecepcaoevento4.asmx"
                    ' On the production NFC-e host, cancellation and event again share
                    ' recepcaoevento4.
                    Lista.NFCERecepcao = "https://nfce.fazenda.sp.gov.br/ws/nfeautorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce.fazenda.sp.gov.br/ws/nferetautorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce.fazenda.sp.gov.br/ws/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce.fazenda.sp.gov.br/ws/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.fazenda.sp.gov.br/ws/nfeconsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce.fazenda.sp.gov.br/ws/nfestatusservico4.asmx"
                    ' Set to empty only in SP production; in homologation this field is left
                    ' Nothing.
                    Lista.NFCEConsultaCadastro = ""
                    Lista.NFCEEvento = "https://nfce.fazenda.sp.gov.br/ws/recepcaoevento4.asmx "
                    ' The production QR base mirrors the homologation one with the homologacao
                    ' segment removed from the host.
                    Lista.NFCEQRCODE = "https://www.nfce.fazenda.sp.gov.br/NFCeConsultaPublica/Paginas/ConsultaQRCode.aspx?"
                    Lista.SiteConsulta = """https://www.nfce.fazenda.sp.gov.br/consulta"""
                    Lista.CodigoUF = 35
                End If

            ElseIf Sigla = "41" Then 'PR 
                ' PR runs NF-e and NFC-e on separate state hosts in both modes.
                If Ambiente = "2" Then 'Homolog
                    ' In homologation each PR NF-e service is named with the NFe prefix and
                    ' version 4, and ends with ?wsdl.
                    Lista.UrlNfeRecepcao = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeRecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeConsultaProtocolo4?wsdl"
                    Lista.UrlNfeStatusServico = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://homologacao.nfe.sefa.pr.gov.br/nfe/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://homologacao.nfe.sefa.pr.gov.br/nfe/NFeRecepcaoEvento4?wsdl"
                    Lista.CodigoUF = 41
                    ' PR homologation NF-e addresses carry ?wsdl, while the production ones do
                    ' not. NFC-e addresses carry none in either mode.
                    Lista.NFCERecepcao = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeRecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeConsultaProtocolo4"
                    Lista.NFCEStatusServico = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeStatusServico4"
                    ' PR is the only state given a real NFC-e registry lookup address, in both
                    ' modes.
                    Lista.NFCEConsultaCadastro = "https://homologacao.nfce.sefa.pr.gov.br/nfce/CadConsultaCadastro4"
                    Lista.NFCEEvento = "https://homologacao.nfce.sefa.pr.gov.br/nfce/NFeRecepcaoEvento4"
                    ' The QR base has an http scheme and a trailing "?", and it is the same in
                    ' both PR branches.
                    Lista.NFCEQRCODE = "http://www.fazenda.pr.gov.br/nfce/qrcode?"
                    ' Only the site root, with no consultation path.
                    Lista.SiteConsulta = "http://www.fazenda.pr.gov.br"
                Else 'Producao
                    ' In production the PR NF-e addresses carry no query string.
                    Lista.UrlNfeRecepcao = "https://nfe.sefa.pr.gov.br/nfe/NFeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefa.pr.gov.br/nfe/NFeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://nfe.sefa.pr.gov.br/nfe/NFeRecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefa.pr.gov.br/nfe/NFeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefa.pr.gov.br/nfe/NFeConsulta4"
                    Lista.UrlNfeStatusServico = "https://nfe.sefa.pr.gov.br/nfe/NFeStatusServico4"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.sefa.pr.gov.br/nfe/CadConsultaCadastro4"
                    Lista.UrlNfeEvento = "https://nfe.sefa.pr.gov.br/nfe/NFeRecepcaoEvento4"
                    Lista.CodigoUF = 41
                    Lista.NFCERecepcao = "https://nfce.sefa.pr.gov.br/nfce/NFeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://nfce.sefa.pr.gov.br/nfce/NFeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://nfce.sefa.pr.gov.br/nfce/NFeRecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://nfce.sefa.pr.gov.br/nfce/NFeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://nfce.sefa.pr.gov.br/nfce/NFeConsultaProtocolo4"
                    Lista.NFCEStatusServico = "https://nfce.sefa.pr.gov.br/nfce/NFeStatusServico4"
                    ' The production NFC-e registry lookup address is on the PR NFC-e production
                    ' host.
                    Lista.NFCEConsultaCadastro = "https://nfce.sefa.pr.gov.br/nfce/CadConsultaCadastro4"
                    Lista.NFCEEvento = "https://nfce.sefa.pr.gov.br/nfce/NFeRecepcaoEvento4"
                    Lista.NFCEQRCODE = "http://www.fazenda.pr.gov.br/nfce/qrcode?"
                    Lista.SiteConsulta = "http://www.fazenda.pr.gov.br"
                End If

                'Sefaz Santa Catarina - Está marcado como usando o provedor do SVRS,
                'Porém, ele está usando os provedores novos e sem a necessidade de contigência
            ElseIf Sigla = "42" Then
                If Ambiente = "2" Then 'Homolog
                    ' SC routes both NF-e and NFC-e through svrs. Only the QR and consultation
                    ' pages are on the state host, and both fields hold the same address.
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' SC homologation NF-e addresses are the SVRS set used for RO.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 42 is the state marker. Every web service in this result is on
                    ' SVRS.
                    Lista.CodigoUF = 42
                    Lista.NFCERecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    ' NFC-e registry lookup is explicitly empty for SC in both modes.
                    Lista.NFCEConsultaCadastro = ""
                    Lista.NFCEEvento = "https://nfce-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The QR value has an https scheme and no trailing "?". In homologation it
                    ' points to the state's homologation host, and in production to its main host.
                    Lista.NFCEQRCODE = "https://hom.sat.sef.sc.gov.br/nfce/consulta"
                    Lista.SiteConsulta = "https://hom.sat.sef.sc.gov.br/nfce/consulta"
                Else 'Producao
                    ' Production SC uses the SVRS production hosts for NF-e and NFC-e.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 42
                    Lista.NFCERecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEConsultaCadastro = ""
                    Lista.NFCEEvento = "https://nfce.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' As in homologation, the QR and consultation fields hold the same string.
                    Lista.NFCEQRCODE = "https://sat.sef.sc.gov.br/nfce/consulta"
                    Lista.SiteConsulta = "https://sat.sef.sc.gov.br/nfce/consulta"
                End If

                'Sefaz Rio Grande do Sul usa o site: https://dfe-portal.svrs.rs.gov.br/Mdfe/Servicos 
            ElseIf Sigla = "43" Then ' "RS
                If Ambiente = "2" Then 'Homolog
                    ' RS uses its own sefazrs hosts, not the svrs hosts used by the states
                    ' routed through SVRS. Registry lookup is empty in homologation and set in
                    ' production.
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' RS homologation uses the same folder and file names as the SVRS hosts, but
                    ' on RS's own host.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = ""
                    Lista.UrlNfeEvento = "https://nfe-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 43 sits between the NF-e and NFC-e blocks in both RS branches.
                    Lista.CodigoUF = 43
                    Lista.NFCERecepcao = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEConsultaCadastro = ""
                    Lista.NFCEEvento = "https://nfce-homologacao.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' No "?" at the end, and both modes use the same QR page.
                    Lista.NFCEQRCODE = "https://www.sefaz.rs.gov.br/NFCE/NFCE-COM.aspx"
                    Lista.SiteConsulta = "www.sefaz.rs.gov.br/nfce/consulta"
                Else 'Producao
                    ' Production RS adds a separate cad host for registry lookup, which
                    ' homologation leaves empty.
                    Lista.UrlNfeRecepcao = "https://nfe.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.sefazrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 43, as in homologation.
                    Lista.CodigoUF = 43
                    Lista.NFCERecepcao = "https://nfce.sefazrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.NFCERetRecepcao = "https://nfce.sefazrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.NFCECancelamento = "https://nfce.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.NFCEInutilizacao = "https://nfce.sefazrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.NFCEConsultaProtocolo = "https://nfce.sefazrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.NFCEStatusServico = "https://nfce.sefazrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.NFCEConsultaCadastro = ""
                    Lista.NFCEEvento = "https://nfce.sefazrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' The same QR page as homologation, so for RS the QR base does not follow
                    ' Ambiente.
                    Lista.NFCEQRCODE = "https://www.sefaz.rs.gov.br/NFCE/NFCE-COM.aspx"
                    Lista.SiteConsulta = "www.sefaz.rs.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "50" Then 'MS  
                If Ambiente = "2" Then 'Homolog
                    ' MS keeps NF-e and NFC-e on separate hosts in both modes.
                    ' NFCEConsultaCadastro is not assigned and stays Nothing.
                    Lista.UrlNfeRecepcao = "https://homologacao.nfe.ms.gov.br/ws/NFeAutorizacao4"
                    ' The MS NF-e services use NFe-prefixed names with no query string on the MS
                    ' homologation host.
                    Lista.UrlNfeRetRecepcao = "https://homologacao.nfe.ms.gov.br/ws/NFeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://homologacao.nfe.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://homologacao.nfe.ms.gov.br/ws/NFeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://homologacao.nfe.ms.gov.br/ws/NFeConsultaProtocolo4"
                    Lista.UrlNfeStatusServico = "https://hom.nfe.sefaz.ms.gov.br/ws/NFeStatusServico4"
                    Lista.UrlNfeConsultaCadastro = "https://homologacao.nfe.ms.gov.br/ws/CadConsultaCadastro4"
                    Lista.UrlNfeEvento = "https://homologacao.nfe.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.CodigoUF = 50
                    ' NFC-e runs on its own MS homologation host, with the same service names as
                    ' NF-e.
                    Lista.NFCERecepcao = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeConsultaProtocolo4"
                    Lista.NFCEStatusServico = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeStatusServico4"
                    Lista.NFCEEvento = "https://hom.nfce.sefaz.ms.gov.br/ws/NFeRecepcaoEvento4"
                    ' The QR base has an http scheme and a trailing "?". It is identical in both
                    ' MS branches, as is SiteConsulta.
                    Lista.NFCEQRCODE = "http://www.dfe.ms.gov.br/nfce/qrcode?"
                    Lista.SiteConsulta = "www.dfe.ms.gov.br/nfce/consulta"
                Else 'Producao
                    ' In production both NF-e and NFC-e move to production hosts. The service
                    ' names are unchanged.
                    Lista.UrlNfeRecepcao = "https://nfe.fazenda.ms.gov.br/ws/NFeAutorizacao4"
                    Lista.UrlNfeRetRecepcao = "https://nfe.fazenda.ms.gov.br/ws/NFeRetAutorizacao4"
                    Lista.UrlNfeCancelamento = "https://nfe.fazenda.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.UrlNfeInutilizacao = "https://nfe.fazenda.ms.gov.br/ws/NFeInutilizacao4"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.fazenda.ms.gov.br/ws/NFeConsultaProtocolo4"
                    Lista.UrlNfeStatusServico = "https://nfe.fazenda.ms.gov.br/ws/NFeStatusServico4"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.fazenda.ms.gov.br/ws/CadConsultaCadastro4"
                    Lista.UrlNfeEvento = "https://nfe.fazenda.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.CodigoUF = 50
                    Lista.NFCERecepcao = "https://nfce.sefaz.ms.gov.br/ws/NFeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://nfce.sefaz.ms.gov.br/ws/NFeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://nfce.sefaz.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://nfce.sefaz.ms.gov.br/ws/NFeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://nfce.sefaz.ms.gov.br/ws/NFeConsultaProtocolo4"
                    Lista.NFCEStatusServico = "https://nfce.sefaz.ms.gov.br/ws/NFeStatusServico4"
                    Lista.NFCEEvento = "https://nfce.sefaz.ms.gov.br/ws/NFeRecepcaoEvento4"
                    Lista.NFCEQRCODE = "http://www.dfe.ms.gov.br/nfce/qrcode?"
                    Lista.SiteConsulta = "www.dfe.ms.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "51" Then 'MT 
                If Ambiente = "2" Then 'Homolog
                    ' MT NF-e addresses keep a ?wsdl query; the NFC-e addresses do not.
                    Lista.UrlNfeRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeAutorizacao4?wsdl"
                    ' The return service sits beside authorization on the same nfews/v2 path.
                    Lista.UrlNfeRetRecepcao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeConsulta4?wsdl"
                    Lista.UrlNfeStatusServico = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/NfeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://homologacao.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento4?wsdl"
                    ' CodigoUF 51 sits between the NF-e and NFC-e blocks in both MT branches.
                    Lista.CodigoUF = 51
                    ' MT NFC-e uses a separate nfcews path on the same homologation host as NF-e.
                    Lista.NFCERecepcao = "https://homologacao.sefaz.mt.gov.br/nfcews/services/NfeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://homologacao.sefaz.mt.gov.br/nfcews/services/NfeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://homologacao.sefaz.mt.gov.br/nfcews/services/RecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://homologacao.sefaz.mt.gov.br/nfcews/services/NfeRetAutorizacao4"
                    Lista.NFCEConsultaProtocolo = "https://homologacao.sefaz.mt.gov.br/nfcews/services/NfeConsulta4"
                    Lista.NFCEStatusServico = "https://homologacao.sefaz.mt.gov.br/nfcews/services/NfeStatusServico4"
                    Lista.NFCEEvento = "https://homologacao.sefaz.mt.gov.br/nfcews/services/RecepcaoEvento4"
                    ' In homologation the QR base is on the state's homologation host while
                    ' SiteConsulta is on the main site. In production both fields hold the same
                    ' address.
                    Lista.NFCEQRCODE = "http://homologacao.sefaz.mt.gov.br/nfce/consultanfce"
                    Lista.SiteConsulta = "http://www.sefaz.mt.gov.br/nfce/consultanfce"
                Else 'Producao
                    ' Production MT NF-e moves to the state's nfe host, keeping the nfews/v2 path
                    ' and the ?wsdl query.
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeConsulta4?wsdl"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/NfeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.fazenda.ms.gov.br/producao/services2/CadConsultaCadastro4"
                    Lista.UrlNfeEvento = "https://nfe.sefaz.mt.gov.br/nfews/v2/services/RecepcaoEvento4?wsdl"
                    Lista.CodigoUF = 51
                    ' Production NFC-e uses its own nfce host with the nfcews/services path.
                    Lista.NFCERecepcao = "https://nfce.sefaz.mt.gov.br/nfcews/services/NfeAutorizacao4"
                    Lista.NFCERetRecepcao = "https://nfce.sefaz.mt.gov.br/nfcews/services/NfeRetAutorizacao4"
                    Lista.NFCECancelamento = "https://nfce.sefaz.mt.gov.br/nfcews/services/RecepcaoEvento4"
                    Lista.NFCEInutilizacao = "https://nfce.sefaz.mt.gov.br/nfcews/services/NfeInutilizacao4"
                    Lista.NFCEConsultaProtocolo = "https://nfce.sefaz.mt.gov.br/nfcews/services/NfeConsulta4"
                    Lista.NFCEStatusServico = "https://nfce.sefaz.mt.gov.br/nfcews/services/NfeStatusServico4"
                    Lista.NFCEEvento = "https://nfce.sefaz.mt.gov.br/nfcews/services/RecepcaoEvento4"
                    Lista.NFCEQRCODE = "http://www.sefaz.mt.gov.br/nfce/consultanfce"
                    Lista.SiteConsulta = "http://www.sefaz.mt.gov.br/nfce/consultanfce"
                End If

            ElseIf Sigla = "52" Then ' "GO 
                If Ambiente = "2" Then 'Homolog
                    ' GO serves NFC-e from the same host and paths as NF-e, so most NFCE
                    ' fields equal their NF-e counterparts.
                    Lista.UrlNfeRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeAutorizacao4?wsdl"
                    ' Every GO address, NF-e and NFC-e alike, ends in ?wsdl in both modes.
                    Lista.UrlNfeRetRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://homolog.sefaz.go.gov.br/nfe/services/NFeConsultaProtocolo4?wsdl"
                    Lista.UrlNfeStatusServico = "https://homolog.sefaz.go.gov.br/nfe/services/NFeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://homolog.sefaz.go.gov.br/nfe/services/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    ' CodigoUF 52 separates the NF-e block from the NFC-e block in both GO
                    ' branches.
                    Lista.CodigoUF = 52
                    Lista.NFCERecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeAutorizacao4?wsdl"
                    Lista.NFCERetRecepcao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRetAutorizacao4?wsdl"
                    Lista.NFCECancelamento = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.NFCEInutilizacao = "https://homolog.sefaz.go.gov.br/nfe/services/NFeInutilizacao4?wsdl"
                    Lista.NFCEConsultaProtocolo = "https://homolog.sefaz.go.gov.br/nfe/services/CadConsultaCadastro4?wsdl"
                    Lista.NFCEStatusServico = "https://homolog.sefaz.go.gov.br/nfe/services/NFeStatusServico4?wsdl"
                    Lista.NFCEEvento = "https://homolog.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    ' The GO QR base is an http page with no trailing "?". Homologation and
                    ' production differ only in the host.
                    Lista.NFCEQRCODE = "http://homolog.sefaz.go.gov.br/nfeweb/sites/nfce/danfeNFCe"
                    ' SiteConsulta is the same scheme-less value in both GO branches.
                    Lista.SiteConsulta = "www.sefaz.go.gov.br/nfce/consulta"
                Else 'Producao
                    ' Production GO keeps the homologation paths on the production host.
                    Lista.UrlNfeRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/NFeAutorizacao4?wsdl"
                    Lista.UrlNfeRetRecepcao = "	https://nfe.sefaz.go.gov.br/nfe/services/NFeRetAutorizacao4?wsdl"
                    Lista.UrlNfeCancelamento = "https://nfe.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.UrlNfeInutilizacao = "https://nfe.sefaz.go.gov.br/nfe/services/NFeInutilizacao4?wsdl"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.sefaz.go.gov.br/nfe/services/NFeConsultaProtocolo4?wsdl"
                    Lista.UrlNfeStatusServico = "https://nfe.sefaz.go.gov.br/nfe/services/NFeStatusServico4?wsdl"
                    Lista.UrlNfeConsultaCadastro = "https://nfe.sefaz.go.gov.br/nfe/services/CadConsultaCadastro4?wsdl"
                    Lista.UrlNfeEvento = "https://nfe.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.CodigoUF = 52
                    Lista.NFCERecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/NFeAutorizacao4?wsdl"
                    Lista.NFCERetRecepcao = "https://nfe.sefaz.go.gov.br/nfe/services/NFeRetAutorizacao4?wsdl"
                    Lista.NFCECancelamento = "https://nfe.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.NFCEInutilizacao = "https://nfe.sefaz.go.gov.br/nfe/services/NFeInutilizacao4?wsdl"
                    Lista.NFCEConsultaProtocolo = "https://nfe.sefaz.go.gov.br/nfe/services/CadConsultaCadastro4?wsdl"
                    Lista.NFCEStatusServico = "https://nfe.sefaz.go.gov.br/nfe/services/NFeStatusServico4?wsdl"
                    Lista.NFCEEvento = "https://nfe.sefaz.go.gov.br/nfe/services/NFeRecepcaoEvento4?wsdl"
                    Lista.NFCEQRCODE = "http://nfe.sefaz.go.gov.br/nfeweb/sites/nfce/danfeNFCe"
                    Lista.SiteConsulta = "www.sefaz.go.gov.br/nfce/consulta"
                End If

            ElseIf Sigla = "53" Then 'DF
                If Ambiente = "2" Then 'Homolog
                    ' DF gets NF-e through svrs only. No NFC-e field, QR page or consultation
                    ' page is set, so they stay Nothing.
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' Homologation DF uses the SVRS set, identical to RO's.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' CodigoUF 53 distinguishes DF from the other SVRS NF-e-only states.
                    Lista.CodigoUF = 53
                Else 'Producao
                    ' Production DF mirrors RO production, with CodigoUF 53.
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = "https://cad.svrs.rs.gov.br/ws/cadconsultacadastro/cadconsultacadastro4.asmx"
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.CodigoUF = 53
                End If
            End If
        Else
            ' EM CONTINGENCIA
            'SVC-AN (SEFAZ Virtual de Contingência Nacional) – utilizado nos casos em que o Emissor não conseguir realizar a emissão da NF-e por indisponibilidade de serviços de uma UF e também pela SEFAZ Virtual de Contingência daquela UF.
            'SVC-RS (SEFAZ Virtual de Contingência Rio Grande do Sul) – utilizado nos casos em que o Emissor não conseguir realizar a emissão da NF-e por indisponibilidade de serviços das seguintes UF: AC, AL, AP, CE, DF, MS, PA, PB, PI, RJ, RN, RO, RR, SC, SE e TO.

            'se Mod = 6 - ou seja SVC-AN -- SEFAZ Virtual de Contingência
            'Se Mod = 7 - ou seja Contingência SVC-RS -- SVRS

            If ContigenciaURL = 6 Then 'SVC-AN SEFAZ Virtual de Contingência Nacional  
                ' SVC-AN gives NF-e addresses only. CodigoUF, every NFCE field, NFCEQRCODE and
                ' SiteConsulta stay Nothing. Inutilization and registry lookup are set to
                ' empty strings, so a caller in this mode has no endpoint for either.
                If Ambiente = "2" Then 'Homolog
                    ' The contingency branches assign fields in a different order from the state
                    ' branches, starting with cancellation. Each line still writes its own field,
                    ' so the order has no effect.
                    Lista.UrlNfeCancelamento = "https://hom.svc.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    ' Protocol lookup uses the NFeConsultaProtocolo4 path on the national
                    ' contingency host.
                    Lista.UrlNfeConsultaProtocolo = "https://hom.svc.fazenda.gov.br/NFeConsultaProtocolo4/NFeConsultaProtocolo4.asmx"
                    Lista.UrlNfeInutilizacao = ""
                    ' Authorization and its return sit on the national contingency homologation
                    ' host, one folder per service.
                    Lista.UrlNfeRecepcao = "https://hom.svc.fazenda.gov.br/NFeAutorizacao4/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://hom.svc.fazenda.gov.br/NFeRetAutorizacao4/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeStatusServico = "https://hom.svc.fazenda.gov.br/NFeStatusServico4/NFeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = ""
                    ' Cancellation and event share one event-reception address, as in the state
                    ' branches.
                    Lista.UrlNfeEvento = "https://hom.svc.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"


                Else 'Producao
                    'Link de produção
                    Lista.UrlNfeCancelamento = "https://www.svc.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
                    ' Example: BuscaURL("43", "1", 6) skips the state chain, so RS's own hosts are
                    ' not used. The result holds these national contingency production addresses,
                    ' CodigoUF Nothing, and the production national services below.
                    Lista.UrlNfeConsultaProtocolo = "https://www.svc.fazenda.gov.br/NFeConsultaProtocolo4/NFeConsultaProtocolo4.asmx"
                    Lista.UrlNfeInutilizacao = ""
                    Lista.UrlNfeRecepcao = "https://www.svc.fazenda.gov.br/NFeAutorizacao4/NFeAutorizacao4.asmx"
                    Lista.UrlNfeRetRecepcao = "https://www.svc.fazenda.gov.br/NFeRetAutorizacao4/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeStatusServico = "https://www.svc.fazenda.gov.br/NFeStatusServico4/NFeStatusServico4.asmx"
                    Lista.UrlNfeConsultaCadastro = ""
                    ' Event reception in production, the same address as cancellation above.
                    Lista.UrlNfeEvento = "https://www.svc.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"

                End If

            ElseIf ContigenciaURL = 7 Then 'SVC-RS
                ' SVC-RS uses the same svrs hosts that the normal branches use for many
                ' states. Unlike those branches it leaves CodigoUF unset and sets registry
                ' lookup to an empty string, and the NFC-e fields stay Nothing here as well.
                If Ambiente = "2" Then 'Homolog
                    'SVRS-Homologação
                    Lista.UrlNfeRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' Example: BuscaURL("23", "2", 7) never reads Sigla. It returns these SVRS
                    ' homologation addresses even though CE normally uses its own host, with
                    ' CodigoUF Nothing and the homologation national services.
                    Lista.UrlNfeRetRecepcao = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    ' SVC-RS gives inutilization an address, unlike SVC-AN, which stores an empty
                    ' string.
                    Lista.UrlNfeInutilizacao = "https://nfe-homologacao.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe-homologacao.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    ' Empty here even though the normal SVRS branches point registry lookup at a
                    ' cad host.
                    Lista.UrlNfeConsultaCadastro = ""
                    Lista.UrlNfeEvento = "https://nfe-homologacao.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"

                Else 'Producao
                    'SVRS - Produção 
                    Lista.UrlNfeRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeAutorizacao/NFeAutorizacao4.asmx"
                    ' These production addresses equal the NF-e production set the normal branches
                    ' give RO and the other SVRS-routed states, apart from registry lookup.
                    Lista.UrlNfeRetRecepcao = "https://nfe.svrs.rs.gov.br/ws/NfeRetAutorizacao/NFeRetAutorizacao4.asmx"
                    Lista.UrlNfeCancelamento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                    Lista.UrlNfeInutilizacao = "https://nfe.svrs.rs.gov.br/ws/nfeinutilizacao/nfeinutilizacao4.asmx"
                    Lista.UrlNfeConsultaProtocolo = "https://nfe.svrs.rs.gov.br/ws/NfeConsulta/NfeConsulta4.asmx"
                    Lista.UrlNfeStatusServico = "https://nfe.svrs.rs.gov.br/ws/NfeStatusServico/NfeStatusServico4.asmx"
                    ' Registry lookup is empty in production as well, so SVC-RS never supplies it.
                    Lista.UrlNfeConsultaCadastro = ""
                    Lista.UrlNfeEvento = "https://nfe.svrs.rs.gov.br/ws/recepcaoevento/recepcaoevento4.asmx"
                End If
            End If

        End If

        'Link de Servicos Adicionais, que não diferencia em contingencia
        If Ambiente = "1" Then 'Producao
            ' This test is the reverse of the state branches. Here only exactly "1" gives
            ' production and anything else gives homologation. A value other than "1" or "2"
            ' therefore mixes production state addresses with homologation national ones, so
            ' callers must pass one of those two.
            Lista.DownloadNFe = "https://www.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
            ' National download service. In production its host is shared with ManifestoURL.
            Lista.Distribuicao = "https://www1.nfe.fazenda.gov.br/NFeDistribuicaoDFe/NFeDistribuicaoDFe.asmx"
            ' Production national event-reception address, independent of the state's own
            ' UrlNfeEvento.
            Lista.ManifestoURL = "https://www.nfe.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
        Else 'Homolog
            ' Reached for "2" and for any other value that is not exactly "1".
            Lista.DownloadNFe = "https://hom.nfe.fazenda.gov.br/NfeDownloadNF/NfeDownloadNF.asmx"
            ' The homologation national services share one host, so all three change together.
            Lista.Distribuicao = "https://hom.nfe.fazenda.gov.br/NFeDistribuicaoDFe/NFeDistribuicaoDFe.asmx"
            Lista.ManifestoURL = "https://hom.nfe.fazenda.gov.br/NFeRecepcaoEvento4/NFeRecepcaoEvento4.asmx"
        End If
        ' ListaUrl is a Structure, so the caller gets its own copy. Any field the chosen
        ' branch did not assign comes back as Nothing. That differs from the empty strings
        ' some branches set on purpose, so a caller checking for a missing service has to
        ' treat both alike, for example with String.IsNullOrEmpty.
        Return Lista
    End Function

End Module
