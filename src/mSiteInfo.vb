' Resolves the current user's marketplace site into a country code and a currency symbol, both
' held in module-wide fields. It also formats currency codes as display symbols. LoadSiteInfo must
' run before either CurrencyString overload takes its default path, because that path returns
' CurrencyCodeString as LoadSiteInfo left it. Both overloads pass specific codes through
' GetCurrencyString.
Imports ADODB

Module mSiteInfo
    Public CurrencyCode As eBay.Service.Core.Soap.CurrencyCodeType
    Public CurrencyCodeString As String
    Public SiteCode As eBay.Service.Core.Soap.SiteCodeType
    Public CountryCode As eBay.Service.Core.Soap.CountryCodeType
    Private Sub ConvertSiteCodeToCurrencyStrings(ByVal SiteCode As eBay.Service.Core.Soap.SiteCodeType)
        CurrencyCode = eBay.Service.Util.CurrencyUtility.GetDefaultCurrencyCodeType(SiteCode)
        CurrencyCodeString = eBay.Service.Util.CurrencyUtility.GetCurrencySymbol(CurrencyCode)
        ' CurrencyCodeString ends up holding this locally chosen symbol, because this assignment
        ' replaces the value from the line above.
        CurrencyCodeString = GetCurrencyString(CurrencyCode)
    End Sub

    Public Sub LoadSiteInfo()
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim stSQL As String
        stSQL = "Select * from users where UserId = " & CurrentUserID.ToString()

        rs.Open(stSQL)
        ' The users row is only checked for existence. Country and currency are derived from the
        ' SiteCode field as it already stands, so when no row matches, all three globals keep
        ' their previous values.
        If Not rs.EOF Then
            CountryCode = eBay.Service.Util.SiteUtility.GetCountryCodeType(SiteCode)
            ConvertSiteCodeToCurrencyStrings(SiteCode)
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' Any code not listed below falls back to "$". GBP and CYP share "£".
    ''' </summary>
    Private Function GetCurrencyString(ByVal currcode As eBay.Service.Core.Soap.CurrencyCodeType) As String
        Dim s As String = ""
        Select Case currcode
            Case eBay.Service.Core.Soap.CurrencyCodeType.GBP, eBay.Service.Core.Soap.CurrencyCodeType.CYP ' 161, 41
                s = "£"
            Case eBay.Service.Core.Soap.CurrencyCodeType.USD ' 125
                s = "$"
            Case eBay.Service.Core.Soap.CurrencyCodeType.EUR ' 98
                s = "€"
            Case eBay.Service.Core.Soap.CurrencyCodeType.JPY ' 74
                s = "¥"
            Case eBay.Service.Core.Soap.CurrencyCodeType.AUD ' 78
                s = "AU $"
            Case Else
                s = "$"
        End Select
        Return s

    End Function

    Public Function CurrencyString(ByVal CurrCode As Object) As String
        Dim bt As String = ""
        ' A database null means no stored currency, so the default symbol from LoadSiteInfo is
        ' returned. Otherwise the value is parsed as an enum name or a numeric string, and
        ' Enum.Parse throws on text that matches neither.
        If CurrCode Is DBNull.Value Then
            CurrCode = CurrencyCodeString
            Return CurrCode
        Else
            Dim cCode As eBay.Service.Core.Soap.CurrencyCodeType
            cCode = CType([Enum].Parse(GetType(eBay.Service.Core.Soap.CurrencyCodeType), CurrCode), eBay.Service.Core.Soap.CurrencyCodeType)
            bt = GetCurrencyString(cCode)
        End If

        Return bt
    End Function

    Public Function CurrencyString(ByVal CurrCode As eBay.Service.Core.Soap.CurrencyCodeType) As String
        ' Zero is treated as "no currency set" and returns the default symbol from LoadSiteInfo.
        If CurrCode = 0 Then
            Return CurrencyCodeString
        Else
            Dim bt As String = ""
            bt = GetCurrencyString(CurrCode)
            Return bt
        End If

    End Function

End Module
