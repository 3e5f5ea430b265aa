Option Explicit On

Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO
Imports ADODB
Imports DalriRa.DalriRaWS

''' <summary>
''' Declares no fields of its own; every method works from its parameters, the connection cnn and
''' the outside variables it names, such as DescItems, SelectedPics, FLVFilename, VideoHTML and
''' LastTemplate.
''' </summary>
Public Class cTemplates
    ''' <summary>
    ''' The numbering differs from TemplateListingType: MultipleItems is 2 here but 0 there, while
    ''' MultiplePics is 1 in both, so a value must not be cast from one enum to the other. Inside
    ''' this class the bare name TemplateType means this enum, so the service's template class of
    ''' the same name has to be written with its full namespace in the signatures below.
    ''' </summary>
    Public Enum TemplateType
        Both = 0
        MultiplePics = 1
        MultipleItems = 2
    End Enum

    ''' <summary>
    ''' TemplateItemType.ListingType carries one of these values.
    ''' </summary>
    Public Enum TemplateListingType
        MultipleItems = 0
        MultiplePics = 1
        FreeEdit = 2
    End Enum

    ''' <summary>
    ''' Replaces every occurrence of ReplaceString in the ByRef HTMLString, case-sensitively. In
    ''' Visual Basic a Nothing or empty ReplaceByString compares equal to "", so both branches
    ''' remove the placeholder; a blank AuctionTitle, for example, turns {AUCTION_TITLE} into
    ''' nothing rather than leaving the token visible.
    ''' </summary>
    Public Shared Sub ReplaceBracketed(ByRef HTMLString As String, ByVal ReplaceString As String, ByVal ReplaceByString As String)
        If ReplaceByString <> "" Then
            HTMLString = Replace(HTMLString, ReplaceString, ReplaceByString)
        Else
            HTMLString = Replace(HTMLString, ReplaceString, "")
        End If
    End Sub

    ''' <summary>
    ''' Reads TemplateString from tblTemplates. The integer id is concatenated straight into the
    ''' SQL, so the statement always contains a plain number.
    ''' </summary>
    Public Shared Function getTemplate(ByVal templateId As Integer) As String
        ' Load Template from DB
        Return cDatabase.GetScalar("Select TemplateString from tblTemplates where templateId=" & templateId).ToString
    End Function

    ''' <summary>
    ''' Refreshes both gallery columns from the service through getCurrentGalleryView before
    ''' reading. It then returns nvGallery24 when usingGallery24 is set and MultiPicsIndex
    ''' otherwise. The refresh result is ignored, so after a failed fetch the column's older
    ''' contents are still returned, and a Nothing scalar yields "".
    ''' </summary>
    Public Shared Function getGalleryTextNew() As String
        Dim galleryText

        getCurrentGalleryView()

        If usingGallery24 Then
            galleryText = cDatabase.GetScalar("Select nvGallery24 from templateInfo")
        Else
            galleryText = cDatabase.GetScalar("Select MultiPicsIndex from templateInfo")
        End If

        If Not galleryText Is Nothing Then
            Return galleryText.ToString
        End If
        Return ""

    End Function

    ''' <summary>
    ''' Reads the stored tracker HTML without contacting the service; GetDalriRaTracker is the
    ''' method that fetches and stores it. Returns "" when the scalar is Nothing.
    ''' </summary>
    Public Shared Function getTrackerText() As String
        Dim trackerText

        trackerText = cDatabase.GetScalar("Select DalriRaTracker from templateInfo")

        If Not trackerText Is Nothing Then
            Return trackerText.ToString
        End If
        Return ""

    End Function

    ''' <summary>
    ''' Reads VideoHTML from tblTemplateshtml. That is a different table from TemplateInfo, which is
    ''' where GetVideoHTML stores the fetched video HTML.
    ''' </summary>
    Public Shared Function getVideoText() As String
        Dim vidText
        vidText = cDatabase.GetScalar("Select VideoHTML from tblTemplateshtml")

        If Not vidText Is Nothing Then
            Return vidText.ToString
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Fetches the video HTML block from the service and stores it in TemplateInfo.VideoHTML,
    ''' returning True only when exactly one row was written. The HTML itself is not returned;
    ''' InsertVideoHTML reads the column back after a True result. An empty reply, a service error
    ''' or a database error all give False, because both Try blocks swallow exceptions.
    ''' </summary>
    Public Shared Function GetVideoHTML() As Boolean

        Dim VideoText As String = ""

        Dim ws As New DalriRa.DalriRaWS.Service1()
        Dim HTMLOK As Boolean = False

        Try
            ws.Timeout = 30000
            VideoText = ws.GetVideoHTML()

            ' Single quotes are doubled so the HTML can sit inside a SQL string literal; for
            ' example it's becomes it''s. The Update has no Where clause, so it targets every row
            ' of TemplateInfo.
            If VideoText <> "" Then
                Dim strSQL As String = "Update TemplateInfo set [VideoHTML]='" & Replace(VideoText, "'", "''") & "'"
                Try
                    cnn.Execute(strSQL, RecordsAffected)
                    ' Exactly one updated row counts as success, and Exit Try skips the Insert. A
                    ' count of zero means TemplateInfo has no row yet, so the Insert below creates
                    ' it.
                    If CInt(RecordsAffected) = 1 Then
                        HTMLOK = True
                        Exit Try
                    End If

                    strSQL = "Insert into TemplateInfo ([VideoHTML]) values ('" & Replace(VideoText, "'", "''") & "')"
                    cnn.Execute(strSQL, RecordsAffected)
                    If CInt(RecordsAffected) = 1 Then HTMLOK = True
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try
        Return HTMLOK
    End Function

    ''' <summary>
    ''' Returns the tracker HTML, calling the service only when the cache variable is empty. The
    ''' storage steps match GetVideoHTML but target the DalriRaTracker column.
    ''' </summary>
    Public Shared Function GetDalriRaTracker() As String

        ' The tracker HTML is cached in DalriRaTracker and fetched only while that is empty.
        If DalriRaTracker = "" Then

            Dim ws As New DalriRa.DalriRaWS.Service1()
            Dim HTMLOK As Boolean = False
            Dim TrackerText As String = ""

            Try
                ws.Timeout = 30000
                TrackerText = ws.GetTrackerHTML()

                If TrackerText <> "" Then
                    Dim strSQL As String = "Update TemplateInfo set [DalriRaTracker]='" & Replace(TrackerText, "'", "''") & "'"
                    Try
                        cnn.Execute(strSQL, RecordsAffected)
                        If CInt(RecordsAffected) = 1 Then
                            HTMLOK = True
                            Exit Try
                        End If

                        strSQL = "Insert into TemplateInfo ([DalriRaTracker]) values ('" & Replace(TrackerText, "'", "''") & "')"
                        cnn.Execute(strSQL, RecordsAffected)
                        If CInt(RecordsAffected) = 1 Then HTMLOK = True
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            End Try

            ' The cache is filled only after the database write succeeded. On any failure it is
            ' reset to "", so this call returns "" and the next call asks the service again.
            If HTMLOK Then
                DalriRaTracker = TrackerText
            Else
                DalriRaTracker = ""
            End If
        End If
        Return DalriRaTracker
    End Function

    ''' <summary>
    ''' Uses the same fetch-and-store steps as GetVideoHTML for the gallery HTML kept in
    ''' TemplateInfo.MultiPicsIndex. AddTemplateItemMultiPics and AddTPMPRemoved later read that
    ''' column as the gallery fragment.
    ''' </summary>
    Public Shared Function GetGalleryView() As Boolean
        Dim galleryView As String = ""

        Dim ws As New DalriRa.DalriRaWS.Service1()
        Dim HTMLOK As Boolean = False

        Try
            ws.Timeout = 30000
            galleryView = ws.GetGalleryViewHTML

            If galleryView <> "" Then
                Dim strSQL As String = "Update TemplateInfo set [MultiPicsIndex]='" & Replace(galleryView, "'", "''") & "'"
                Try
                    cnn.Execute(strSQL, RecordsAffected)
                    If CInt(RecordsAffected) = 1 Then
                        HTMLOK = True
                        Exit Try
                    End If

                    strSQL = "Insert into TemplateInfo ([MultiPicsIndex]) values ('" & Replace(galleryView, "'", "''") & "')"
                    cnn.Execute(strSQL, RecordsAffected)
                    If CInt(RecordsAffected) = 1 Then HTMLOK = True
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try
        Return HTMLOK
    End Function

    ''' <summary>
    ''' Returns True only when both fetches succeed. The 24 variant runs first; if it fails,
    ''' GetGalleryView is not called and MultiPicsIndex keeps its old contents.
    ''' </summary>
    Public Shared Function getCurrentGalleryView() As Boolean
        If GetGalleryView24() Then
            If GetGalleryView() Then
                Return True
            Else : Return False
            End If
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the same steps as GetGalleryView for the nvGallery24 column, which getGalleryTextNew
    ''' returns when usingGallery24 is set.
    ''' </summary>
    Public Shared Function GetGalleryView24() As Boolean
        Dim galleryView As String = ""

        Dim ws As New DalriRa.DalriRaWS.Service1()
        Dim HTMLOK As Boolean = False

        Try
            ws.Timeout = 30000
            galleryView = ws.GetGalleryView24HTML

            If galleryView <> "" Then
                Dim strSQL As String = "Update TemplateInfo set [nvGallery24]='" & Replace(galleryView, "'", "''") & "'"
                Try
                    cnn.Execute(strSQL, RecordsAffected)
                    If CInt(RecordsAffected) = 1 Then
                        HTMLOK = True
                        Exit Try
                    End If

                    strSQL = "Insert into TemplateInfo ([nvGallery24]) values ('" & Replace(galleryView, "'", "''") & "')"
                    cnn.Execute(strSQL, RecordsAffected)
                    If CInt(RecordsAffected) = 1 Then HTMLOK = True
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try
        Return HTMLOK
    End Function

    ''' <summary>
    ''' Asks the service for the templates matching LastUpdate and FullDetails for CurrentUserName
    ''' and returns that array; no template is saved to Templates here. The result travels in the
    ''' function-name variable LoadAllTemplates, which End Function returns. With FullDetails, a
    ''' TemplateDownloads row is also written with TemplateId 0 and the current UTC time as text.
    ''' </summary>
    Function LoadAllTemplates(ByVal LastUpdate As Date, ByVal FullDetails As Boolean) As DalriRa.DalriRaWS.TemplateType()
        Dim ws As New DalriRa.DalriRaWS.Service1()

        ' The backslashes escape the slashes, so the output keeps a literal / instead of the
        ' culture's date separator; the result is two-digit year, month and day.
        Dim LastUpdateString As String = Format(LastUpdate, "yy\/MM\/dd")

        Try
            ' This call gets a timeout of 120000, four times the 30000 used by the single-block
            ' fetches.
            ws.Timeout = 120000
            LoadAllTemplates = ws.GetAllTemplates(LastUpdateString, FullDetails, CurrentUserName)
        Catch ex As Exception
            ' A service error is shown to the user and ends the call with Nothing, so no download
            ' row is written.
            MsgBox2.MsgBox3(ex.Message, "cTemplates.LoadAllTemplates", MsgBox2.MsgType.eBayError)
            Return Nothing
        End Try
        ' A Nothing reply also returns before the download row is written.
        If LoadAllTemplates Is Nothing Then
            Return Nothing
        End If

        If FullDetails Then
            Dim db As New cDatabase
            db.UpdateInit()
            db.UpdateAdd("TemplateId", 0)
            db.UpdateAdd("DownloadDate", Now.ToUniversalTime.ToString)
            db.UpdateOrCreateWrite("TemplateDownloads")
        End If

    End Function

    ''' <summary>
    ''' Downloads the category list and writes each category into TemplateCategories through
    ''' UpdateOrCreateWrite, with CatId=n as the match condition and Parked written as False.
    ''' Returns False on a service error or a Nothing reply. Database errors are not caught here.
    ''' </summary>
    Function LoadCategories() As Boolean
        Dim ws As New DalriRa.DalriRaWS.Service1()
        ws.Timeout = 30000
        Dim Categories As DalriRa.DalriRaWS.CategoryType()
        Try
            Categories = ws.GetListOfCategories()
        Catch ex As Exception
            Return False
        End Try

        If Categories Is Nothing Then Return False

        Dim count As Integer = 0

        Dim db As New cDatabase
        ' Walks to the full upper bound, so the last element of the reply is written too.
        For count = 0 To Categories.GetUpperBound(0)
            db.UpdateInit()
            db.UpdateAdd("CatId", Categories(count).CatId)
            db.UpdateAdd("CategoryName", Categories(count).CategoryName)
            db.UpdateAdd("Parked", False)
            db.UpdateOrCreateWrite("TemplateCategories", "CatId=" & Categories(count).CatId.ToString)
        Next

        Return True

    End Function

    ''' <summary>
    ''' Chains three steps: the popular list from LoadTemplatesPopular, the full records from
    ''' RetrieveTemplates, and the database write in SaveTemplates. The True or False of the last
    ''' step is the result.
    ''' </summary>
    Function GetMostPopularTemplates(ByVal NumToReturn As Integer) As Boolean
        Dim templates As DalriRa.DalriRaWS.TemplateType() = LoadTemplatesPopular(NumToReturn)

        If templates Is Nothing Then Return False

        Return RetrieveTemplates(templates)
    End Function

    Function LoadTemplatesPopular(ByVal NumToReturn As Integer) As DalriRa.DalriRaWS.TemplateType()
        ' Retrieves list of most popular templates as array of templates

        Dim ws As New DalriRa.DalriRaWS.Service1()
        ws.Timeout = 60000

        Dim templates As DalriRa.DalriRaWS.TemplateType()

        Try
            templates = ws.GetPopularTemplates(NumToReturn)
        Catch ex As Exception
            Return Nothing
        End Try

        ' A reply whose upper bound is 0, meaning a single element, is treated the same as no
        ' reply.
        If templates Is Nothing OrElse templates.GetUpperBound(0) = 0 Then Return Nothing

        LoadTemplatesPopular = templates

    End Function

    ''' <summary>
    ''' Builds the id array with the same length as the input but fills only indexes 0 to the upper
    ''' bound minus 1, so its last slot stays 0. With 5 templates (upper bound 4), the ids of
    ''' elements 0 to 3 are sent. The full records then go to SaveTemplates. A service error returns
    ''' False.
    ''' </summary>
    Function RetrieveTemplates(ByVal SelectedTemplates As DalriRa.DalriRaWS.TemplateType()) As Boolean
        ' Retrieves templates into database, given array of templateids


        Dim TemplatesArray(SelectedTemplates.GetUpperBound(0)) As Long
        Dim ctr As Integer
        For ctr = 0 To SelectedTemplates.GetUpperBound(0) - 1
            TemplatesArray(ctr) = SelectedTemplates(ctr).TemplateId
        Next

        Dim ws As New DalriRa.DalriRaWS.Service1()
        ws.Timeout = 60000
        Dim templates As DalriRa.DalriRaWS.TemplateType()
        Try
            templates = ws.GetTemplatesFromList(TemplatesArray)
        Catch ex As Exception
            Return False
        End Try

        Return SaveTemplates(templates)
    End Function

    ''' <summary>
    ''' Swaps every .html in the name for .jpg, case-sensitively; shop.html becomes shop.jpg, while
    ''' SHOP.HTML is left alone.
    ''' </summary>
    Shared Function ConvertToLocal(ByVal picfilename As String) As String
        Return Replace(picfilename, ".html", ".jpg")
    End Function

    ''' <summary>
    ''' Writes each template to Templates with templateid=n as the match condition, walking the full
    ''' array. The result stays True unless a write affects a row count other than one; then it
    ''' returns False at once, and the rows already written stay. An empty TemplateString is left
    ''' out of the column list rather than written.
    ''' </summary>
    Function SaveTemplates(ByVal templates As DalriRa.DalriRaWS.TemplateType()) As Boolean
        ' Writes template info to database

        Dim db As New cDatabase
        SaveTemplates = True
        Dim ctr As Integer
        For ctr = 0 To templates.GetUpperBound(0)
            db.UpdateInit()
            db.UpdateAdd("Author", templates(ctr).Author)
            db.UpdateAdd("CatId", templates(ctr).CatId)
            db.UpdateAdd("CreationDate", templates(ctr).CreationDate.ToUniversalTime.ToString)
            db.UpdateAdd("Downloads", templates(ctr).Downloads)
            ' The file-name columns are filled crosswise: TemplateFilename takes the reply's
            ' PicFilename, and PicFilename takes the reply's TemplateFilename after
            ' ConvertToLocal. SeasonId takes SiteId.
            db.UpdateAdd("TemplateFilename", templates(ctr).PicFilename)
            db.UpdateAdd("PicFilename", ConvertToLocal(templates(ctr).TemplateFilename))
            db.UpdateAdd("Rating", templates(ctr).Rating)
            db.UpdateAdd("TemplateId", templates(ctr).TemplateId)
            If templates(ctr).TemplateString <> "" Then
                db.UpdateAdd("TemplateString", templates(ctr).TemplateString)
            End If
            db.UpdateAdd("Version", templates(ctr).Version)
            db.UpdateAdd("Keywords", templates(ctr).Keywords)
            db.UpdateAdd("SeasonId", templates(ctr).SiteId)

            Dim eResult As cDatabase.ResultType = db.UpdateOrCreateWrite("Templates", " templateid=" & templates(ctr).TemplateId.ToString)

            If eResult.RecordsAffected <> 1 Then
                Return False
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns the templateid of the first row the provider yields from Templates, with no ordering
    ''' applied, or -1 when the table is empty.
    ''' </summary>
    Public Shared Function GetFirstTemplateId() As Long
        Dim firstTemplateId As Long = -1

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open("Select * from Templates")
        If Not rs.EOF Then
            firstTemplateId = rs.Fields("templateid").Value
        End If
        Return firstTemplateId
    End Function

    ''' <summary>
    ''' Looks up the name in TemplateCategories by catid through cDatabase.GetDBValue.
    ''' </summary>
    Shared Function GetCategoryNameForId(ByVal CategoryId As Long) As String
        Dim db As New cDatabase
        Return db.GetDBValue("TemplateCategories", "CategoryName", " catid=" & CategoryId.ToString)
    End Function

    ''' <summary>
    ''' Returns "" when no Templates row has this id.
    ''' </summary>
    Shared Function GetTemplateString(ByVal templateid As Long) As String
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open("Select TemplateString from Templates where TemplateId=" & templateid.ToString)
        GetTemplateString = ""
        If Not rs.EOF Then
            GetTemplateString = rs.Fields("TemplateString").Value
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Rebuilds service template objects from every Templates row. The array grows by ReDim
    ''' Preserve to ctr+1 on each row, so after n rows its upper bound is n and the last slot stays
    ''' empty. For example, 3 rows give 4 slots with indexes 0 to 2 filled, which suits callers that
    ''' loop to the upper bound minus 1. With no rows the result is Nothing.
    ''' </summary>
    Public Function GetAllTemplates() As DalriRa.DalriRaWS.TemplateType()
        Dim rs As New Recordset
        Dim ctr As Integer
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open("Select * from Templates ")
        GetAllTemplates = Nothing
        Do While Not rs.EOF
            ReDim Preserve GetAllTemplates(ctr + 1)
            Dim tTemplate As New DalriRa.DalriRaWS.TemplateType
            ' Null text columns fall back to "" and a null CreationDate to the current time.
            ' Downloads, Rating, Version, TemplateId and CatId are assigned directly, so those
            ' columns must not be null. TemplateString is not loaded here; GetTemplateString reads
            ' it separately.
            tTemplate.Author = IIf(rs.Fields("Author").Value Is DBNull.Value, "", rs.Fields("Author").Value)
            tTemplate.CreationDate = IIf(rs.Fields("CreationDate").Value Is DBNull.Value, Now, rs.Fields("CreationDate").Value)
            tTemplate.Downloads = rs.Fields("Downloads").Value
            tTemplate.PicFilename = IIf(rs.Fields("PicFilename").Value Is DBNull.Value, "", rs.Fields("PicFilename").Value)
            tTemplate.Rating = rs.Fields("Rating").Value
            tTemplate.TemplateFilename = IIf(rs.Fields("TemplateFilename").Value Is DBNull.Value, "", rs.Fields("TemplateFilename").Value)
            tTemplate.Version = rs.Fields("Version").Value
            tTemplate.TemplateId = rs.Fields("TemplateId").Value
            tTemplate.CatId = rs.Fields("CatId").Value
            tTemplate.Keywords = IIf(rs.Fields("Keywords").Value Is DBNull.Value, "", rs.Fields("Keywords").Value)
            GetAllTemplates.SetValue(New DalriRa.DalriRaWS.TemplateType, ctr)
            GetAllTemplates.SetValue(tTemplate, ctr)
            ctr = ctr + 1
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Uses the same row-to-object mapping and trailing empty slot as GetAllTemplates, limited to
    ''' rows whose catid matches.
    ''' </summary>
    Public Function GetTemplatesForCategory(ByVal catid As Long) As DalriRa.DalriRaWS.TemplateType()
        Dim rs As New Recordset
        Dim ctr As Integer
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic

        rs.Open("Select * from Templates where templates.catid=" & catid.ToString)
        GetTemplatesForCategory = Nothing
        Do While Not rs.EOF
            ReDim Preserve GetTemplatesForCategory(ctr + 1)
            Dim tTemplate As New DalriRa.DalriRaWS.TemplateType
            tTemplate.Author = IIf(rs.Fields("Author").Value Is DBNull.Value, "", rs.Fields("Author").Value)
            tTemplate.CreationDate = IIf(rs.Fields("CreationDate").Value Is DBNull.Value, Now, rs.Fields("CreationDate").Value)
            tTemplate.Downloads = rs.Fields("Downloads").Value
            tTemplate.PicFilename = IIf(rs.Fields("PicFilename").Value Is DBNull.Value, "", rs.Fields("PicFilename").Value)
            tTemplate.Rating = rs.Fields("Rating").Value
            tTemplate.TemplateFilename = IIf(rs.Fields("TemplateFilename").Value Is DBNull.Value, "", rs.Fields("TemplateFilename").Value)
            tTemplate.Version = rs.Fields("Version").Value
            tTemplate.TemplateId = rs.Fields("TemplateId").Value
            tTemplate.CatId = rs.Fields("CatId").Value
            If rs.Fields("keywords").Value IsNot DBNull.Value Then
                tTemplate.Keywords = rs.Fields("Keywords").Value
            Else
                tTemplate.Keywords = ""
            End If
            GetTemplatesForCategory.SetValue(New DalriRa.DalriRaWS.TemplateType, ctr)
            GetTemplatesForCategory.SetValue(tTemplate, ctr)
            ctr = ctr + 1
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Returns a new, unfilled object when no row has this id, never Nothing. Callers must
    ''' therefore check its fields rather than test for Nothing.
    ''' </summary>
    Public Function GetTemplateDetails(ByVal templateid As Long) As DalriRa.DalriRaWS.TemplateType
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open("Select * from Templates where templateid=" & templateid.ToString)
        Dim tTemplate As New DalriRa.DalriRaWS.TemplateType
        If Not rs.EOF Then
            tTemplate.Author = IIf(rs.Fields("Author").Value Is DBNull.Value, "", rs.Fields("Author").Value)
            tTemplate.CreationDate = IIf(rs.Fields("CreationDate").Value Is DBNull.Value, Now, rs.Fields("CreationDate").Value)
            tTemplate.Downloads = rs.Fields("Downloads").Value
            tTemplate.PicFilename = IIf(rs.Fields("PicFilename").Value Is DBNull.Value, "", rs.Fields("PicFilename").Value)
            tTemplate.Rating = rs.Fields("Rating").Value
            tTemplate.TemplateFilename = IIf(rs.Fields("TemplateFilename").Value Is DBNull.Value, "", rs.Fields("TemplateFilename").Value)
            tTemplate.Version = rs.Fields("Version").Value
            tTemplate.TemplateId = rs.Fields("TemplateId").Value
            tTemplate.CatId = rs.Fields("CatId").Value
            If rs.Fields("Keywords").Value IsNot DBNull.Value Then
                tTemplate.Keywords = rs.Fields("Keywords").Value
            Else
                tTemplate.Keywords = ""
            End If

        End If
        rs.Close()
        Return tTemplate
    End Function

    ''' <summary>
    ''' Returns only categories that have at least one template, because the join on catid drops
    ''' empty ones. DISTINCT collapses the repeat per template, and rows are sorted by name. The
    ''' array is sized by the static cursor's RecordCount, so its upper bound equals the count and
    ''' one slot stays empty: 3 categories fill indexes 0 to 2 and leave index 3 empty.
    ''' </summary>
    Public Function GetCategories() As DalriRa.DalriRaWS.CategoryType()
        Dim i As Integer

        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open("Select DISTINCT TemplateCategories.CatId, TemplateCategories.CategoryName from TemplateCategories, templates where templates.catid=templatecategories.catid order by TemplateCategories.CategoryName ASC")
        i = 0
        ReDim GetCategories(rs.RecordCount)
        Do While Not rs.EOF
            Dim cat As New DalriRa.DalriRaWS.CategoryType
            ' Ordinals 0 and 1 follow the Select list: CatId, then CategoryName.
            cat.CatId = rs.Fields(0).Value
            cat.CategoryName = rs.Fields(1).Value
            GetCategories.SetValue(cat, i)
            i = i + 1
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Holds the text for one listing. AuctionTitle fills {AUCTION_TITLE}, AuctionDescription fills
    ''' {MAIN_DESCRIPTION}, and MainText fills {MP_TEXT} or the built description cell. An empty
    ''' PaymentDetails, ReturnsPolicy or AdditionalInformation deletes its marked block instead of
    ''' being substituted.
    ''' </summary>
    Public Structure TemplateItemType
        Dim AuctionTitle As String
        Dim AuctionDescription As String
        Dim PaymentDetails As String
        Dim ReturnsPolicy As String
        Dim AdditionalInformation As String
        Dim ListingType As TemplateListingType
        Dim MainText As String
    End Structure

    ''' <summary>
    ''' Describes one entry of a multiple-items listing. PicImageFilename is the local picture that
    ''' is checked and read for previews, ImageRotated is passed to RotateImage.DoRotate, and
    ''' UploadedFilename is the address placed in live HTML.
    ''' </summary>
    Public Structure DescItemsType
        Dim Title As String
        Dim Description As String
        Dim PicImageFilename As String
        Dim picimage As System.Drawing.Image
        Dim UploadedFilename As String
        Dim ImageRotated As Integer
        Dim GalleryImage As Boolean
        Dim LocalFilename As String
    End Structure

    Public Structure MultiPicsType
        Dim Filename As String
        Dim Rotate As Integer
        Dim LocalFilename As String
        Dim RemoteFilename As String
        Dim ImageIndex As Integer
        Dim PicImage As System.Drawing.Image
    End Structure

    ''' <summary>
    ''' Fills a template from DescItems for a preview whose pictures are linked as local BMP files.
    ''' When DescItems is Nothing, Return False is converted to the String "False", not "". The item
    ''' chosen by GetCheckedGalleryItem becomes {MAIN_IMAGE_FILENAME}, and each item from index 0 to
    ''' the upper bound minus 1 gets its own copy of the repeat section.
    ''' </summary>
    Public Function AddTemplateItemFromDBRemoved(ByVal TemplateItemTitles As TemplateItemType, ByVal TemplateHTML As String) As String
        ' Simplifies titles, pics, descriptions of item in template

        Dim srsSeagateStudio As String
        Dim BMPPicImage As System.Drawing.Bitmap
        Dim ctr As Integer

        ctr = 0
        If DescItems Is Nothing Then Return False

        LastTemplate.TemplateString = TemplateHTML

        ReplaceBracketed(TemplateHTML, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
        ReplaceBracketed(TemplateHTML, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)

        ' Get Multipics item and replace image (from multipics)
        ctr = GetCheckedGalleryItem(DescItems)

        srsSeagateStudio = DescItems(ctr).UploadedFilename

        ' The picture is rotated on a clone, and the rotated bitmap is cloned again before it is
        ' disposed, so the image that gets saved outlives the bitmap DoRotate returned.
        BMPPicImage = Bitmap.FromFile(DescItems(ctr).PicImageFilename)
        Dim rotateIt As New RotateImage
        Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
        BMPPicImage = rotateIt.DoRotate(vpicimage, DescItems(ctr).ImageRotated)
        vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
        BMPPicImage.Dispose()
        ' The BMP sits beside the source with .jpg or .JPG swapped; for example, C:\pics\a.jpg
        ' becomes C:\pics\a.BMP.
        Dim BMPPicFilename As String = Replace(Replace(DescItems(ctr).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
        ' An older BMP is deleted before saving. A failed delete or save is ignored, and the HTML
        ' still links the BMP path.
        If System.IO.File.Exists(BMPPicFilename) Then
            Try
                Kill(BMPPicFilename)
            Catch ex As Exception

            End Try

        End If

        Try
            vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
        Catch ex As Exception
        End Try
        vpicimage.Dispose()
        BMPPicFilename = "file:///" & BMPPicFilename
        ReplaceBracketed(TemplateHTML, "{MAIN_IMAGE_FILENAME}", BMPPicFilename)

        ' An empty policy text removes its whole <!--NAME--> to <!--/NAME--> block through
        ' DeleteBit, so any wrapper markup goes with it. A non-empty one replaces the {NAME}
        ' token.
        If TemplateItemTitles.PaymentDetails = "" Then
            DeleteBit(TemplateHTML, "PAYMENT_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
        End If
        If TemplateItemTitles.ReturnsPolicy = "" Then
            DeleteBit(TemplateHTML, "RETURNS_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
        End If
        If TemplateItemTitles.AdditionalInformation = "" Then
            DeleteBit(TemplateHTML, "ADDITIONAL_INFORMATION")
        Else
            ReplaceBracketed(TemplateHTML, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
        End If

        ' GetRepeatSection supplies the fragment repeated per item. Each copy gets its own title,
        ' description and picture, and the joined copies then replace {REPEATED_SECTION}.
        Dim RepeatSection As String = GetRepeatSection(TemplateHTML)
        Dim newRepeatSection As String = ""
        Dim CombinedText As String = ""
        Dim ctr2 As Integer
        Dim tempHTML As String

        ' The loop stops at the upper bound minus 1, so an array whose upper bound is 3
        ' contributes items 0, 1 and 2.
        For ctr2 = 0 To UBound(DescItems) - 1
            BMPPicFilename = DescItems(ctr2).PicImageFilename
            BMPPicImage = Bitmap.FromFile(DescItems(ctr2).PicImageFilename)
            vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
            BMPPicImage = rotateIt.DoRotate(vpicimage, DescItems(ctr2).ImageRotated)
            vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
            BMPPicImage.Dispose()

            BMPPicFilename = Replace(Replace(DescItems(ctr2).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
            Try
                If System.IO.File.Exists(BMPPicFilename) Then
                    Kill(BMPPicFilename)
                End If

            Catch ex As Exception

            End Try
            Try
                vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
            Catch ex As Exception

            End Try
            vpicimage.Dispose()
            BMPPicFilename = "file:///" & BMPPicFilename
            tempHTML = RepeatSection
            ReplaceBracketed(tempHTML, "{IMAGE_TITLE}", DescItems(ctr2).Title)
            ReplaceBracketed(tempHTML, "{IMAGE_DESCRIPTION}", DescItems(ctr2).Description)
            ReplaceBracketed(tempHTML, "{IMAGE_FILENAME}", BMPPicFilename)
            CombinedText = CombinedText & tempHTML
        Next
        ReplaceBracketed(TemplateHTML, "{REPEATED_SECTION}", CombinedText)


        Return TemplateHTML

    End Function

    ''' <summary>
    ''' Returns the first lowercase &lt;SrchBit element whose text contains {MAIN_IMAGE_FILENAME},
    ''' cut at the first closing tag after its opening, or "" when none does. Each pass takes an
    ''' opening tag through the next &lt;/SrchBit&gt;, tests it, and continues in the text after
    ''' that closing tag. Nesting is not balanced: for
    ''' &lt;div&gt;&lt;div&gt;{MAIN_IMAGE_FILENAME}&lt;/div&gt;&lt;/div&gt; the result is
    ''' &lt;div&gt;&lt;div&gt;{MAIN_IMAGE_FILENAME}&lt;/div&gt;. Uppercase &lt;DIV tags are not
    ''' matched.
    ''' </summary>
    Public Shared Function GetReplaceSection(ByVal html As String, ByVal SrchBit As String, ByVal InsertString As String) As String
        Dim SrchHTML As String = ""
        Dim newHTML As String = html
        SrchHTML = html
        Do While True
            If InStr(newHTML, "<" & SrchBit.ToLower) = 0 Then Return ""
            newHTML = Mid(newHTML, InStr(newHTML, "<" & SrchBit.ToLower))
            ' The cut length is the position of </SrchBit plus its length, which keeps the closing
            ' tag and its >. For <div>x</div> the tag starts at 7, and 7+5 gives all 12
            ' characters.
            newHTML = Mid(newHTML, 1, InStr(newHTML, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length)
            ' The remaining text starts just past the > of that closing tag; in the same example
            ' it starts at position 13, where the next pass searches.
            SrchHTML = Mid(SrchHTML, InStr(SrchHTML, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length + 1)
            If InStr(newHTML, "{MAIN_IMAGE_FILENAME}") Then
                Exit Do
            Else
                If InStr(newHTML, "<" & SrchBit.ToLower) = 0 Then
                    Return ""
                End If
                newHTML = SrchHTML
            End If

        Loop

        Return newHTML

    End Function

    ''' <summary>
    ''' Builds a multi-picture preview from the eight SelectedPics slots. Each slot with a Filename
    ''' gets a rotated BMP beside its LocalFilename. The gallery fragment from
    ''' TemplateInfo.MultiPicsIndex is filled and swapped in for the template's div that holds
    ''' {MAIN_IMAGE_FILENAME}. A main-text row is added when the MP text marker is absent, then the
    ''' repeat section and empty policy blocks are removed. Returns "" when TemplateInfo has no row.
    ''' </summary>
    Public Function AddTPMPRemoved(ByVal TemplateItemTitles As TemplateItemType, ByVal TemplateHTML As String) As String
        ' Simplifies titles, pics, descriptions of item in template


        Dim BMPPicImage As System.Drawing.Bitmap
        Dim ctr As Integer
        Dim ctr2 As Integer

        ctr = 0
        LastTemplate.TemplateString = TemplateHTML

        ReplaceBracketed(TemplateHTML, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
        ReplaceBracketed(TemplateHTML, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)

        Dim rotateIt As New RotateImage
        Dim BMPPicFilename As String
        ' SelectedPics needs at least eight slots, indexes 0 to 7; slots with an empty Filename
        ' are skipped.
        For ctr2 = 0 To 7
            If SelectedPics(ctr2).Filename <> "" Then
                BMPPicImage = Bitmap.FromFile(SelectedPics(ctr2).LocalFilename)
                Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage = rotateIt.DoRotate(vpicimage, SelectedPics(ctr2).Rotate)
                vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage.Dispose()
                BMPPicFilename = Replace(Replace(SelectedPics(ctr2).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
                If System.IO.File.Exists(BMPPicFilename) Then
                    Try
                        Kill(BMPPicFilename)
                    Catch ex As Exception

                    End Try

                End If

                Try
                    vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
                Catch ex As Exception

                End Try
                vpicimage.Dispose()
            End If
        Next
        BMPPicFilename = "file:///" & BMPPicFilename

        ' Copy from TPMP
        Dim ADORes As Recordset
        Dim SQL As String
        ADORes = New Recordset()
        ADORes.ActiveConnection = cnn
        ADORes.CursorType = CursorTypeEnum.adOpenStatic
        SQL = "Select * from TemplateInfo"
        ADORes.Open(SQL)

        Dim MultiPicsPart As String
        If Not ADORes.EOF Then
            MultiPicsPart = IIf(ADORes.Fields("MultiPicsIndex").Value Is DBNull.Value, "", ADORes.Fields("MultiPicsIndex").Value)
        Else
            Return ""
        End If
        ADORes.Close()

        ' iRepeatSection is the div to replace. A result of "" means the template has no such div,
        ' and the gallery step is skipped.
        Dim iRepeatSection As String = GetReplaceSection(TemplateHTML, "div", MultiPicsPart)

        ' Only replace if its a TPMP template
        Dim ImageCtr As Integer = 1
        If iRepeatSection <> "" Then

            ReplaceBracketed(MultiPicsPart, "{MAIN_IMAGE_FILENAME}", "file:///" & Replace(Replace(Replace(SelectedPics(0).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP"), "\", "/"))
            For ctr2 = 0 To 7
                If SelectedPics(ctr2).LocalFilename <> "" Then
                    ' Used slots are numbered consecutively, so if only slots 0 and 3 are filled
                    ' they go to {IMAGE_1} and {IMAGE_2}.
                    ReplaceBracketed(MultiPicsPart, "{IMAGE_" & ImageCtr.ToString & "}", "file:///" & Replace(Replace(Replace(SelectedPics(ctr2).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP"), "\", "/"))
                    ' Each image's markup sits in a comment opened by <!--image_N. The first -->
                    ' after that marker is cut out and then the marker itself is removed, so the
                    ' markup becomes live: <!--image_1<img src=x>--> turns into <img src=x>. If
                    ' the marker is absent, PicStart is 0, which InStr rejects with an error.
                    Dim PicStart As Integer = InStr(MultiPicsPart, "<!--image_" & ImageCtr.ToString)
                    Dim PicEnd As Integer = InStr(PicStart, MultiPicsPart, "-->")
                    Dim Temp As String = MultiPicsPart
                    Temp = Mid(Temp, 1, PicEnd - 1)
                    Temp = Temp & Mid(MultiPicsPart, PicEnd + "-->".Length)
                    MultiPicsPart = Temp
                    MultiPicsPart = Replace(MultiPicsPart, "<!--image_" & ImageCtr.ToString, "")
                    ImageCtr = ImageCtr + 1
                End If
            Next

            ' Every occurrence of the found div text is replaced by the filled fragment.
            TemplateHTML = Replace(TemplateHTML, iRepeatSection, MultiPicsPart)
        End If


        ' For templates without the MP text marker, a main-text row is built. The HTML from the
        ' last <tr> before the repeat-section marker up to that marker is copied without <hr>, and
        ' its empty centred two-column cell is replaced by the <td> holding {IMAGE_DESCRIPTION},
        ' widened to colspan 2. The copy is then inserted just before the repeat section.
        If InStr(TemplateHTML, "<!--Start_of_MP_Text-->") = 0 Then
            Dim FirstImage As Integer
            FirstImage = InStr(TemplateHTML, "<!--Start_of_Repeat_Section-->")
            Dim RepeatStart As Integer = InStrRev(TemplateHTML, "<tr>", FirstImage)
            Dim NewHtml As String
            NewHtml = Mid(TemplateHTML, RepeatStart, FirstImage - RepeatStart)
            If InStr(NewHtml, "<hr>") > 0 Then
                NewHtml = Replace(NewHtml, "<hr>", "")
            End If

            Dim DescStart As Integer = InStr(TemplateHTML, "{IMAGE_DESCRIPTION}")
            Dim DescTDStart As Integer = InStrRev(TemplateHTML, "<td>", DescStart)
            Dim TempText As String = Mid(TemplateHTML, DescTDStart)
            TempText = Mid(TempText, 1, InStr(TempText, "</td>") + "</td>".Length)
            TempText = Replace(TempText, "<td>", "<td colspan=""2"">")
            NewHtml = Replace(NewHtml, "<td colspan=""2"" align=""center"" valign=""middle""></td>", TempText)
            TemplateHTML = TemplateHTML.Insert(FirstImage - 1, NewHtml)
            ' The copied cell comes from the repeat section, so that section can only be cut after
            ' this step. This replacement also reaches the tokens still inside the repeat section,
            ' which vanish with the cut.
            ReplaceBracketed(TemplateHTML, "{IMAGE_DESCRIPTION}", TemplateItemTitles.MainText)
        End If

        ' Cuts from the repeat-section start marker through the end marker and one following
        ' character, as RemoveSection does, but without RemoveSection's check that both markers
        ' exist.
        Dim StartPos1 As Integer = InStr(TemplateHTML, "<!--Start_of_Repeat_Section-->")
        Dim EndPos3 = InStr(TemplateHTML, "<!--End_of_Repeat_Section-->") + "<!--End_of_Repeat_Section-->".Length + 1
        Dim Temp2 = Mid(TemplateHTML, 1, StartPos1 - 1)
        Temp2 = Temp2 & Mid(TemplateHTML, EndPos3)
        TemplateHTML = Temp2

        If TemplateItemTitles.PaymentDetails = "" Then
            DeleteBit(TemplateHTML, "PAYMENT_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
        End If
        If TemplateItemTitles.ReturnsPolicy = "" Then
            DeleteBit(TemplateHTML, "RETURNS_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
        End If
        If TemplateItemTitles.AdditionalInformation = "" Then
            DeleteBit(TemplateHTML, "ADDITIONAL_INFORMATION")
        Else
            ReplaceBracketed(TemplateHTML, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
        End If


        Return TemplateHTML

    End Function

    ''' <summary>
    ''' Runs the same preview steps as AddTemplateItemFromDBRemoved, except that the template text
    ''' comes from LoadTemplate(TemplateName). The per-item BMPs are saved without deleting older
    ''' files and without catching errors, so a failed save ends the call with an exception. When
    ''' DescItems is Nothing the result is the string "False".
    ''' </summary>
    Public Function AddTemplateItem(ByVal TemplateItemTitles As TemplateItemType, ByVal TemplateName As String) As String
        ' Simplifies titles, pics, descriptions of item in template

        Dim srsSeagateStudio As String
        Dim BMPPicImage As System.Drawing.Bitmap
        Dim ctr As Integer

        ctr = 0
        If DescItems Is Nothing Then Return False

        Dim strTemplateDir As String = "http://www.listingtemplates.example/UploadDownloadService/Upload/"
        Dim tempHTML As String
        Dim sNewHTMLPage As String = TemplateName
        Dim TemplateString As String
        Dim MPTemplateString As String

        ' LastTemplate keeps the loaded text before any token is filled.
        TemplateString = LoadTemplate(sNewHTMLPage)
        LastTemplate.TemplateString = TemplateString

        ReplaceBracketed(TemplateString, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
        ReplaceBracketed(TemplateString, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)

        ' Get Multipics item and replace image (from multipics)
        ctr = GetCheckedGalleryItem(DescItems)

        srsSeagateStudio = DescItems(ctr).UploadedFilename

        BMPPicImage = Bitmap.FromFile(DescItems(ctr).PicImageFilename)
        Dim rotateIt As New RotateImage
        Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
        BMPPicImage = rotateIt.DoRotate(vpicimage, DescItems(ctr).ImageRotated)
        vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
        BMPPicImage.Dispose()
        Dim BMPPicFilename As String = Replace(Replace(DescItems(ctr).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
        If System.IO.File.Exists(BMPPicFilename) Then
            Try
                Kill(BMPPicFilename)
            Catch ex As Exception

            End Try

        End If

        Try
            vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
        Catch ex As Exception
        End Try
        vpicimage.Dispose()
        BMPPicFilename = "file:///" & BMPPicFilename
        ReplaceBracketed(TemplateString, "{MAIN_IMAGE_FILENAME}", BMPPicFilename)

        If TemplateItemTitles.PaymentDetails = "" Then
            DeleteBit(TemplateString, "PAYMENT_POLICY")
        Else
            ReplaceBracketed(TemplateString, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
        End If
        If TemplateItemTitles.ReturnsPolicy = "" Then
            DeleteBit(TemplateString, "RETURNS_POLICY")
        Else
            ReplaceBracketed(TemplateString, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
        End If
        If TemplateItemTitles.AdditionalInformation = "" Then
            DeleteBit(TemplateString, "ADDITIONAL_INFORMATION")
        Else
            ReplaceBracketed(TemplateString, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
        End If

        Dim RepeatSection As String = GetRepeatSection(TemplateString)
        Dim newRepeatSection As String = ""
        Dim CombinedText As String = ""
        Dim ctr2 As Integer

        For ctr2 = 0 To UBound(DescItems) - 1
            BMPPicFilename = DescItems(ctr2).PicImageFilename
            BMPPicImage = Bitmap.FromFile(DescItems(ctr2).PicImageFilename)
            vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
            BMPPicImage = rotateIt.DoRotate(vpicimage, DescItems(ctr2).ImageRotated)
            vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
            BMPPicImage.Dispose()

            BMPPicFilename = Replace(Replace(DescItems(ctr2).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
            vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
            vpicimage.Dispose()
            BMPPicFilename = "file:///" & BMPPicFilename
            tempHTML = RepeatSection
            ReplaceBracketed(tempHTML, "{IMAGE_TITLE}", DescItems(ctr2).Title)
            ReplaceBracketed(tempHTML, "{IMAGE_DESCRIPTION}", DescItems(ctr2).Description)
            ReplaceBracketed(tempHTML, "{IMAGE_FILENAME}", BMPPicFilename)
            CombinedText = CombinedText & tempHTML
        Next
        ReplaceBracketed(TemplateString, "{REPEATED_SECTION}", CombinedText)


        Return TemplateString

    End Function

    ''' <summary>
    ''' Gives each used slot among indexes 0 to 7 a remote name from GetRemoteImageFilename and
    ''' writes it back through the ByRef array for the caller's HTML. An empty name makes the result
    ''' False, but the loop carries on and still stores the empty name. g_UploadItemsPresent is set
    ''' True whatever the outcome.
    ''' </summary>
    Public Function SendAllImagesToHostMP(ByRef SelectedRPics() As cAddItem.MultiPicsType) As Boolean
        Dim ctr As Integer
        Dim ctr2 As Integer
        SendAllImagesToHostMP = True
        ctr = 0
        For ctr = 0 To 7
            If SelectedRPics(ctr).LocalFilename <> "" Then
                ctr2 = ctr2 + 1
            End If
        Next
        For ctr = 0 To 7
            If SelectedRPics(ctr).LocalFilename <> "" Then
                Dim newBMPFilename As String = ""
                newBMPFilename = GetRemoteImageFilename()
                If newBMPFilename = "" Then
                    SendAllImagesToHostMP = False
                End If
                SelectedRPics(ctr).RemoteFilename = newBMPFilename
            End If

        Next
        g_UploadItemsPresent = True
    End Function

    Function AddTemplateItemMultiItems(ByVal TemplateItemTitles As TemplateItemType, ByRef DescrItems() As DescItemsType, ByVal TemplateHTML As String, ByVal Prep As Boolean, ByVal Live As Boolean) As String
        ' Simplifies titles, pics, descriptions of item in template

        Dim srsSeagateStudio As String
        Dim BMPPicImage As System.Drawing.Bitmap
        Dim ctr As Integer
        Dim ImgSendOk As Boolean

        ctr = 0
        UploadedVideoFilename = ""
        ImgSendOk = True
        If DescrItems Is Nothing Then Return ""
        ' An upper bound of 0 means no items. The existence checks below also stop at the upper
        ' bound minus 1.
        If UBound(DescrItems) = 0 Then Return ""

        If System.IO.File.Exists(DescrItems(ctr).PicImageFilename) = False Then
            Return ""
        End If

        ' Check if all the pictures exist
        Dim ctr2 As Integer
        For ctr2 = 0 To UBound(DescrItems) - 1
            If System.IO.File.Exists(DescrItems(ctr2).PicImageFilename) = False Then Return ""
        Next

        ' Uploads happen before any HTML work, so a failure returns "" with nothing built. In
        ' Prep, the video link becomes the local FLV file instead.
        Try
            If Prep = False Then
                If Live Then
                    ImgSendOk = SendAllImagesToHost(DescrItems)

                    If ImgSendOk = False Then Return ""
                    UploadedVideoFilename = UploadVideoIfPresent()
                Else
                    ' Set images to be standard picture
                    For ctr2 = 0 To UBound(DescrItems) - 1
                        ' With neither Prep nor Live set, every item links the placeholder
                        ' address, and the ByRef array passes that change back to the caller.
                        DescrItems(ctr2).UploadedFilename = "http://www.listingtemplates.example/images/boxes.png"
                    Next
                End If
            Else
                If FLVFilename <> "" Then
                    UploadedVideoFilename = "file:///" & FLVFilename
                End If
            End If

        Catch ex As Exception
            Return ""
        End Try


        ' LastTemplate keeps the template as passed in, before the video block and placeholders go
        ' in.
        LastTemplate.TemplateString = TemplateHTML

        ' The video block is inserted before the token substitutions, so those also apply to any
        ' tokens inside it.
        InsertVideoHTML(TemplateHTML, UploadedVideoFilename)

        ReplaceBracketed(TemplateHTML, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
        ReplaceBracketed(TemplateHTML, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)

        '''''''''''''''''''''''''''''''''''''''''''''''''''' '
        ' Set repeated section from first image in multipics '
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Get first (or selected) Multipics item and replace image (from multipics)
        ctr = GetCheckedGalleryItem(DescrItems)

        ' In Prep the stored upload names are overwritten with the placeholder address, and the
        ' ByRef array carries this change to the caller.
        If Prep = True Then
            srsSeagateStudio = "http://www.listingtemplates.example/images/boxes.png"
            For ctr2 = 0 To UBound(DescrItems) - 1
                DescrItems(ctr2).UploadedFilename = "http://www.listingtemplates.example/images/boxes.png"
            Next

            If FLVFilename <> "" Then
                UploadedVideoFilename = "file:///" & FLVFilename
            End If
        End If


        ' The main picture is loaded outside the Try, so an unreadable file raises its error to
        ' the caller instead of returning "".
        BMPPicImage = Bitmap.FromFile(DescrItems(ctr).PicImageFilename)
        Dim rotateIt As New RotateImage
        Try
            If Prep Then
                Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage = rotateIt.DoRotate(vpicimage, DescrItems(ctr).ImageRotated)
                vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage.Dispose()
                Dim BMPPicFilename As String = Replace(Replace(DescrItems(ctr).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
                If System.IO.File.Exists(BMPPicFilename) Then
                    Try
                        Kill(BMPPicFilename)
                    Catch ex As Exception

                    End Try

                End If

                Try
                    vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
                Catch ex As Exception
                End Try
                vpicimage.Dispose()
                BMPPicFilename = "file:///" & BMPPicFilename
                ReplaceBracketed(TemplateHTML, "{MAIN_IMAGE_FILENAME}", BMPPicFilename)
            Else
                ' Outside Prep, the main image is the uploaded or placeholder address of the
                ' chosen item.
                ReplaceBracketed(TemplateHTML, "{MAIN_IMAGE_FILENAME}", DescrItems(ctr).UploadedFilename)
            End If
        Catch ex As Exception
            Return ""
        End Try


        ' The MP text section, which only AddTemplateItemMultiPics fills, is cut out here when
        ' both of its markers are present.
        RemoveSection(TemplateHTML, "MP_Text")

        If TemplateItemTitles.PaymentDetails = "" Then
            DeleteBit(TemplateHTML, "PAYMENT_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
        End If
        If TemplateItemTitles.ReturnsPolicy = "" Then
            DeleteBit(TemplateHTML, "RETURNS_POLICY")
        Else
            ReplaceBracketed(TemplateHTML, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
        End If
        If TemplateItemTitles.AdditionalInformation = "" Then
            DeleteBit(TemplateHTML, "ADDITIONAL_INFORMATION")
        Else
            ReplaceBracketed(TemplateHTML, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
        End If

        Dim RepeatSection As String = GetRepeatSection(TemplateHTML)
        Dim newRepeatSection As String = ""
        Dim CombinedText As String = ""
        Dim TempHTML As String

        ' Prep rewrites each picture as a BMP and links it locally, with newRepeatSection holding
        ' that BMP path rather than HTML. Otherwise each copy links the item's UploadedFilename.
        For ctr2 = 0 To UBound(DescrItems) - 1
            If Prep Then
                newRepeatSection = DescrItems(ctr2).PicImageFilename
                BMPPicImage = Bitmap.FromFile(DescrItems(ctr2).PicImageFilename)
                Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage = rotateIt.DoRotate(vpicimage, DescrItems(ctr2).ImageRotated)
                vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
                BMPPicImage.Dispose()

                newRepeatSection = Replace(Replace(DescrItems(ctr2).PicImageFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
                Try
                    If System.IO.File.Exists(newRepeatSection) Then
                        Kill(newRepeatSection)
                    End If

                Catch ex As Exception

                End Try
                Try
                    vpicimage.Save(newRepeatSection, System.Drawing.Imaging.ImageFormat.Bmp)
                Catch ex As Exception

                End Try
                vpicimage.Dispose()
                newRepeatSection = "file:///" & newRepeatSection
            End If

            TempHTML = RepeatSection
            ReplaceBracketed(TempHTML, "{IMAGE_TITLE}", DescrItems(ctr2).Title)
            ReplaceBracketed(TempHTML, "{IMAGE_DESCRIPTION}", DescrItems(ctr2).Description)
            If Prep Then
                ReplaceBracketed(TempHTML, "{IMAGE_FILENAME}", newRepeatSection)
            Else
                ReplaceBracketed(TempHTML, "{IMAGE_FILENAME}", DescrItems(ctr2).UploadedFilename)
            End If

            CombinedText = CombinedText & TempHTML
        Next
        ReplaceBracketed(TemplateHTML, "{REPEATED_SECTION}", CombinedText)

        Return TemplateHTML

    End Function

    ''' <summary>
    ''' Returns GetRemoteVideoFilename's result when FLVFilename is set, else "". The local
    ''' UploadedVideoFilename hides any outer variable of that name; callers assign the returned
    ''' value themselves.
    ''' </summary>
    Function UploadVideoIfPresent() As String
        ' Returns the uploaded video filename if necessary, else returns a blank string
        Dim UploadedVideoFilename As String = ""
        Dim newVideoFilename As String
        If FLVFilename <> "" Then
            newVideoFilename = ""
            newVideoFilename = GetRemoteVideoFilename()

            UploadedVideoFilename = newVideoFilename
        End If
        Return UploadedVideoFilename
    End Function

    ''' <summary>
    ''' Fills a multi-picture template from up to eight slots of SelectedRPics. Mode handling
    ''' matches AddTemplateItemMultiItems, except that uploads go through SendAllImagesToHostMP and
    ''' the placeholder for the non-Prep, non-Live mode goes to RemoteFilename. With two or more
    ''' pictures, the gallery fragment from TemplateInfo.MultiPicsIndex replaces {IMAGE_GALLERY} or
    ''' the div found by GetReplaceSection. The main text fills {MP_TEXT} or a built row. Any error
    ''' after the file check returns "".
    ''' </summary>
    Function AddTemplateItemMultiPics(ByVal TemplateItemTitles As TemplateItemType, ByRef SelectedRPics() As cAddItem.MultiPicsType, ByVal TemplateHTML As String, ByVal Prep As Boolean, ByVal Live As Boolean) As String
        ' Simplifies titles, pics, descriptions of item in template

        Dim srsSeagateStudio As String
        Dim BMPPicImage As System.Drawing.Bitmap
        Dim ctr As Integer
        Dim ImgSendOk As Boolean
        UploadedVideoFilename = ""

        ctr = 0
        ImgSendOk = True

        ' Only slots with a LocalFilename are checked, up to the upper bound minus 1. Later loops
        ' index 0 to 7, so the array needs at least eight slots.
        For ctr = 0 To UBound(SelectedRPics) - 1
            If SelectedRPics(ctr).LocalFilename IsNot Nothing AndAlso SelectedRPics(ctr).LocalFilename <> "" Then
                If System.IO.File.Exists(SelectedRPics(ctr).LocalFilename) = False Then Return ""
            End If
        Next


        '''''''''''''''''''''''''''''''''''''''''''' '
        ' Send pictures to host if not prep version '
        ''''''''''''''''''''''''''''''''''''''''''''
        Try
            If Prep = False Then
                If Live Then ' i.e. a live version, not a preview
                    ImgSendOk = SendAllImagesToHostMP(SelectedRPics)
                    If ImgSendOk = False Then Return ""
                    UploadedVideoFilename = UploadVideoIfPresent()
                Else
                    ' Set images to be standard picture
                    For ctr = 0 To 7
                        If SelectedRPics(ctr).LocalFilename <> "" Then
                            SelectedRPics(ctr).RemoteFilename = "http://www.listingtemplates.example/images/boxes.png"
                        End If
                    Next
                    If FLVFilename <> "" Then
                        UploadedVideoFilename = "file:///" & FLVFilename
                    End If
                End If
            End If

        Catch ex As Exception
            Return ""
        End Try

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' '
        ' Prepare A copy of the template (with file:// image names) and '
        ' Save it to the local app directory for previewing purposes   '
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        LastTemplate.TemplateString = TemplateHTML

        Dim BMPPicFilename As String
        Dim rotateIt As New RotateImage
        Try
            If Prep Then
                For ctr = 0 To 7
                    If SelectedRPics(ctr).LocalFilename <> "" Then
                        BMPPicImage = Bitmap.FromFile(SelectedRPics(ctr).LocalFilename)
                        Dim vpicimage As System.Drawing.Image = CType(BMPPicImage.Clone(), System.Drawing.Image)
                        BMPPicImage = rotateIt.DoRotate(vpicimage, SelectedRPics(ctr).Rotate)
                        vpicimage = CType(BMPPicImage.Clone(), System.Drawing.Image)
                        BMPPicImage.Dispose()
                        BMPPicFilename = Replace(Replace(SelectedRPics(ctr).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP")
                        If System.IO.File.Exists(BMPPicFilename) Then
                            Try
                                Kill(BMPPicFilename)
                            Catch ex As Exception

                            End Try

                        End If

                        Try
                            vpicimage.Save(BMPPicFilename, System.Drawing.Imaging.ImageFormat.Bmp)
                        Catch ex As Exception

                        End Try
                        vpicimage.Dispose()
                    End If
                Next
                BMPPicFilename = "file:///" & BMPPicFilename
                If FLVFilename <> "" Then
                    UploadedVideoFilename = "file:///" & FLVFilename
                End If
            End If
            ' Prep also sets slot 0's RemoteFilename to the placeholder, which the ByRef array
            ' passes to the caller.
            If Prep Then
                SelectedRPics(0).RemoteFilename = "http://www.listingtemplates.example/images/boxes.png"
            End If

            ' Copy from TPMP
            Dim ADORes As Recordset
            Dim SQL As String
            ADORes = New Recordset()
            ADORes.ActiveConnection = cnn
            ADORes.CursorType = CursorTypeEnum.adOpenStatic
            SQL = "Select * from TemplateInfo"
            ADORes.Open(SQL)

            Dim MultiPicsPart As String
            If Not ADORes.EOF Then
                MultiPicsPart = IIf(ADORes.Fields("MultiPicsIndex").Value Is DBNull.Value, "", ADORes.Fields("MultiPicsIndex").Value)
            Else
                Return ""
            End If
            ADORes.Close()

            ' An empty gallery column triggers a refresh and a re-read. The first call's result is
            ' overwritten, so only GetGalleryView24's outcome decides whether to continue, and a
            ' still-empty MultiPicsIndex returns "".
            If MultiPicsPart = "" Then
                ImgSendOk = getCurrentGalleryView()
                ImgSendOk = GetGalleryView24()
                If ImgSendOk = False Then
                    Return ""
                Else
                    ADORes.Open(SQL)
                    If Not ADORes.EOF Then
                        MultiPicsPart = ADORes.Fields("MultiPicsIndex").Value
                    Else
                        Return ""
                    End If
                    ADORes.Close()
                    If MultiPicsPart = "" Then Return ""
                End If
            End If

            InsertVideoHTML(TemplateHTML, UploadedVideoFilename)

            '''''''''''''''''''''''''''''''' '
            ' Replace Auction Title/Body    '
            ' Main Image, MP_Text, Repeat_ '
            ' Section, Policies & Info     '
            ''''''''''''''''''''''''''''''''
            If TemplateItemTitles.AuctionTitle = "" Then
                ' Shown for an empty title; the build still continues, and {AUCTION_TITLE} is
                ' simply removed.
                MsgBox("Internal Error")
            End If

            ReplaceBracketed(TemplateHTML, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
            ReplaceBracketed(TemplateHTML, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)
            Dim iRepeatSection As String
            ' A template can mark the gallery spot with the {IMAGE_GALLERY} token, which then
            ' becomes the text to replace; otherwise the div from GetReplaceSection is used.
            If InStr(TemplateHTML, "{IMAGE_GALLERY}") > 0 Then
                iRepeatSection = "{IMAGE_GALLERY}"
            Else
                iRepeatSection = GetReplaceSection(TemplateHTML, "div", MultiPicsPart)
            End If

            Dim ImageCtr1, ImagesPresent As Integer


            ' Only replace if its a TPMP template
            ImageCtr1 = 1


            ' ImagesPresent counts slots with a Filename, while the filling loops test
            ' LocalFilename.
            ImagesPresent = 0
            For ImageCtr1 = 0 To 7
                If SelectedRPics(ImageCtr1).Filename <> "" Then
                    ImagesPresent = ImagesPresent + 1
                End If
            Next
            ImageCtr1 = 1
            If iRepeatSection <> "" Then
                If Prep Then
                    ' With two or more pictures, the gallery fragment is filled and swapped in.
                    ' With one or none, only {MAIN_IMAGE_FILENAME} in the template itself gets
                    ' slot 0, and the gallery spot is left as it is.
                    If ImagesPresent > 1 Then
                        ReplaceBracketed(MultiPicsPart, "{MAIN_IMAGE_FILENAME}", "file:///" & Replace(Replace(Replace(SelectedRPics(0).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP"), "\", "/"))
                        For ctr = 0 To 7
                            If SelectedRPics(ctr).LocalFilename <> "" Then
                                ReplaceBracketed(MultiPicsPart, "{IMAGE_" & ImageCtr1.ToString & "}", "file:///" & Replace(Replace(Replace(SelectedRPics(ctr).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP"), "\", "/"))
                                ' Uses the same marker unwrapping as AddTPMPRemoved. A missing
                                ' <!--image_N marker raises an error here, which the outer Catch
                                ' turns into a "" result.
                                Dim PicStart As Integer = InStr(MultiPicsPart, "<!--image_" & ImageCtr1.ToString)
                                Dim PicEnd As Integer = InStr(PicStart, MultiPicsPart, "-->")
                                Dim Temp As String = MultiPicsPart
                                Temp = Mid(Temp, 1, PicEnd - 1)
                                Temp = Temp & Mid(MultiPicsPart, PicEnd + "-->".Length)
                                MultiPicsPart = Temp
                                MultiPicsPart = Replace(MultiPicsPart, "<!--image_" & ImageCtr1.ToString, "")

                                ' Set WIDTH_HEIGHT replacements based
                                If SelectedRPics(ctr).PicImage.Width > SelectedRPics(ctr).PicImage.Height Then
                                    ' Reached when Width exceeds Height, for example 800 by 600; a
                                    ' 600 by 800 or square picture takes the height="100" branch.
                                    ' PicImage must be set for each used slot, or the resulting
                                    ' error makes the method return "".
                                    MultiPicsPart = Replace(MultiPicsPart, "{WIDTH_HEIGHT_" & ImageCtr1.ToString & "}", " width=""100"" ")
                                Else
                                    MultiPicsPart = Replace(MultiPicsPart, "{WIDTH_HEIGHT_" & ImageCtr1.ToString & "}", " height=""100"" ")
                                End If

                                ImageCtr1 = ImageCtr1 + 1
                            End If
                        Next

                        TemplateHTML = Replace(TemplateHTML, iRepeatSection, MultiPicsPart)
                    Else
                        ReplaceBracketed(TemplateHTML, "{MAIN_IMAGE_FILENAME}", "file:///" & Replace(Replace(Replace(SelectedRPics(0).LocalFilename, ".JPG", ".BMP"), ".jpg", ".BMP"), "\", "/"))
                    End If
                Else
                    If ImagesPresent > 1 Then
                        ReplaceBracketed(MultiPicsPart, "{MAIN_IMAGE_FILENAME}", Replace(SelectedRPics(0).RemoteFilename, "\", "/"))
                        For ctr = 0 To 7
                            If SelectedRPics(ctr).LocalFilename <> "" Then
                                ReplaceBracketed(MultiPicsPart, "{IMAGE_" & ImageCtr1.ToString & "}", Replace(SelectedRPics(ctr).RemoteFilename, "\", "/"))
                                Dim PicStart As Integer = InStr(MultiPicsPart, "<!--image_" & ImageCtr1.ToString)
                                Dim PicEnd As Integer = InStr(PicStart, MultiPicsPart, "-->")
                                Dim Temp As String = MultiPicsPart
                                Temp = Mid(Temp, 1, PicEnd - 1)
                                Temp = Temp & Mid(MultiPicsPart, PicEnd + "-->".Length)
                                MultiPicsPart = Temp
                                MultiPicsPart = Replace(MultiPicsPart, "<!--image_" & ImageCtr1.ToString, "")

                                ' Set WIDTH_HEIGHT replacements based
                                If SelectedRPics(ctr).PicImage.Width > SelectedRPics(ctr).PicImage.Height Then
                                    MultiPicsPart = Replace(MultiPicsPart, "{WIDTH_HEIGHT_" & ImageCtr1.ToString & "}", " width=""100"" ")
                                Else
                                    MultiPicsPart = Replace(MultiPicsPart, "{WIDTH_HEIGHT_" & ImageCtr1.ToString & "}", " height=""100"" ")
                                End If

                                ImageCtr1 = ImageCtr1 + 1
                            End If
                        Next
                        TemplateHTML = Replace(TemplateHTML, iRepeatSection, MultiPicsPart)
                    Else
                        ReplaceBracketed(TemplateHTML, "{MAIN_IMAGE_FILENAME}", Replace(SelectedRPics(0).RemoteFilename, "\", "/"))
                    End If
                End If
            End If

            ' Create main text here.
            ' Main image, description

            If InStr(TemplateHTML, "{MP_TEXT}") = 0 Then

                ' Changed for legacy TPMP templates
                Dim FirstImage As Integer ' start of repeat section
                ' For templates without {MP_TEXT}, a main-text row is built from the HTML between
                ' the last <tr> before the repeat-section marker and that marker, as in
                ' AddTPMPRemoved.
                FirstImage = InStr(TemplateHTML, "<!--Start_of_Repeat_Section-->")
                Dim RepeatStart As Integer = InStrRev(TemplateHTML, "<tr>", FirstImage)
                Dim NewHtml As String
                NewHtml = Mid(TemplateHTML, RepeatStart, FirstImage - RepeatStart)
                If InStr(NewHtml, "<hr>") > 0 Then
                    NewHtml = Replace(NewHtml, "<hr>", "")
                End If

                Dim DescStart As Integer = InStr(TemplateHTML, "{IMAGE_DESCRIPTION}")
                Dim DescTDStart As Integer
                DescTDStart = InStrRev(TemplateHTML, "<td>", DescStart)
                ' If no <td> precedes {IMAGE_DESCRIPTION}, MainText is inserted as plain text just
                ' before the last <hr> ahead of that token instead.
                If DescTDStart > 0 Then
                    Dim TempText As String = Mid(TemplateHTML, DescTDStart)
                    TempText = Mid(TempText, 1, InStr(TempText, "</td>") + "</td>".Length)
                    TempText = Replace(TempText, "<td>", "<td colspan=""2"">")
                    NewHtml = Replace(NewHtml, "<td colspan=""2"" align=""center"" valign=""middle""></td>", TempText)
                    TemplateHTML = TemplateHTML.Insert(FirstImage - 1, NewHtml)
                    ReplaceBracketed(TemplateHTML, "{IMAGE_DESCRIPTION}", TemplateItemTitles.MainText)
                Else
                    DescTDStart = InStrRev(TemplateHTML, "<hr>", DescStart)
                    TemplateHTML = TemplateHTML.Insert(DescTDStart - 1, TemplateItemTitles.MainText)
                End If
            Else
                ReplaceBracketed(TemplateHTML, "{MP_TEXT}", TemplateItemTitles.MainText)
            End If


            ' The repeat section is cut only after the main-text row has copied its description
            ' cell out of it.
            RemoveSection(TemplateHTML, "Repeat_Section")

            If TemplateItemTitles.PaymentDetails = "" Then
                DeleteBit(TemplateHTML, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(TemplateHTML, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
            End If
            If TemplateItemTitles.ReturnsPolicy = "" Then
                DeleteBit(TemplateHTML, "RETURNS_POLICY")
            Else
                ReplaceBracketed(TemplateHTML, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
            End If
            If TemplateItemTitles.AdditionalInformation = "" Then
                DeleteBit(TemplateHTML, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(TemplateHTML, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
            End If
            Return TemplateHTML
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Cuts from &lt;!--NAME--&gt; through &lt;!--/NAME--&gt; plus one following character;
    ''' a&lt;!--X--&gt;b&lt;!--/X--&gt;#c becomes ac. A missing start marker gives Mid a length of
    ''' -1, which raises an error that is swallowed, so the string stays unchanged.
    ''' </summary>
    Shared Sub DeleteBit(ByRef HTMLString As String, ByVal ReplaceString As String)
        ' Delete section between <!--String--> and <!--/string-->

        Dim startString As String
        Dim endString As String

        startString = "<!--" & ReplaceString & "-->"
        endString = "<!--/" & ReplaceString & "-->"

        Try
            Dim temp As String
            temp = Mid(HTMLString, 1, InStr(HTMLString, startString) - 1)
            temp = temp & Mid(HTMLString, InStr(HTMLString, endString) + endString.Length + 1)
            HTMLString = temp
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves html unchanged unless both the start and end markers exist. Otherwise it cuts from
    ''' the first start marker through the first end marker and one following character, so only the
    ''' first pair is removed.
    ''' </summary>
    Shared Sub RemoveSection(ByRef html As String, ByVal SectionName As String)
        ' Removes the area between <!--Start_of_Section--> and <!--End_of_Section-->
        ' Used for Deleting the multiple item sections, and MP_Text (this was for the post 2.0.19 version)

        Dim StartPos As String = ""
        Dim EndPos As Object
        Dim newHtml As String


        If InStr(html, ("<!--Start_of_") & SectionName & "-->") = 0 Then Return
        If InStr(html, ("<!--End_of_") & SectionName & "-->") = 0 Then Return

        StartPos = InStr(html, ("<!--Start_of_") & SectionName & "-->")
        EndPos = InStr(html, ("<!--End_of_") & SectionName & "-->") + ("<!--End_of_" & SectionName & "-->").Length + 1

        newHtml = Mid(html, 1, StartPos - 1)
        newHtml = newHtml & Mid(html, EndPos)
        html = newHtml


    End Sub

    ''' <summary>
    ''' Passes FLVFilename and the given remote name to UploadVideo and returns its result, or ""
    ''' when there is no local video.
    ''' </summary>
    Private Function UploadVideoToHost(ByVal RemoteFilename As String) As String
        Dim ResultFilename As String = ""

        If FLVFilename <> "" Then
            ResultFilename = UploadVideo(FLVFilename, RemoteFilename)
        Else
            ResultFilename = ""
        End If
        Return ResultFilename


    End Function

    ''' <summary>
    ''' Puts the video block into Template, with its size and file name filled in, when FLVFilename
    ''' is set. If the cached VideoHTML is empty, it is fetched through GetVideoHTML and read back
    ''' from the first TemplateInfo row, and no row returns False. The block goes right after
    ''' &lt;body&gt; or &lt;BODY&gt;, or else right before the MP text start marker in either
    ''' spacing, using the first of these found. A template with none of them is left unchanged.
    ''' </summary>
    Private Function InsertVideoHTML(ByRef Template As String, ByVal VideoFilename As String) As Boolean
        Dim VidResult As Boolean

        If FLVFilename = "" Then Return True

        If VideoHTML = "" Then
            VidResult = GetVideoHTML()
            If VidResult Then
                Dim SQL As String = ""
                Dim ADORes As Recordset
                ADORes = New Recordset
                ADORes.ActiveConnection = cnn
                ADORes.CursorType = CursorTypeEnum.adOpenStatic
                SQL = "Select * from TemplateInfo"
                ADORes.Open(SQL)

                If Not ADORes.EOF Then
                    VideoHTML = ADORes.Fields("VideoHTML").Value
                Else
                    Return False
                End If
                ADORes.Close()
            End If
        End If

        ' Now should have the templates
        ' Change filename
        ' Insert into template
        Dim TempVideoHTML As String = VideoHTML
        Dim ReplaceByText As String

        Try
            If InStr(TempVideoHTML, "{VIDEO_WIDTH}") > 0 Then
                TempVideoHTML = Replace(TempVideoHTML, "{VIDEO_WIDTH}", VideoWidth)
            End If
            If InStr(TempVideoHTML, "{VIDEO_HEIGHT}") > 0 Then
                TempVideoHTML = Replace(TempVideoHTML, "{VIDEO_HEIGHT}", VideoHeight)
            End If
            TempVideoHTML = Replace(TempVideoHTML, "{VIDEO_NAME}", VideoFilename)

        Catch ex As Exception

        End Try

        ReplaceByText = "<body>"
        If InStr(Template, ReplaceByText) > 0 Then
            ' Replace acts on every occurrence of the tag, and the video follows each one after a
            ' line feed.
            Template = Replace(Template, ReplaceByText, ReplaceByText & vbLf & TempVideoHTML)
            Exit Function
        End If
        ReplaceByText = "<BODY>"
        If InStr(Template, ReplaceByText) > 0 Then
            Template = Replace(Template, ReplaceByText, ReplaceByText & vbLf & TempVideoHTML)
            Exit Function
        End If
        ReplaceByText = "<!--Start_of_MP_Text-->"
        If InStr(Template, ReplaceByText) > 0 Then
            Template = Replace(Template, ReplaceByText, TempVideoHTML & ReplaceByText)
            Exit Function
        End If
        ReplaceByText = "<!-- Start_of_MP_Text -->"
        If InStr(Template, ReplaceByText) > 0 Then
            Template = Replace(Template, ReplaceByText, TempVideoHTML & ReplaceByText)
            Exit Function
        End If

    End Function

End Class
