' Replaces eBay's .NET SDK for this program (DalriRa): the two site helpers the program calls.
Imports eBay.Service.Core.Soap

Namespace eBay.Service.Util

    Public Class SiteUtility
        Public Shared Function GetCountryCodeType(ByVal Site As SiteCodeType) As CountryCodeType
            Select Case Site
                Case SiteCodeType.US, SiteCodeType.eBayMotors : Return CountryCodeType.US
                Case SiteCodeType.Canada, SiteCodeType.CanadaFrench : Return CountryCodeType.CA
                Case SiteCodeType.UK : Return CountryCodeType.GB
                Case SiteCodeType.Australia : Return CountryCodeType.AU
                Case SiteCodeType.Austria : Return CountryCodeType.AT
                Case SiteCodeType.Belgium_French, SiteCodeType.Belgium_Dutch : Return CountryCodeType.BE
                Case SiteCodeType.France : Return CountryCodeType.FR
                Case SiteCodeType.Germany : Return CountryCodeType.DE
                Case SiteCodeType.Italy : Return CountryCodeType.IT
                Case SiteCodeType.Netherlands : Return CountryCodeType.NL
                Case SiteCodeType.Spain : Return CountryCodeType.ES
                Case SiteCodeType.Switzerland : Return CountryCodeType.CH
                Case SiteCodeType.Taiwan : Return CountryCodeType.TW
                Case SiteCodeType.HongKong : Return CountryCodeType.HK
                Case SiteCodeType.Singapore : Return CountryCodeType.SG
                Case SiteCodeType.India : Return CountryCodeType.IN
                Case SiteCodeType.China : Return CountryCodeType.CN
                Case SiteCodeType.Ireland : Return CountryCodeType.IE
                Case SiteCodeType.Malaysia : Return CountryCodeType.MY
                Case SiteCodeType.Philippines : Return CountryCodeType.PH
                Case SiteCodeType.Poland : Return CountryCodeType.PL
                Case SiteCodeType.Sweden : Return CountryCodeType.SE
                Case Else : Return CountryCodeType.US
            End Select
        End Function
    End Class

    Public Class CurrencyUtility
        Public Shared Function GetDefaultCurrencyCodeType(ByVal Site As SiteCodeType) As CurrencyCodeType
            Select Case SiteUtility.GetCountryCodeType(Site)
                Case CountryCodeType.CA : Return CurrencyCodeType.CAD
                Case CountryCodeType.GB : Return CurrencyCodeType.GBP
                Case CountryCodeType.AU : Return CurrencyCodeType.AUD
                Case CountryCodeType.AT, CountryCodeType.BE, CountryCodeType.FR, CountryCodeType.DE, CountryCodeType.IT, CountryCodeType.NL, CountryCodeType.ES, CountryCodeType.IE : Return CurrencyCodeType.EUR
                Case CountryCodeType.CH : Return CurrencyCodeType.CHF
                Case CountryCodeType.TW : Return CurrencyCodeType.TWD
                Case CountryCodeType.HK : Return CurrencyCodeType.HKD
                Case CountryCodeType.SG : Return CurrencyCodeType.SGD
                Case CountryCodeType.IN : Return CurrencyCodeType.INR
                Case CountryCodeType.CN : Return CurrencyCodeType.CNY
                Case CountryCodeType.MY : Return CurrencyCodeType.MYR
                Case CountryCodeType.PH : Return CurrencyCodeType.PHP
                Case CountryCodeType.PL : Return CurrencyCodeType.PLN
                Case CountryCodeType.SE : Return CurrencyCodeType.SEK
                Case Else : Return CurrencyCodeType.USD
            End Select
        End Function

        Public Shared Function GetCurrencySymbol(ByVal Currency As CurrencyCodeType) As String
            Select Case Currency
                Case CurrencyCodeType.USD, CurrencyCodeType.CAD, CurrencyCodeType.AUD, CurrencyCodeType.HKD, CurrencyCodeType.SGD, CurrencyCodeType.TWD : Return "$"
                Case CurrencyCodeType.GBP, CurrencyCodeType.CYP : Return "£"
                Case CurrencyCodeType.EUR : Return "€"
                Case CurrencyCodeType.JPY, CurrencyCodeType.CNY : Return "¥"
                Case CurrencyCodeType.INR : Return "Rs"
                Case Else : Return Currency.ToString & " "
            End Select
        End Function
    End Class

End Namespace
