' Stands in for the vendor's web-service servers for this program (README): the web methods that the
' program calls, answered from the data folder (seeded from seed/ on first start) and recorded into it.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Module Services

    ''' <summary>One dispatcher on the SOAPAction's method name; the answer is what Program writes as MethodResult.</summary>
    Function Dispatch(ByVal name As String, ByVal c As SoapCall) As Object
        Select Case name
            ' DalriRaWS.Service1
            Case "RegUser"
                Record("registrations", New XElement("RegUser", New XAttribute("Time", Now), New XAttribute("IPAddress", c.CallerAddress),
                    New XElement("UserId", c.Arg("UserId")), New XElement("SiteId", c.Arg("SiteId")), New XElement("UserName", c.Arg("UserName")),
                    New XElement("eMailAddress", c.Arg("eMailAddress")), New XElement("EULAVersion", c.Arg("EULAVersion"))))
                Return True
            Case "CheckUpdate"
                Return XElement.Load(DataPath("versions.xml")).Elements()
            Case "GetMyIPAddress"
                Return c.CallerAddress
            Case "GetImageFilename"
                Return c.BaseUrl & "images/" & Safe(c.Arg("eBayUserName")) & "/" & Safe(c.Arg("eBayUserName")) & "_" & Guid.NewGuid.ToString("N") & ".jpg"
            Case "GetVideoFilename"
                Return c.BaseUrl & "videos/" & Safe(c.Arg("eBayUserName")) & "/" & Guid.NewGuid.ToString("N") & ".flv"
            Case "UploadImage"
                Return Store(c, "images", c.Arg("RemoteFilename"), Convert.FromBase64String(c.Arg("PicImage")))
            Case "UploadVideo"
                Return Store(c, "videos", c.Arg("RemoteFilename"), Convert.FromBase64String(c.Arg("PicImage")))
            Case "LogListedItem", "LogListedItemFull"
                Record("listings", New XElement("Listing", New XAttribute("Time", Now), New XAttribute("IPAddress", c.CallerAddress),
                    New XElement("UserId", c.Arg("UserId")), New XElement("SiteId", c.Arg("SiteId")), New XElement("ListingId", c.Arg("ListingId")),
                    New XElement("ItemTitle", c.Arg("ItemTitle")), New XElement("Cat1", c.Arg("Cat1")), New XElement("Cat2", c.Arg("Cat2"))))
                Return True
            Case "LogPicturesForListing"
                Record("pictures", New XElement("Listing", New XAttribute("ListingId", c.Arg("ListingId")),
                    c.ArgList("Pictures").Where(Function(p) p <> "").Select(Function(p) New XElement("Picture", p))))
                Return True
            Case "GetSplashTrackerStats"
                Return SplashTrackerStats(c).Concat({New XElement("SplashTrackerType")})
            Case "GetListOfCategories"
                Return Catalogue.Elements("CategoryType")
            Case "GetAllTemplates"
                Dim since As Date
                ' The program sends a two-digit year, read as one of this century (not 1930 for "30").
                Dim hasDate As Boolean = Date.TryParseExact("20" & c.Arg("LastUpdate"), "yyyy/MM/dd", CultureInfo.InvariantCulture, DateTimeStyles.None, since)
                ' Only templates dated after the day the program sends; none at all is no list.
                Dim newer As List(Of XElement) = Templates(c, c.Arg("FullDetails") = "true").Where(Function(t) Not hasDate OrElse CDate(t.Element("CreationDate").Value).Date > since).ToList()
                Return If(newer.Count = 0, Nothing, newer)
            Case "GetPopularTemplates"
                Return Templates(c, False).OrderByDescending(Function(t) CInt(t.Element("Downloads").Value)).Take(CInt(c.Arg("NumToReturn"))).Concat({New XElement("TemplateType")})
            Case "GetTemplatesFromList"
                Dim ids As List(Of String) = c.ArgList("TemplateList")
                Return Templates(c, True).Where(Function(t) ids.Contains(t.Element("TemplateId").Value)).ToList()
            Case "GetTrackerHTML", "GetGalleryViewHTML", "GetGalleryView24HTML", "GetVideoHTML"
                Return File.ReadAllText(DataPath("html/" & name.Substring(3, name.Length - 7) & ".html"))
            Case "GetConfigFile"
                Dim zip As String = DataPath("config/" & Safe(c.Arg("ConfigFilename")) & ".zip")
                Return If(File.Exists(zip), File.ReadAllBytes(zip), Nothing)
            ' The program reads these four lists up to the one before last, so each ends with a blank row.
            Case "GetShipToLocations", "GetShipPackages", "GetShipPackageServiceMapping"
                Return ReferenceRows(name.Substring(3)).Concat({New XElement(name.Substring(3) & "Type")})
            Case "GeteMailTemplates"
                Return ReferenceRows("eMailTemplates").Where(Function(r) r.Element("LanguageId").Value = c.Arg("LangId")).Concat({New XElement("eMailTemplateType")})
            Case "GetCharityDomains", "GetCharityRegions", "GetAffiliateLinks"
                Return ReferenceRows(name.Substring(3))
            Case "GetAdvertCampaign"
                Return ReferenceRows("Adverts")
            Case "LogImpressionsAndClicks"
                Record("adverts", New XElement("Log", New XAttribute("Time", Now), New XAttribute("CampaignId", c.Arg("CampaignId")),
                    New XAttribute("UserName", c.Arg("eBayUserName")), c.Request.Elements().First(Function(x) x.Name.LocalName = "LogData").Elements().
                    Select(Function(a) New XElement("Advert", a.Elements().Select(Function(x) New XElement(x.Name.LocalName, x.Value))))))
                Return True
            ' GardaTorWS.Registration, the licence server: always refuses. No subscription (SubscriptionId 0,
            ' the free product) and no trial (no new subscription id).
            Case "CheckSubscriptionPro"
                Return New XElement() {New XElement("Product", "DalriRa"), New XElement("SubscriptionId", 0),
                    New XElement("TrialMode", "false"), New XElement("ProductName", c.Arg("ProductName"))}
            Case "AddSubscriptionProTrial"
                Return 0L
            ' DebugLogging.Service1
            Case "UploadDebugData"
                Dim stored As String = "debug/" & Now.ToString("yyyyMMddHHmmss") & "_" & Safe(Path.GetFileName(c.Arg("RemoteFilename").Replace("\"c, "/"c)))
                File.WriteAllBytes(Prepare(stored), Convert.FromBase64String(c.Arg("DebugData")))
                Return stored
        End Select
        Throw New InvalidOperationException("Not answered by this stand-in: " & name)
    End Function

    Function Safe(ByVal s As String) As String
        s = Regex.Replace(s, "[^A-Za-z0-9_.-]", "_")
        Return If(s.Trim("."c) = "", "_", s)
    End Function

    ''' <summary>The data path of a relative name, its folder created; an error when it leaves the data folder.</summary>
    Function Prepare(ByVal relative As String) As String
        Dim full As String = DataPath(relative)
        If full Is Nothing Then Throw New ArgumentException("Bad file name: " & relative)
        Directory.CreateDirectory(Path.GetDirectoryName(full))
        Return full
    End Function

    ''' <summary>
    ''' Stores an upload under folder/ and answers its URL on this server. A name handed out by
    ''' GetImageFilename/GetVideoFilename comes back unchanged; a relative name ("/user/a.jpg") is put under folder/.
    ''' </summary>
    Function Store(ByVal c As SoapCall, ByVal folder As String, ByVal remote As String, ByVal data As Byte()) As String
        Dim rel As String = If(remote.StartsWith("http"), New Uri(remote).AbsolutePath, remote).TrimStart("/"c)
        If rel.StartsWith(folder & "/") Then rel = rel.Substring(folder.Length + 1)
        File.WriteAllBytes(Prepare(folder & "/" & rel), data)
        Return c.BaseUrl & folder & "/" & rel
    End Function

    Sub Record(ByVal kind As String, ByVal entry As XElement)
        Dim file As String = Prepare("records/" & kind & ".xml")
        Dim doc As XElement = If(IO.File.Exists(file), XElement.Load(file), New XElement("Records"))
        doc.Add(entry)
        doc.Save(file)
    End Sub

    Function Recorded(ByVal kind As String) As IEnumerable(Of XElement)
        Dim file As String = DataPath("records/" & kind & ".xml")
        Return If(IO.File.Exists(file), XElement.Load(file).Elements(), Enumerable.Empty(Of XElement))
    End Function

    Function ReferenceRows(ByVal list As String) As IEnumerable(Of XElement)
        Return XElement.Load(DataPath("reference/" & list & ".xml")).Elements()
    End Function

    ''' <summary>One row for each listing that the user's copy of the program logged, with its time and address.</summary>
    Function SplashTrackerStats(ByVal c As SoapCall) As IEnumerable(Of XElement)
        Dim user As String = c.Arg("UserName")
        Return Recorded("listings").Select(Function(l, i) New With {.Listing = l, .Id = i + 1}).
            Where(Function(x) x.Listing.Element("UserId").Value = user).
            Select(Function(x) New XElement("SplashTrackerType", New XElement("Id", x.Id), New XElement("ReferringURL", ""),
                New XElement("ItemTitle", x.Listing.Element("ItemTitle").Value), New XElement("URL", c.BaseUrl & "listing?item=" & x.Listing.Element("ListingId").Value),
                New XElement("LogTime", XmlDate(CDate(x.Listing.Attribute("Time").Value))), New XElement("IPAddress", x.Listing.Attribute("IPAddress").Value),
                New XElement("ExitTime", XmlDate(CDate(x.Listing.Attribute("Time").Value))))).ToList()
    End Function

    Function XmlDate(ByVal d As Date) As String
        Return Xml.XmlConvert.ToString(d, Xml.XmlDateTimeSerializationMode.Local)
    End Function

    Function Catalogue() As XElement
        Return XElement.Load(DataPath("templates/catalogue.xml"))
    End Function

    ''' <summary>
    ''' The catalogue's templates as TemplateType rows. TemplateFilename is the HTML file's path under templates/,
    ''' PicFilename the URL of its thumbnail (same name, .jpg) on this server, CreationDate the day it was added
    ''' to the catalogue; TemplateString, the HTML itself, only with full details.
    ''' </summary>
    Function Templates(ByVal c As SoapCall, ByVal fullDetails As Boolean) As IEnumerable(Of XElement)
        Return Catalogue.Elements("TemplateType").Select(Function(t)
            Dim html As String = DataPath("templates" & t.Element("TemplateFilename").Value)
            t.Element("TemplateFilename").AddAfterSelf(New XElement("PicFilename", c.BaseUrl & "templates" & Path.ChangeExtension(t.Element("TemplateFilename").Value, ".jpg")))
            t.Element("CatId").AddAfterSelf(New XElement("TemplateString", If(fullDetails, File.ReadAllText(html), "")))
            Return t
        End Function).ToList()
    End Function
End Module
