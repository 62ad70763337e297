''' <summary>
''' Code lists of the NF-e / NFC-e 4.00 layout used by the callers and by GALNEVO's XML writer.
''' </summary>
Partial Public Class Util

    ''' <summary>Document model (mod): 55 NF-e, 65 NFC-e.</summary>
    Public Enum NFeNFCE
        NFe = 55
        NFCe = 65
        teNFe = 55
        teNFCE = 65
    End Enum

    ''' <summary>Payment means (tPag), written with two digits.</summary>
    Public Enum cMP
        cmpDinheiro = 1
        cmpCheque = 2
        cmpCartaoDeCredito = 3
        cmpCartaoDeDebito = 4
        cmpCreditoLoja = 5
        cmpValeAlimentacao = 10
        cmpValeRefeicao = 11
        cmpValePresente = 12
        cmpValeCombustivel = 13
        cmpOutros = 99
    End Enum

    ''' <summary>Card payment integration (tpIntegra); NaoUsar leaves the card group out.</summary>
    Public Enum CartaoIntegrado
        NaoUsar = 0
        Integrado = 1
        NaoIntegrado = 2
    End Enum

    ''' <summary>Card brand (tBand), written with two digits.</summary>
    Public Enum Bandeira
        Visa = 1
        Mastercard = 2
        AmericanExpress = 3
        Sorocred = 4
        DinersClub = 5
        Elo = 6
        Hipercard = 7
        Aura = 8
        Cabal = 9
        Outros = 99
    End Enum

End Class
