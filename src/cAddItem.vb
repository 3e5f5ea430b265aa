Imports eBay.Service.Call
Imports eBay.Service
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Imports eBay.Service.Core.Sdk
Imports System.IO

''' <summary>
''' Holds one listing in progress in addItem.Item, together with the free-text fields that fill the
''' description template. It moves that listing between three forms: an HTML description built from
''' a template and the picture list, the eBay SDK verify and add calls, and a tblSavedListings row.
''' That row stores its text columns in the delimited formats that saveListing writes and
''' loadListingAS reads back. Context must be set and Initialize called before any method touches
''' addItem; loadListingAS calls Initialize itself.
''' </summary>
Public Class cAddItem
    ''' <summary>
    ''' Owns the ItemType that every method here reads or fills. Initialize replaces it, so anything
    ''' set on the old item is lost.
    ''' </summary>
    Public addItem As AddItemCall
    ''' <summary>
    ''' Passed to every SDK call created here. addCrossBorderTrade overwrites it with
    ''' cContext.Context, and so does loadListingAS when the saved row has cross-border trade set.
    ''' </summary>
    Public Context As ApiContext
    ''' <summary>
    ''' makeDescription substitutes this into {AUCTION_TITLE} twice: once at the start and again at
    ''' the end, so tokens that arrive with the gallery or body text are also filled.
    ''' </summary>
    Public txtAuctionTitle As String = ""
    ''' <summary>
    ''' Substituted into the {MAIN_DESCRIPTION} placeholder of the template.
    ''' </summary>
    Public txtMainDescription As String = ""
    ''' <summary>
    ''' Body text of the listing. It goes into {MP_TEXT} or {IMAGE_DESCRIPTION}, depending on which
    ''' placeholder the template offers. saveListing stores it with double quotes turned into single
    ''' quotes.
    ''' </summary>
    Public txtAuctionDescription As String = ""
    ''' <summary>
    ''' When empty, makeDescription deletes the PAYMENT_POLICY part of the template instead of
    ''' filling it. The returns and additional-information fields below follow the same rule.
    ''' </summary>
    Public txtPaymentPolicy As String = ""
    Public txtReturnsPolicy As String = ""
    Public txtAdditionalInformation As String = ""
    Public txtFLVFilename As String = ""
    ''' <summary>
    ''' Replaces any {USER_NAME} token that is still in the description after the tracker text has
    ''' been added, in both listItem and listItemAS.
    ''' </summary>
    Public currentUserName As String = ""
    ''' <summary>
    ''' Saved with the listing and restored by loadListingAS.
    ''' </summary>
    Public intPreferenceId As Integer = 0
    ''' <summary>
    ''' Selects the template that makeDescription loads through cTemplates.GetTemplateString.
    ''' </summary>
    Public intTemplateId As Integer = 0
    ''' <summary>
    ''' Picture list as records ending in "|", each holding six comma fields: local path, name,
    ''' remote path, width, height, rotation. For example,
    ''' "C:\p\a_resized.jpg,a,~\img\a_1.jpg,400px,300px,90|" is one picture. The trailing bar
    ''' matters because handlePictures skips the last split element.
    ''' </summary>
    Public txtPictures As String = ""
    ''' <summary>
    ''' A 1-based VB Collection of pictureFileType. handlePictures rebuilds it from txtPictures, and
    ''' preparePicturesAS swaps in an updated copy. verifyItemAS, listItem and listItemAS read
    ''' element 1 directly, so they need at least one parsed picture.
    ''' </summary>
    Private picCollection As Collection
    ''' <summary>
    ''' Written into saved listings and UploadFiles rows. It also restricts the saved-listing
    ''' lookups to one user.
    ''' </summary>
    Public intUserId As Integer = 0
    ''' <summary>
    ''' Written to the saved row and used as the first part of the generated saved-listing name.
    ''' loadListingAS also copies it into item.Site.
    ''' </summary>
    Public intSiteId As Integer = 0
    ''' <summary>
    ''' -1 means the listing did not come from a saved row. listItemAS checks for a value above zero
    ''' before using it as SavedItemId.
    ''' </summary>
    Public intSavedListingId As Integer = -1
    ''' <summary>
    ''' Only consulted when the context site is Australia. It then decides whether the gallery type
    ''' is Gallery or None.
    ''' </summary>
    Public galleryView As Boolean = True

    ''' <summary>
    ''' Must run after Context is assigned, because the new AddItemCall takes Context at
    ''' construction. Any previous item is discarded.
    ''' </summary>
    Public Sub Initialize()
        'initialize	
        addItem = New AddItemCall(Context)
        ' A fresh empty ItemType. Loading and saving then fill or read its properties directly
        ' through addItem.Item.
        addItem.Item = New ItemType()
    End Sub

    ''' <summary>
    ''' Local disk root that listItem puts in place of the web prefix. It turns a picture's web path
    ''' back into a file path for upload.
    ''' </summary>
    Public serverMapPath As String = ""

    ''' <summary>
    ''' Rebuilds picCollection from txtPictures. With DalriRa set, remote names are kept as they are
    ''' and the rotated name is derived from the local "_resized" file. Otherwise "~" becomes the
    ''' web prefix, backslashes become slashes, and the rotated name carries the rotation in its
    ''' suffix. A malformed record throws out of the loop; makeDescription catches that.
    ''' </summary>
    Private Sub handlePictures(Optional ByVal DalriRa As Boolean = False, Optional ByVal preview As Boolean = False)
        picCollection = New Collection()
        Dim picStr As String = txtPictures
        Dim splitChar() As Char = New Char() {"|"c}
        Dim pictures() As String = picStr.Split(splitChar)
        ' Stops at Length - 2 because the string ends with "|", so the last split element is
        ' empty. A final record without its trailing bar is therefore not read.
        For n As Integer = 0 To pictures.Length - 2
            Dim picStr2() As String
            Dim splitChar2() As Char = New Char() {","c}
            picStr2 = pictures(n).Split(splitChar2)
            Dim p As New pictureFileType
            ' Fields 0 to 5 must all be present; a record with fewer commas raises an index error
            ' here.
            p.localFilename = picStr2(0)
            p.filename = picStr2(1)
            If DalriRa Then
                p.remoteFilename = picStr2(2)
            Else
                p.remoteFilename = Replace(Replace(picStr2(2), "~", "http://www.listinghost.example/web/"), "\", "/")
            End If
            ' Width and height may carry a "px" suffix, so "400px" becomes 400. A non-numeric
            ' value throws.
            p.imageWidth = CInt(Replace(picStr2(3), "px", ""))
            p.imageHeight = CInt(Replace(picStr2(4), "px", ""))
            p.rotationFactor = CInt(picStr2(5))
            Dim rotationFactor As Integer = 0
            Dim rotatedFilename As String = "~/images/blankphoto.png"
            Dim previewWidth As Integer = 60
            Dim previewHeight As Integer = 80

            ' Web mode. A rotation above zero inserts "_rotated" and the angle before the
            ' extension, and normalises ".JPG" to ".jpg". For example, ".../a_1.JPG" with rotation
            ' 90 becomes ".../a_1_rotated90.jpg".
            If Not DalriRa Then
                rotationFactor = CInt(picStr2(5))
                rotatedFilename = p.remoteFilename
                If rotationFactor > 0 Then
                    rotatedFilename = p.remoteFilename.Replace(".jpg", "_rotated" & rotationFactor & ".jpg").Replace(".JPG", "_rotated" & rotationFactor & ".jpg")
                End If
                p.rotatedFilename = rotatedFilename
            Else
                ' Local mode. A rotated picture points at the "_resizedRotated" sibling of the
                ' local file, for example "x_resized.jpg" becomes "x_resizedRotated.jpg".
                ' preparePicturesAS and listItemAS write that file.
                rotationFactor = CInt(picStr2(5))
                rotatedFilename = p.localFilename
                If rotationFactor > 0 Then
                    rotatedFilename = rotatedFilename.Replace("_resized", "_resizedRotated")
                End If
                p.rotatedFilename = rotatedFilename
            End If

            ' Preview mode only. Renders the rotated image to a BMP beside the local file and
            ' points all three names at it, so the gallery shows the rotated preview. Any failure
            ' inside the Try leaves the names as they were.
            If DalriRa And preview Then
                Dim rotator As New RotateImage()
                Try
                    Dim imgOriginal As System.Drawing.Image
                    Dim imgResized As System.Drawing.Image
                    imgOriginal = System.Drawing.Image.FromFile(p.localFilename)
                    ' Copies into a new Bitmap so the original can be disposed straight away,
                    ' which releases its hold on the source file.
                    imgResized = New Bitmap(imgOriginal)
                    imgResized = rotator.DoRotate(imgResized, p.rotationFactor)
                    imgOriginal.Dispose()

                    Dim previewfilename As String
                    ' Turns ".JPG" or ".jpg" into ".BMP". That uppercase extension is what
                    ' makeDescription later tests with a case-sensitive InStr.
                    previewfilename = Replace(Replace(p.localFilename, ".JPG", ".BMP"), ".jpg", ".BMP")

                    If File.Exists(previewfilename) Then
                        Try
                            ' Removes an earlier preview so Save can write a fresh file.
                            Kill(previewfilename)
                        Catch ex As Exception
                            previewfilename = previewfilename.Replace(".jpg", "1.jpg")
                        End Try
                    End If
                    Try
                        ' A failed save is ignored. The names below are still switched to the BMP
                        ' path.
                        imgResized.Save(previewfilename, System.Drawing.Imaging.ImageFormat.Bmp)
                    Catch ex As Exception
                    End Try
                    p.localFilename = previewfilename
                    p.remoteFilename = previewfilename
                    p.rotatedFilename = previewfilename

                    imgResized.Dispose()
                Catch ex As Exception
                End Try
            End If

            ' pictureFileType is a structure, so the collection holds a copy. Later changes to p
            ' would not reach it.
            picCollection.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' Returns the finished HTML description, or "" on failure. Failure means parsing the pictures
    ''' failed, the live upload failed, or no gallery or tracker text could be obtained. DalriRa
    ''' picks local picture names over web names, live uploads the pictures through
    ''' preparePicturesAS first, and preview renders BMP previews.
    ''' </summary>
    Public Function makeDescription(Optional ByVal DalriRa As Boolean = False, Optional ByVal live As Boolean = False, Optional ByVal preview As Boolean = False) As String
        Dim n As Integer
        Dim picCount As Integer

        ' Errors while parsing pictures are logged and turn into an empty description. listItemAS
        ' treats an empty description as a failed listing.
        Try
            handlePictures(DalriRa, preview)
        Catch ex As Exception
            cLogging.LogProgress("handle pictures " & ex.Message)
            Return ""
        End Try

        Dim ok As Boolean = True

        ' Only listItemAS passes live. There the rotated pictures are written and given remote
        ' names before they are placed in the gallery.
        If live Then
            Try
                ok = preparePicturesAS()
            Catch ex As Exception
                cLogging.LogProgress("preparePicturesAS " & ex.Message)
                ok = False
            End Try
        End If

        If Not ok Then
            Return ""
        End If

        Dim DalriRaDescription As String = ""

        Dim fullTemplateString As String
        ' Template markup for the chosen template. Every later step edits this string in place.
        fullTemplateString = cTemplates.GetTemplateString(intTemplateId)

        Dim gallerySection As String
        ' Gallery markup with {IMAGE_n}, {IMG_n} and {WIDTH_HEIGHT_n} tokens. When none is loaded
        ' yet, getCurrentGalleryView is asked to load it and the text is read again. If that also
        ' fails, the method gives up with "".
        gallerySection = cTemplates.getGalleryTextNew()
        Dim gallery As cTemplates
        If gallerySection.Length = 0 Then
            gallery = New cTemplates()
            ok = cTemplates.getCurrentGalleryView()
            If ok Then
                gallerySection = cTemplates.getGalleryTextNew()
            Else
                Return ""
            End If
        End If

        Dim trackerSection As String
        ' Tracker text must be obtainable, either directly or after GetDalriRaTracker loads it.
        ' Otherwise the description is abandoned. listItem and listItemAS later append
        ' getTrackerText to the description.
        trackerSection = cTemplates.getTrackerText()
        Dim tracking As cTemplates
        If trackerSection.Length = 0 Then
            tracking = New cTemplates()
            trackerSection = cTemplates.GetDalriRaTracker()
            If trackerSection.Length > 0 Then
                trackerSection = cTemplates.getTrackerText()
            Else
                Return ""
            End If
        End If
        cTemplates.ReplaceBracketed(fullTemplateString, "{AUCTION_TITLE}", txtAuctionTitle)
        cTemplates.ReplaceBracketed(fullTemplateString, "{MAIN_DESCRIPTION}", txtMainDescription)
        Dim imagesContainerTag As String
        ' The gallery goes either where a literal {IMAGE_GALLERY} token stands, or in place of the
        ' div section that GetReplaceSection finds. An empty tag from that search skips all
        ' gallery filling.
        If InStr(fullTemplateString, "{IMAGE_GALLERY}") > 0 Then
            imagesContainerTag = "{IMAGE_GALLERY}"
        Else
            imagesContainerTag = cTemplates.GetReplaceSection(fullTemplateString, "div", gallerySection)
        End If

        Dim picno As Integer = 1
        Dim picCount2 As Integer = 0

        picCount2 = picCollection.Count
        picCount = 1

        If imagesContainerTag <> "" Then
            If picCount2 > 0 Then

                Dim firstimage As String
                Dim firstimagestart As Integer
                Dim firstimageend As Integer
                Dim pictureString As String
                ' The first picture supplies the name stem for {UID} and {USER_NAME}: the text
                ' after the last "/" and before the last "_". For example, ".../img/abc_1.jpg"
                ' gives "abc". This only happens when the name contains ".JPG" in any case.
                pictureString = picCollection(1).remoteFilename

                Dim nvTmp As String = UCase(picCollection(1).RemoteFilename)


                If InStr(nvTmp, ".JPG") > 0 AndAlso pictureString.Length > 0 Then
                    pictureString = Mid(pictureString, InStrRev(pictureString, "/") + 1)
                    pictureString = Mid(pictureString, 1, InStrRev(pictureString, "_") - 1)
                    cTemplates.ReplaceBracketed(gallerySection, "{UID}", pictureString)
                    cTemplates.ReplaceBracketed(gallerySection, "{USER_NAME}", pictureString)
                End If

                ' Local and preview modes show the remote name, which in preview mode is the BMP.
                ' Web mode shows the rotated web name.
                If DalriRa Then
                    cTemplates.ReplaceBracketed(gallerySection, "{MAIN_IMAGE_FILENAME}", picCollection(1).RemoteFilename)
                Else
                    cTemplates.ReplaceBracketed(gallerySection, "{MAIN_IMAGE_FILENAME}", picCollection(1).RotatedFilename)
                End If

                ' Main image width depends on the picture count: 1 picture gives 600, 2 to 8 give
                ' 400, and 9 or more give 200.
                If picCount2 > 1 AndAlso picCount2 < 9 Then
                    cTemplates.ReplaceBracketed(gallerySection, "{MAIN_IMAGE_WIDTH}", 400)
                Else
                    If picCount2 = 1 Then
                        cTemplates.ReplaceBracketed(gallerySection, "{MAIN_IMAGE_WIDTH}", 600)
                    Else
                        cTemplates.ReplaceBracketed(gallerySection, "{MAIN_IMAGE_WIDTH}", 200)
                    End If
                End If


                ' picCount numbers only pictures with a non-empty remote name, so the tokens stay
                ' contiguous. If pictures 1 and 3 have names and 2 does not, they fill IMAGE_1 and
                ' IMAGE_2.
                For picno = 1 To picCollection.Count
                    If picCollection(picno).remoteFilename <> "" Then


                        If DalriRa Then
                            cTemplates.ReplaceBracketed(gallerySection, "{IMAGE_" & picCount.ToString & "}", picCollection(picno).RemoteFilename)



                            ' A BMP preview fills {IMG_n} with its full path. Other names give
                            ' just the text between the last "_" and the last ".", so
                            ' ".../abc_3.jpg" gives "3".
                            If InStr(picCollection(picno).RemoteFilename, ".BMP") > 0 Then
                                cTemplates.ReplaceBracketed(gallerySection, "{IMG_" & picCount.ToString & "}", picCollection(picno).RemoteFilename)
                            Else
                                Dim IMGName As String
                                IMGName = picCollection(picno).RemoteFilename
                                IMGName = Mid(IMGName, 1, InStrRev(IMGName, ".") - 1)
                                IMGName = Mid(IMGName, InStrRev(IMGName, "_") + 1)
                                cTemplates.ReplaceBracketed(gallerySection, "{IMG_" & picCount.ToString & "}", IMGName)

                            End If

                        Else
                            cTemplates.ReplaceBracketed(gallerySection, "{IMAGE_" & picCount.ToString & "}", picCollection(picno).RotatedFilename)
                        End If


                        ' With more than one picture, each thumbnail in the gallery markup is
                        ' hidden as "<!--image_n<img ...>-->". This block drops the first "-->"
                        ' after the opener and turns the opener into "<", which makes the
                        ' thumbnail live. A single picture keeps its thumbnail commented out.
                        If picCollection.Count > 1 Then
                            Dim imstart As Integer
                            Dim imend As Integer
                            Dim temp As String

                            imstart = InStr(gallerySection, "<!--image_" & picCount.ToString & "<")
                            ' InStr is 1-based and takes the start position first. This finds the
                            ' comment close that follows this picture's opener, not an earlier
                            ' one.
                            imend = InStr(imstart, gallerySection, "-->")
                            temp = gallerySection
                            temp = Mid(temp, 1, imend - 1)
                            temp = temp & Mid(gallerySection, imend + "-->".Length)
                            gallerySection = temp
                            gallerySection = Replace(gallerySection, "<!--image_" & picCount.ToString & "<", "<")


                            ' Landscape pictures are bounded by width="100" and portrait or square
                            ' ones by height="100", so the longer side of each thumbnail is 100.
                            If picCollection(picno).ImageWidth > picCollection(picno).ImageHeight Then


                                gallerySection = Replace(gallerySection, "{WIDTH_HEIGHT_" & picCount.ToString & "}", " width=""100"" ")
                            Else
                                gallerySection = Replace(gallerySection, "{WIDTH_HEIGHT_" & picCount.ToString & "}", " height=""100"" ")
                            End If
                        End If

                        picCount = picCount + 1

                    End If
                Next


                ' Puts the filled gallery in place of the tag or section found earlier. Until this
                ' point the template still held the unfilled original.
                fullTemplateString = Replace(fullTemplateString, imagesContainerTag, gallerySection)
            Else
                ' With no pictures, the main image placeholder is emptied so no broken image is
                ' shown.
                cTemplates.ReplaceBracketed(fullTemplateString, "{MAIN_IMAGE_FILENAME}", "")
            End If

        End If
        ' Templates without {MP_TEXT} take the body text through their repeat section. The table
        ' row before "<!--Start_of_Repeat_Section-->" is cloned with its <hr> removed. The cell
        ' around {IMAGE_DESCRIPTION} is copied into that clone with colspan 2, and the clone is
        ' inserted ahead of the marker.
        If InStr(fullTemplateString, "{MP_TEXT}") = 0 Then
            Dim posrepeat As Integer
            posrepeat = InStr(fullTemplateString, "<!--Start_of_Repeat_Section-->")
            Dim posStartRepeat As Integer
            ' InStrRev searches backwards from the marker, finding the "<tr>" that opens the row
            ' just above it.
            posStartRepeat = InStrRev(fullTemplateString, "<tr>", posrepeat)
            Dim tempStringe As String
            tempStringe = Mid(fullTemplateString, posStartRepeat, posrepeat - posStartRepeat)
            If InStr(tempStringe, "<hr>") > 0 Then
                tempStringe = Replace(tempStringe, "<hr>", "")
            End If
            Dim posimagedescription As Integer
            posimagedescription = InStr(fullTemplateString, "{IMAGE_DESCRIPTION}")
            Dim poscintaintdesc As Integer
            poscintaintdesc = InStrRev(fullTemplateString, "<td>", posimagedescription)
            ' When no "<td>" precedes the placeholder, the body text is instead inserted just
            ' before the nearest earlier "<hr>".
            If poscintaintdesc > 0 Then
                Dim tempStrimagedesc As String
                tempStrimagedesc = Mid(fullTemplateString, poscintaintdesc)
                tempStrimagedesc = Mid(tempStrimagedesc, 1, InStr(tempStrimagedesc, "</td>") + "</td>".Length)
                tempStrimagedesc = Replace(tempStrimagedesc, "<td>", "<td colspan=""2"">")
                ' The clone must contain exactly this empty centred cell for the description cell
                ' to be placed. Otherwise the row is inserted unchanged.
                tempStringe = Replace(tempStringe, "<td colspan=""2"" align=""center"" valign=""middle""></td>", tempStrimagedesc)

                ' String.Insert is 0-based while InStr is 1-based, hence the minus 1. It puts the
                ' clone directly in front of the repeat marker.
                fullTemplateString = fullTemplateString.Insert(posrepeat - 1, tempStringe)
                cTemplates.ReplaceBracketed(fullTemplateString, "{IMAGE_DESCRIPTION}", txtAuctionDescription)
            Else
                Dim posinsert As Integer
                posinsert = InStrRev(fullTemplateString, "<hr>", posimagedescription)
                fullTemplateString = fullTemplateString.Insert(posinsert - 1, txtAuctionDescription)
            End If
        Else
            ' Simple templates receive the whole body text in their {MP_TEXT} placeholder.
            cTemplates.ReplaceBracketed(fullTemplateString, "{MP_TEXT}", txtAuctionDescription)
        End If

        ' The repeat section itself must not reach the output. Only the clone inserted above it
        ' stays.
        cTemplates.RemoveSection(fullTemplateString, "Repeat_Section")

        ' Each optional block is either filled or deleted. An empty text removes the labelled part
        ' so no empty heading is left behind.
        If txtPaymentPolicy = "" Then
            cTemplates.DeleteBit(fullTemplateString, "PAYMENT_POLICY")
        Else
            cTemplates.ReplaceBracketed(fullTemplateString, "{PAYMENT_POLICY}", txtPaymentPolicy)
        End If

        If txtReturnsPolicy = "" Then
            cTemplates.DeleteBit(fullTemplateString, "RETURNS_POLICY")
        Else
            cTemplates.ReplaceBracketed(fullTemplateString, "{RETURNS_POLICY}", txtReturnsPolicy)
        End If

        If txtAdditionalInformation = "" Then
            cTemplates.DeleteBit(fullTemplateString, "ADDITIONAL_INFORMATION")
        Else
            cTemplates.ReplaceBracketed(fullTemplateString, "{ADDITIONAL_INFORMATION}", txtAdditionalInformation)
        End If
        ' Second pass on the title, for title tokens that came in with the gallery or the body
        ' text after the first pass.
        cTemplates.ReplaceBracketed(fullTemplateString, "{AUCTION_TITLE}", txtAuctionTitle)
        Return fullTemplateString
    End Function

    Public Structure MultiPicsType
        Dim Filename As String
        Dim Rotate As Integer
        Dim LocalFilename As String
        Dim RemoteFilename As String
        Dim ImageIndex As Integer
        Dim PicImage As System.Drawing.Image
    End Structure

    ''' <summary>
    ''' One picture parsed from txtPictures. rotatedFilename is a web URL in web mode and a local
    ''' "_resizedRotated" path in local mode. After preparePicturesAS, remoteFilename holds the
    ''' uploaded name.
    ''' </summary>
    Public Structure pictureFileType
        Dim localFilename As String
        Dim filename As String
        Dim remoteFilename As String
        Dim rotationFactor As Integer
        Dim rotatedFilename As String
        Dim imageWidth As Integer
        Dim imageHeight As Integer
    End Structure
    ''' <summary>
    ''' Result of verifyItemAS, previewItemAS and listItemAS. ErrorString holds exception text,
    ''' errorMessage holds an API or description message, and Fee holds the ListingFee amount.
    ''' </summary>
    Public Structure AddItemOut

        Public ItemID As String
        Public Fee As Double
        Public ErrorString As String
        Public FeeCollection As FeeTypeCollection
        Public Title As String
        Public Cat1 As String
        Public Cat2 As String
        Public Pictures As String()
        Public verified As Boolean
        Public errorMessage As String
    End Structure

    ''' <summary>
    ''' Asks the SDK to price the listing without posting it. The description is built in local mode
    ''' with no upload. On the Australia site the gallery settings are applied and the first picture
    ''' is attached. Exceptions go into ErrorString rather than propagating.
    ''' </summary>
    Public Function verifyItemAS() As AddItemOut
        Dim itemOut As New AddItemOut


        addItem.Item.Description = makeDescription(True)


        Dim feeItem As FeeType
        Dim feeCollection As FeeTypeCollection
        Dim verifyAddItem As VerifyAddItemCall
        Dim feeresults() As String
        Dim picno As Integer = 0
        Dim catPicture As String = ""
        Dim catRotate As Integer = 0

        Dim fee As String = ""
        ' Needs at least one parsed picture. An empty collection fails here, outside the Try
        ' below.
        catPicture = picCollection(1).rotatedfilename
        catRotate = picCollection(1).RotationFactor

        addItem.Item.HitCounter = New HitCounterCodeType()
        ' The hit counter is always set to the basic style on the item before verification.
        addItem.Item.HitCounter = HitCounterCodeType.BasicStyle

        Dim fees As String = ""
        verifyAddItem = New VerifyAddItemCall(Context)
        ' Gallery options are only set for Australia. With gallery view on, the first rotated
        ' picture goes in PictureFileList so the verify call has a file for the gallery.
        If Context.Site = SiteCodeType.Australia Then
            addItem.Item.PictureDetails = New PictureDetailsType

            If galleryView Then
                addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
                addItem.Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                verifyAddItem.PictureFileList = New StringCollection()
                verifyAddItem.PictureFileList.Add(catPicture)
            Else
                addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
                addItem.Item.PictureDetails.GalleryType = GalleryTypeCodeType.None
            End If
        End If
        Try

            feeCollection = verifyAddItem.VerifyAddItem(addItem.Item)
            ' Messages returned by the API are kept even when the call succeeds, so the caller can
            ' show warnings alongside fees.
            If verifyAddItem.ApiResponse.Message <> "" Then
                itemOut.errorMessage = verifyAddItem.ApiResponse.Message
            End If
            itemOut.FeeCollection = feeCollection
            ' Builds "Name,value" pairs for positive fees joined by "|". Fees of 0.3 and 0 give
            ' "InsertionFee,0.3". If every fee is zero the text becomes "ListingFee,0.00", but
            ' only Fee and FeeCollection are returned.
            If feeCollection.Count = 0 Then
                fee = "No Listing Fee"
            Else
                Dim fees2 As String = ""
                For Each feeItem In feeCollection
                    If feeItem.Fee.Value > 0.0# Then
                        fee &= feeItem.Name & "," & feeItem.Fee.Value & "|"
                    End If
                    ' Fee keeps the value of the entry named ListingFee and stays 0 when there is
                    ' none.
                    If feeItem.Name = "ListingFee" Then
                        itemOut.Fee = feeItem.Fee.Value
                    End If
                    fees2 &= feeItem.Name & "," & feeItem.Fee.Value & "|"
                Next
                If fee.Length = 0 Then
                    fee = "ListingFee,0.00"
                Else
                    fee = Mid(fee, 1, fee.Length - 1)
                End If
            End If

        Catch ex As Exception
            ' Any failure, including a thrown API error, is reported only through ErrorString.
            ' Callers must check it, because FeeCollection stays empty.
            itemOut.ErrorString = ex.Message
        End Try

        Return itemOut
    End Function

    ''' <summary>
    ''' Same pricing call as verifyItemAS, but the description is built with preview on, so the
    ''' gallery uses freshly rendered BMP previews. No site-specific picture settings are applied,
    ''' and API messages are not copied into errorMessage.
    ''' </summary>
    Public Function previewItemAS() As AddItemOut
        Dim itemOut As New AddItemOut


        addItem.Item.Description = makeDescription(True, False, True)


        Dim feeItem As FeeType
        Dim feeCollection As FeeTypeCollection
        Dim verifyAddItem As VerifyAddItemCall
        Dim feeresults() As String
        Dim picno As Integer = 0
        Dim catPicture As String = ""

        Dim fee As String = ""


        Dim fees As String = ""
        verifyAddItem = New VerifyAddItemCall(Context)

        Try

            feeCollection = verifyAddItem.VerifyAddItem(addItem.Item)
            itemOut.FeeCollection = feeCollection
            If feeCollection.Count = 0 Then
                fee = "No Listing Fee"
            Else
                Dim fees2 As String = ""
                For Each feeItem In feeCollection
                    If feeItem.Fee.Value > 0.0# Then
                        fee &= feeItem.Name & "," & feeItem.Fee.Value & "|"
                    End If
                    If feeItem.Name = "ListingFee" Then
                        itemOut.Fee = feeItem.Fee.Value
                    End If
                    fees2 &= feeItem.Name & "," & feeItem.Fee.Value & "|"
                Next
                If fee.Length = 0 Then
                    fee = "ListingFee,0.00"
                Else
                    fee = Mid(fee, 1, fee.Length - 1)
                End If
            End If

        Catch ex As Exception
            itemOut.ErrorString = ex.Message
        End Try

        Return itemOut
    End Function


    ''' <summary>
    ''' Adds the cross-border region that matches the site: UK and Ireland get "North America",
    ''' while US and Canada get "UK". Other sites are left unchanged. It also switches Context to
    ''' cContext.Context. Nothing is returned.
    ''' </summary>
    Public Function addCrossBorderTrade()
        Dim listItem As ItemType
        Context = cContext.Context
        listItem = addItem.Item

        If Context.Site = SiteCodeType.UK Or Context.Site = SiteCodeType.Ireland Or Context.Site = SiteCodeType.US Or Context.Site = SiteCodeType.Canada Then
            listItem.CrossBorderTrade = New StringCollection
            If Context.Site = SiteCodeType.UK Or Context.Site = SiteCodeType.Ireland Then
                listItem.CrossBorderTrade.Add("North America")
            ElseIf Context.Site = SiteCodeType.US Or Context.Site = SiteCodeType.Canada Then
                listItem.CrossBorderTrade.Add("UK")
            End If
        End If
        ' Clears only the local alias. The region list stays on addItem.Item.
        listItem = Nothing
    End Function

    ''' <summary>
    ''' Older text-returning verify. The description is built in web mode, and the result is either
    ''' the "Name,value|..." fee text, "No Listing Fee", "ListingFee,0.00" or the exception message.
    ''' </summary>
    Public Function verifyItem() As String
        addItem.Item.Description = makeDescription(False)

        Dim feeItem As FeeType
        Dim feeTypes As FeeTypeCollection
        Dim verifyAddItem As VerifyAddItemCall
        Dim results() As String
        Dim resultsCount As Integer = 0
        Dim catPicture As String = ""
        Dim catRotate As Integer = 0

        Dim fee As String = ""

        Dim fees As String = ""
        verifyAddItem = New VerifyAddItemCall(Context)
        Try
            feeTypes = verifyAddItem.VerifyAddItem(addItem.Item)
            If feeTypes.Count = 0 Then
                fee = "No Listing Fee"
            Else
                For Each feeItem In feeTypes
                    If feeItem.Fee.Value > 0.0# Then
                        fee &= feeItem.Name & "," & feeItem.Fee.Value & "|"
                    End If
                Next
                If fee.Length = 0 Then
                    fee = "ListingFee,0.00"
                Else
                    fee = Mid(fee, 1, fee.Length - 1)
                End If
            End If

        Catch ex As Exception
            fee = ex.Message
        End Try
        Return fee

    End Function


    ''' <summary>
    ''' Web-mode listing path. It builds the description, appends the tracker, uploads the first
    ''' picture and submits the item. It then records the listing in DalriRa.tblListings and saves
    ''' it to tblSavedListings. The result is "SUCCESS:" plus the item ID, or "ERROR:" plus the
    ''' message.
    ''' </summary>
    Public Function listItem() As String
        Dim Title As String
        Dim listItemOut As String
        Dim feeItem As FeeType
        Dim feeTypes As FeeTypeCollection
        Dim addItem2 As AddItemCall
        Dim results As String
        Dim results2() As String
        Dim resultsCount As Integer
        Dim database As cDatabase
        Dim listingId As String
        Dim result As Integer

        addItem.Item.Description = makeDescription(False)
        Dim strDescription As String
        Dim NoFooter As String

        Dim nvTmp As String
        Dim blFooter As Boolean

        strDescription = addItem.Item.Description
        NoFooter = addItem.Item.Description
        blFooter = True

        ' Puts the tracker where "</BODY>" or "</body>" stood and adds a lowercase "</body>" after
        ' it at the end. Without a body tag, the tracker is appended after a line feed. blFooter
        ' is set True above, so the tracker branch is the one taken.
        If InStr(strDescription, "</BODY>") > 0 Then
            If blFooter Then
                strDescription = Replace(strDescription, "</BODY>", cTemplates.getTrackerText) & vbLf & "</body>"
            Else
                strDescription = Replace(strDescription, "</BODY>", DalriRaFooter)
            End If
        Else
            If InStr(strDescription, "</body>") > 0 Then
                If blFooter Then
                    strDescription = Replace(strDescription, "</body>", cTemplates.getTrackerText) & vbLf & "</body>"
                Else
                    strDescription = Replace(strDescription, "</body>", DalriRaFooter)
                End If
            Else
                If blFooter Then
                    strDescription = strDescription & vbLf & cTemplates.getTrackerText
                Else
                    strDescription = strDescription & vbLf & DalriRaFooter
                End If
            End If
        End If

        ' Catches {USER_NAME} tokens that the gallery did not fill, including any in the tracker
        ' text.
        If InStr(strDescription, "{USER_NAME}") > 0 Then
            strDescription = Replace(strDescription, "{USER_NAME}", currentUserName)
        End If

        addItem.Item.Description = strDescription

        listItemOut = ""

        addItem2 = New AddItemCall(Context)
        addItem2.PictureFileList = New StringCollection()

        Dim catRotate As Integer = 0

        Dim catPicture As String = ""
        Dim previewCatPicture As String = ""

        ' Needs at least one parsed picture; element 1 supplies the gallery image.
        catPicture = picCollection(1).rotatedfilename
        catRotate = picCollection(1).RotationFactor

        addItem.Item.HitCounter = New HitCounterCodeType()
        addItem.Item.HitCounter = HitCounterCodeType.BasicStyle

        addItem.Item.PictureDetails = New PictureDetailsType()
        addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
        ' Only a first picture with a rotated name is uploaded. Without one, the item keeps the
        ' empty PictureDetails set above.
        If catPicture <> "" Then

            cEPSPictures.Context = Context
            Dim gallery As String
            Dim locfile As String

            locfile = picCollection(1).rotatedFilename
            ' Turns the web path back into a disk path by swapping the web prefix for
            ' serverMapPath and slashes for backslashes, because SendFile reads a local file.
            locfile = locfile.Replace("http://www.listinghost.example/web/", serverMapPath)
            locfile = locfile.Replace("/", "\")

            ' The returned hosted address becomes the item's only picture URL.
            gallery = cEPSPictures.SendFile(locfile)

            addItem.Item.PictureDetails = New PictureDetailsType
            addItem.Item.PictureDetails.PictureURL = New StringCollection()

            addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
            addItem.Item.PictureDetails.PictureURL.Add(gallery)

        End If

        Try

            Dim feetype2 As FeeType
            Dim feetypeCollection2 As FeeTypeCollection = addItem2.AddItem(addItem.Item)

            feetypeCollection2 = New FeeTypeCollection()
            If feetypeCollection2.Count = 0 Then
                listItemOut &= "0.00,"
            Else
                For Each feetype2 In feetypeCollection2
                    If feetype2.Name = "ListingFee" Then
                        listItemOut &= feetype2.Fee.Value & ","
                    End If
                Next
                If listItemOut.Length = 0 Then
                    listItemOut = "0.00,"
                Else
                    listItemOut = Mid(listItemOut, 1, listItemOut.Length - 1)
                End If
            End If
        Catch ex As Exception
            listItemOut = "ERROR:" & ex.Message
            Return listItemOut
        End Try

        ' After the add call, the listing ID is read from the item and used as the key of the
        ' tracking row.
        listingId = addItem.Item.ItemID

        ' cDatabase collects column values with UpdateAdd after UpdateInit, and CreateWrite
        ' inserts them as one new row in the named table.
        database = New cDatabase()
        database.UpdateInit()
        database.UpdateAdd("SiteId", CInt(addItem.Item.Site))
        database.UpdateAdd("UserId", Context.ApiCredential.eBayAccount.UserName)
        database.UpdateAdd("ListingId", listingId)
        database.UpdateAdd("ListingTime", Now)
        database.UpdateAdd("ItemTitle", addItem.Item.Title)
        database.UpdateAdd("Cat1", addItem.Item.PrimaryCategory.CategoryID.ToString())
        If addItem.Item.SecondaryCategory IsNot Nothing Then
            database.UpdateAdd("Cat2", addItem.Item.SecondaryCategory.CategoryID.ToString())
        End If
        If addItem.Item.StartPrice IsNot Nothing Then
            database.UpdateAdd("startPrice", addItem.Item.StartPrice.Value)
        End If
        If addItem.Item.BuyItNowPrice IsNot Nothing Then
            database.UpdateAdd("binPrice", addItem.Item.BuyItNowPrice.Value)
        End If

        database.UpdateAdd("bDalriRaWeb", True.ToString())
        result = database.CreateWrite("DalriRa.tblListings", "").RecordsAffected

        ' Saves with overwriteSKU set and no previous ID, so a saved row with the same user and
        ' SKU is updated, or a new one is created.
        saveListing(True, True, -1, False)

        listItemOut = "SUCCESS:" & listingId

        Return listItemOut
    End Function

    ''' <summary>
    ''' Writes each rotated picture to its rotated path as JPEG and assigns it a remote name from
    ''' GetRemoteImageFilename. It returns False at the first save failure or empty remote name; in
    ''' that case picCollection is left unchanged, because updated copies are only swapped in at the
    ''' end.
    ''' </summary>
    Public Function preparePicturesAS() As Boolean
        Dim PicURL As String
        Dim LocalRemoveCounter As Integer = 0
        ' Clears the shared uploaded-video name before the pictures are handled.
        UploadedVideoFilename = ""

        ' Default result; the early Return False exits override it.
        preparePicturesAS = True

        Dim c As Integer
        Dim pic As pictureFileType
        pic = New pictureFileType
        Dim imageIndex As Integer = 1
        Dim picCollection2 As Collection
        picCollection2 = New Collection()


        For c = 1 To picCollection.Count
            ' The structure is copied out, so changes to pic must be collected into picCollection2
            ' to take effect.
            pic = CType(picCollection(c), pictureFileType)
            If pic.rotatedFilename <> "" Then
                Dim rotator As New RotateImage()
                Dim imgOriginal As System.Drawing.Image
                Dim imgResized As System.Drawing.Image
                ' The rotation is rendered from the local source on every call, not taken from an
                ' earlier rotated file.
                imgOriginal = System.Drawing.Image.FromFile(pic.localFilename)
                imgResized = New Bitmap(imgOriginal)
                imgResized = rotator.DoRotate(imgResized, pic.rotationFactor)
                imgOriginal.Dispose()
                Dim filename As String = pic.rotatedFilename

                If File.Exists(filename) Then
                    Try
                        Kill(filename)
                    Catch ex As Exception
                        ' If the old rotated file cannot be deleted, the picture is saved as
                        ' "name1.jpg" and that name is recorded. Only a lowercase ".jpg" extension
                        ' is renamed this way.
                        filename = filename.Replace(".jpg", "1.jpg")
                        pic.rotatedFilename = filename
                    End Try
                End If
                Try
                    imgResized.Save(filename, System.Drawing.Imaging.ImageFormat.Jpeg)
                Catch ex As Exception
                    cLogging.LogProgress("save rotated image " & ex.Message)
                    imgResized.Dispose()
                    Return False
                End Try
                imgResized.Dispose()

                PicURL = ""
                PicURL = GetRemoteImageFilename()

                ' An empty remote name stops the whole preparation. makeDescription then returns
                ' "", and listItemAS reports the failure.
                If PicURL = "" Then
                    preparePicturesAS = False
                    Return False
                End If

                pic.remoteFilename = PicURL


            End If
            picCollection2.Add(pic)

        Next
        ' Replaces the list so later gallery filling and listItemAS see the uploaded remote names.
        picCollection = picCollection2
    End Function

    ''' <summary>
    ''' Returns the remote video name from GetRemoteVideoFilename when FLVFilename is set, or ""
    ''' when there is no video.
    ''' </summary>
    Public Function UploadVideoIfPresent() As String
        Dim result As String
        result = ""
        If FLVFilename <> "" Then
            Dim Status As String
            Dim OKGO As Boolean = False
            Status = ""

            result = GetRemoteVideoFilename()
        End If
        Return result
    End Function

    ''' <summary>
    ''' Main listing path. It builds a live local-mode description (which uploads the pictures) and
    ''' appends the tracker. It writes the rotated gallery image and uploads it, falling back to an
    ''' SDK file upload, then submits the item. Finally it records each picture in UploadFiles and
    ''' the listing fee in ListingFees. Failures come back in ErrorString rather than as exceptions.
    ''' </summary>
    Public Function listItemAS() As AddItemOut

        cLogging.LogProgress("listItemAS")

        Dim listItemOut As String
        Dim feeItem As FeeType
        Dim feeTypes As FeeTypeCollection
        Dim addItem2 As AddItemCall
        Dim itemOut As AddItemOut


        Dim results As String
        Dim results2() As String
        Dim resultsCount As Integer
        Dim database As cDatabase
        Dim listingId As String
        Dim result As Integer
        itemOut = New AddItemOut()

        listItemOut = ""

        cLogging.LogProgress("makeDescription")

        Dim description As String
        ' live makes makeDescription call preparePicturesAS, so every picture has a remote name
        ' before the gallery is built.
        description = makeDescription(True, True, False)
        ' An empty description means picture upload or template loading failed. The listing is
        ' abandoned with a message in both error fields.
        If description.Length = 0 Then
            itemOut.errorMessage = "Could not remote filename - please try later"
            itemOut.ErrorString = itemOut.errorMessage
            Return itemOut
        End If
        addItem.Item.Description = description

        addItem.Item.CategoryMappingAllowed = True

        Dim strDescription As String
        Dim NoFooter As String


        strDescription = addItem.Item.Description
        NoFooter = addItem.Item.Description
        Dim blFooter As Boolean = True

        ' Tracker placement follows the same rules as in listItem: it replaces the closing body
        ' tag, or is appended when there is none.
        If InStr(strDescription, "</BODY>") > 0 Then
            If blFooter Then
                strDescription = Replace(strDescription, "</BODY>", cTemplates.getTrackerText) & vbLf & "</body>"
            Else
                strDescription = Replace(strDescription, "</BODY>", DalriRaFooter)
            End If
        Else
            If InStr(strDescription, "</body>") > 0 Then
                If blFooter Then
                    strDescription = Replace(strDescription, "</body>", cTemplates.getTrackerText) & vbLf & "</body>"
                Else
                    strDescription = Replace(strDescription, "</body>", DalriRaFooter)
                End If
            Else
                If blFooter Then
                    strDescription = strDescription & vbLf & cTemplates.getTrackerText
                Else
                    strDescription = strDescription & vbLf & DalriRaFooter
                End If
            End If
        End If


        If InStr(strDescription, "{USER_NAME}") > 0 Then
            strDescription = Replace(strDescription, "{USER_NAME}", currentUserName)
        End If


        addItem.Item.Description = strDescription

        cLogging.LogProgress("AddItemCall")

        addItem2 = New AddItemCall(Context)
        addItem2.PictureFileList = New StringCollection()

        Dim catRotate As Integer = 0

        Dim catPicture As String = ""
        Dim previewCatPicture As String = ""

        ' Needs at least one picture. Element 1's rotated name and rotation drive the gallery
        ' image below.
        catPicture = picCollection(1).rotatedfilename
        catRotate = picCollection(1).RotationFactor

        addItem.Item.HitCounter = New HitCounterCodeType()
        addItem.Item.HitCounter = HitCounterCodeType.BasicStyle

        addItem.Item.PictureDetails = New PictureDetailsType()
        addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None

        cLogging.LogProgress("Handling Images")
        ' For a rotated first picture, the "_resizedRotated" file is rendered from the local
        ' source. In local mode handlePictures pointed rotatedFilename at that same path, so the
        ' upload below has a file to send.
        If catRotate > 0 Then
            Dim catPictureRotated As String
            Dim rot As New RotateImage
            Dim imgOriginal As System.Drawing.Image
            Dim imgResized As System.Drawing.Image
            imgOriginal = System.Drawing.Image.FromFile(picCollection(1).localfilename)
            imgResized = New Bitmap(imgOriginal)
            imgResized = rot.DoRotate(imgResized, catRotate)
            imgOriginal.Dispose()
            catPictureRotated = picCollection(1).localfilename
            catPictureRotated = Replace(catPictureRotated, "_resized", "_resizedRotated")
            If File.Exists(catPictureRotated) Then
                Try
                    Kill(catPictureRotated)
                Catch ex As Exception
                    catPictureRotated = catPictureRotated.Replace(".jpg", "1.jpg")
                End Try
            End If
            ' Saves only when no file exists at the chosen name. An existing file that could not
            ' be deleted is left in place.
            If Not File.Exists(catPictureRotated) Then
                imgResized.Save(catPictureRotated, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
            imgResized.Dispose()
        End If

        cLogging.LogProgress("GalleryPic")

        If catPicture <> "" Then

            cEPSPictures.Context = Context
            Dim locfile As String

            Dim galleryurl As String

            locfile = picCollection(1).rotatedFilename



            addItem.Item.PictureDetails = New PictureDetailsType()
            addItem.Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None

            ' Gallery type is only set for Australia, following galleryView. Other sites keep the
            ' default.
            If Context.Site = SiteCodeType.Australia Then
                If galleryView = True Then
                    addItem.Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                Else
                    addItem.Item.PictureDetails.GalleryType = GalleryTypeCodeType.None
                End If
            End If
            ' When the hosted upload through cEPSPictures fails, the local file is put in the
            ' call's PictureFileList instead, so the add call sends the file itself.
            Try
                galleryurl = cEPSPictures.SendFile(locfile)
                addItem.Item.PictureDetails.PictureURL = New StringCollection()
                addItem.Item.PictureDetails.PictureURL.Add(galleryurl)
            Catch ex As Exception
                addItem2.PictureFileList = New StringCollection()
                addItem2.PictureFileList.Add(locfile)
            End Try


        End If



        Try

            Dim feetype2 As FeeType
            Dim feetypeCollection2 As FeeTypeCollection = addItem2.AddItem(addItem.Item)
            ' An API exception stored on the call is logged but does not stop processing. Fees,
            ' pictures and database rows are still recorded.
            If Not addItem2.ApiException Is Nothing _
                AndAlso Not addItem2.ApiException.Message Is Nothing Then
                cLog.logListingMessage(addItem2.ApiException.Message)
                cLogging.LogProgress("AddItemCallResult - " & addItem2.ApiException.Message)
            End If


            itemOut.FeeCollection = feetypeCollection2

            ' The collection is 1-based and the array 0-based, so element picno+1 goes to slot
            ' picno and all pictures fit.
            Dim tmppic(picCollection.Count - 1) As String

            For picno = 0 To picCollection.Count - 1
                tmppic(picno) = picCollection(picno + 1).remoteFilename
            Next

            itemOut.Pictures = tmppic

            If feetypeCollection2.Count = 0 Then
                listItemOut &= "0.00,"
            Else
                For Each feetype2 In feetypeCollection2
                    If feetype2.Name = "ListingFee" Then

                        ' Fee is a Double, so the string here is converted back on assignment.
                        itemOut.Fee = feetype2.Fee.Value.ToString()
                        listItemOut &= feetype2.Fee.Value & ","
                    End If
                Next
                If listItemOut.Length = 0 Then
                    listItemOut = "0.00,"
                Else
                    listItemOut = Mid(listItemOut, 1, listItemOut.Length - 1)
                End If
            End If
        Catch ex As Exception
            itemOut.ErrorString = "ERROR:" & ex.Message
            Return itemOut
        End Try

        listingId = addItem.Item.ItemID
        itemOut.ItemID = listingId

        database = New cDatabase()

        cLogging.LogProgress("Adding Pictures to UploadFiles")

        Dim pic As pictureFileType
        ' One UploadFiles row per picture. SavedItemId is intSavedListingId when a saved listing
        ' was loaded, otherwise PreviousItemID. Each row starts with SentToServer False.
        For Each pic In picCollection
            If True Then
                database.UpdateInit()
                database.UpdateAdd("UserId", intUserId)
                If intSavedListingId > 0 Then
                    database.UpdateAdd("SavedItemId", intSavedListingId)
                Else
                    database.UpdateAdd("SavedItemId", PreviousItemID)
                End If
                database.UpdateAdd("ItemType", 0)
                database.UpdateAdd("Rotate", pic.rotationFactor)
                database.UpdateAdd("Scaling", 0)
                database.UpdateAdd("SentToServer", False)
                database.UpdateAdd("LocalItemPicture", pic.rotatedFilename)
                database.UpdateAdd("RemoteItemPicture", pic.remoteFilename)
                database.CreateWrite("UploadFiles", "")

            End If
        Next
        ' The fee row is only written when the add call produced an item ID.
        If listingId.Length > 0 Then
            database.UpdateInit()
            database.UpdateAdd("ItemId", listingId)
            database.UpdateAdd("ListingFee", itemOut.Fee)
            database.CreateWrite("ListingFees", "")
        End If
        Return itemOut
    End Function

    ''' <summary>
    ''' Fills addItem.Item and the template fields from one tblsavedlistings row. It decodes the
    ''' delimited columns that saveListing writes. With anyUser False, the row must also belong to
    ''' intUserId. Returns True only when a row was found; otherwise the item stays freshly
    ''' initialised.
    ''' </summary>
    Public Function loadListingAS(ByVal savedListingId As Integer, Optional ByVal anyUser As Boolean = True) As Boolean
        cLogging.LogProgress("loadListingAS")

        intSavedListingId = savedListingId

        cLogging.LogProgress("itemid : " & intSavedListingId)

        Dim rsTmp As ADODB.Recordset
        Dim nvSQL As String
        Dim nvValue As String

        If anyUser = False Then
            nvSQL = "select * from tblsavedlistings where intUserId=" & intUserId & " and intsavedlistingid=" & savedListingId
        Else
            nvSQL = "select * from tblsavedlistings where intsavedlistingid=" & savedListingId
        End If
        rsTmp = New ADODB.Recordset
        ' Uses the shared cnn connection; the recordset is closed before returning.
        rsTmp.ActiveConnection = cnn
        rsTmp.Open(nvSQL)

        ' Called after the query is opened. Any item held before loading is discarded, so fields
        ' not stored in the row stay at their defaults.
        Initialize()

        Dim ok As Boolean

        Dim aucType As Integer
        Dim currency As Integer

        Dim stringArray() As String
        Dim opArray() As String
        Dim valArray() As String
        Dim seperationString As Char

        Dim nvTmp As String
        Dim txtTmp As String
        Dim intSSot As InternationalShippingServiceOptionsType

        Dim fnum As Integer

        Dim paymentMethod As eBay.Service.Core.Soap.BuyerPaymentMethodCodeType

        Dim item As ItemType

        item = addItem.Item

        If rsTmp.EOF = False Then
            item.Title = rsTmp.Fields("txtItemTitle").Value
            item.SubTitle = rsTmp.Fields("txtItemSubtitle").Value

            ' Categories are only created for IDs above zero. saveListing stores -1 for a missing
            ' secondary category, so it comes back as none.
            If rsTmp.Fields("intMainCategoryId").Value > 0 Then
                item.PrimaryCategory = New CategoryType()
                item.PrimaryCategory.CategoryID = rsTmp.Fields("intMainCategoryId").Value
            End If
            If rsTmp.Fields("intSecondaryCategoryId").Value > 0 Then
                item.SecondaryCategory = New CategoryType()
                item.SecondaryCategory.CategoryID = rsTmp.Fields("intSecondaryCategoryId").Value
            End If
            item.ListingDuration = rsTmp.Fields("nvListingDuration").Value
            item.Currency = rsTmp.Fields("intCurrency").Value
            item.Country = rsTmp.Fields("intCountry").Value
            item.Quantity = rsTmp.Fields("intQuantity").Value


            item.Location = rsTmp.Fields("nvLocation").Value

            currency = CType(rsTmp.Fields("intCurrency").Value, Integer)

            ' Start price is set only when positive, while reserve and Buy It Now are set whenever
            ' the column is not null. All three use the currency from intCurrency.
            If CDbl(rsTmp.Fields("decStartPrice").Value) > 0.0# Then
                item.StartPrice = New AmountType()
                item.StartPrice.currencyID = CType(currency, CurrencyCodeType)
                item.StartPrice.Value = CDbl(rsTmp.Fields("decStartPrice").Value)
            End If
            If rsTmp.Fields("decReservePrice").Value IsNot DBNull.Value Then
                item.ReservePrice = New AmountType()
                item.ReservePrice.currencyID = CType(currency, CurrencyCodeType)
                item.ReservePrice.Value = rsTmp.Fields("decReservePrice").Value
            End If
            If rsTmp.Fields("decBinPrice").Value IsNot DBNull.Value Then
                item.BuyItNowPrice = New AmountType()
                item.BuyItNowPrice.currencyID = CType(currency, CurrencyCodeType)
                item.BuyItNowPrice.Value = rsTmp.Fields("decBinPrice").Value
            End If

            item.BestOfferEnabled = rsTmp.Fields("bBestOffer").Value

            Dim txtPaymentMethods As String
            Dim txtPaymentMethod As String

            txtPaymentMethods = ""

            cLogging.LogProgress("Payment Methods")

            ' Comma list as saveListing writes it, with a trailing comma. For example, "A,B,"
            ' gives two methods because empty tokens are skipped. An unknown name makes Enum.Parse
            ' throw.
            txtPaymentMethods = rsTmp.Fields("txtPaymentMethods").Value
            Dim paymentMethodArray() As String = txtPaymentMethods.Split(",")
            If paymentMethodArray.Length > 0 Then
                item.PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
            End If
            Dim ptx As String
            For Each txtPaymentMethod In paymentMethodArray
                If txtPaymentMethod.Length > 0 Then
                    paymentMethod = New BuyerPaymentMethodCodeType()
                    paymentMethod = CType([Enum].Parse(GetType(BuyerPaymentMethodCodeType), txtPaymentMethod), BuyerPaymentMethodCodeType)
                    item.PaymentMethods.Add(paymentMethod)

                End If
            Next

            item.ListingType = CType([Enum].Parse(GetType(ListingTypeCodeType), rsTmp.Fields("nvListingType").Value), ListingTypeCodeType)
            cLogging.LogProgress("Listing Type - " & item.ListingType.ToString())

            ' A non-empty value means calculated shipping. It holds 13 comma fields: depth,
            ' length, width, dimension unit, handling cost, handling currency, irregular flag,
            ' package type, major weight, minor weight, major unit, minor unit and origin
            ' postcode.
            txtTmp = rsTmp.Fields("txtCalculatedShipping").Value.ToString
            cLogging.LogProgress("txtCalculatedShipping - " & txtTmp)
            If txtTmp.Length > 0 Then

                If item.ShippingDetails Is Nothing Then
                    item.ShippingDetails = New ShippingDetailsType()
                End If

                stringArray = txtTmp.Split(",")
                item.ShippingDetails.ShippingType = ShippingTypeCodeType.Calculated
                item.ShippingDetails.CalculatedShippingRate = New CalculatedShippingRateType()
                item.ShippingDetails.CalculatedShippingRate.PackageDepth = New MeasureType()
                item.ShippingDetails.CalculatedShippingRate.PackageDepth.Value = CDec(stringArray(0))
                ' One stored unit serves all three package dimensions.
                item.ShippingDetails.CalculatedShippingRate.PackageDepth.unit = stringArray(3)

                item.ShippingDetails.CalculatedShippingRate.PackageLength = New MeasureType()
                item.ShippingDetails.CalculatedShippingRate.PackageLength.Value = CDec(stringArray(1))
                item.ShippingDetails.CalculatedShippingRate.PackageLength.unit = stringArray(3)

                item.ShippingDetails.CalculatedShippingRate.PackageWidth = New MeasureType()
                item.ShippingDetails.CalculatedShippingRate.PackageWidth.Value = CDec(stringArray(2))
                item.ShippingDetails.CalculatedShippingRate.PackageWidth.unit = stringArray(3)

                item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts = New AmountType()
                item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value = CDec(formatDec(stringArray(4)))
                item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID = CType([Enum].Parse(GetType(CurrencyCodeType), stringArray(5)), CurrencyCodeType)
                item.ShippingDetails.CalculatedShippingRate.ShippingIrregular = CBool(stringArray(6))
                item.ShippingDetails.CalculatedShippingRate.ShippingPackage = CType([Enum].Parse(GetType(ShippingPackageCodeType), stringArray(7)), ShippingPackageCodeType)
                item.ShippingDetails.CalculatedShippingRate.WeightMajor = New MeasureType()
                item.ShippingDetails.CalculatedShippingRate.WeightMajor.Value = CDec(stringArray(8))
                item.ShippingDetails.CalculatedShippingRate.WeightMajor.unit = stringArray(10)


                item.ShippingDetails.CalculatedShippingRate.WeightMinor = New MeasureType()
                item.ShippingDetails.CalculatedShippingRate.WeightMinor.Value = CDec(stringArray(9))
                item.ShippingDetails.CalculatedShippingRate.WeightMinor.unit = stringArray(11)

                item.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode = stringArray(12)

                ' Domestic options are "service,cost,insurance,additional|" records. With
                ' calculated rates, only the service and insurance are applied; "-" marks a
                ' missing insurance amount.
                txtTmp = rsTmp.Fields("txtShippingOptions").Value
                opArray = txtTmp.Split("|")
                If txtTmp.Length > 0 Then
                    item.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection()
                End If
                For Each ty In opArray
                    If ty.Length > 0 Then
                        valArray = ty.Split(",")
                        Dim ssot As ShippingServiceOptionsType = New ShippingServiceOptionsType

                        ssot.ShippingService = valArray(0)

                        If valArray(2) <> "-" Then
                            ssot.ShippingInsuranceCost = New AmountType()
                            ssot.ShippingInsuranceCost.currencyID = CType(currency, CurrencyCodeType)
                            ssot.ShippingInsuranceCost.Value = CDec(formatDec(valArray(2)))
                        End If
                        If valArray.Length > 3 Then
                            If valArray(3) <> "-" Then
                            End If
                        End If

                        item.ShippingDetails.ShippingServiceOptions.Add(ssot)
                    End If
                Next

                ' International options are "service,cost,loc1~loc2~,insurance,additional|"
                ' records. Ship-to locations are "~"-separated inside the third field, and empty
                ' entries are skipped.
                txtTmp = rsTmp.Fields("txtIntShippingOptions").Value
                cLogging.LogProgress("txtIntShippingOptions - " & txtTmp)
                opArray = txtTmp.Split("|")
                If txtTmp.Length > 0 Then
                    If item.ShippingDetails Is Nothing Then
                        item.ShippingDetails = New ShippingDetailsType()
                    End If
                    item.ShippingDetails.InternationalShippingServiceOption = New InternationalShippingServiceOptionsTypeCollection()
                End If
                For Each ty In opArray
                    If ty.Length > 0 Then
                        intSSot = New InternationalShippingServiceOptionsType()
                        valArray = ty.Split(",")
                        intSSot.ShippingService = valArray(0)

                        Dim locArray() As String
                        locArray = valArray(2).Split("~")
                        ' A location list is only created when the field has text. For an empty
                        ' field the split gives a single empty entry that the loop ignores.
                        If valArray(2).Length > 0 Then
                            intSSot.ShipToLocation = New StringCollection()
                        End If
                        For Each ltt In locArray
                            If ltt.Length > 0 Then
                                intSSot.ShipToLocation.Add(ltt)
                            End If
                        Next

                        If valArray(3) <> "-" Then
                            intSSot.ShippingInsuranceCost = New AmountType()
                            intSSot.ShippingInsuranceCost.currencyID = CType(currency, CurrencyCodeType)
                            intSSot.ShippingInsuranceCost.Value = CDec(formatDec(valArray(3)))
                        End If
                        If valArray.Length > 4 Then
                            If valArray(4) <> "-" Then
                            End If
                        End If
                        item.ShippingDetails.InternationalShippingServiceOption.Add(intSSot)
                    End If
                Next
            Else
                ' Flat-rate shipping. Each domestic record also sets the service cost from field 1
                ' and the additional cost from field 3 when that field is not "-".
                Dim ssot As ShippingServiceOptionsType
                txtTmp = rsTmp.Fields("txtShippingOptions").Value
                cLogging.LogProgress("txtShippingOptions - " & txtTmp)
                opArray = txtTmp.Split("|")
                If txtTmp.Length > 0 Then
                    ' Shipping details are created here only when domestic options exist. The
                    ' international block below creates them if still missing.
                    item.ShippingDetails = New ShippingDetailsType()
                    item.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection()
                End If

                For Each ty In opArray
                    If ty.Length > 0 Then
                        valArray = ty.Split(",")

                        ssot = New ShippingServiceOptionsType

                        ssot.ShippingService = valArray(0)
                        ssot.ShippingServiceCost = New AmountType()
                        ssot.ShippingServiceCost.currencyID = CType(currency, CurrencyCodeType)
                        ssot.ShippingServiceCost.Value = CDec(formatDec(valArray(1)))

                        If valArray(2) <> "-" Then
                            ssot.ShippingInsuranceCost = New AmountType()
                            ssot.ShippingInsuranceCost.currencyID = CType(currency, CurrencyCodeType)
                            ssot.ShippingInsuranceCost.Value = CDec(formatDec(valArray(2)))
                        End If
                        If valArray.Length > 3 Then
                            If valArray(3) <> "-" Then
                                ssot.ShippingServiceAdditionalCost = New AmountType()
                                ssot.ShippingServiceAdditionalCost.currencyID = CType(currency, CurrencyCodeType)
                                ssot.ShippingServiceAdditionalCost.Value = CDec(formatDec(valArray(3)))
                            End If
                        End If
                        item.ShippingDetails.ShippingServiceOptions.Add(ssot)
                    End If
                Next

                txtTmp = rsTmp.Fields("txtIntShippingOptions").Value
                cLogging.LogProgress("txtIntShippingOptions - " & txtTmp)
                opArray = txtTmp.Split("|")

                If txtTmp.Length > 0 Then
                    If item.ShippingDetails Is Nothing Then
                        item.ShippingDetails = New ShippingDetailsType()
                    End If
                    item.ShippingDetails.InternationalShippingServiceOption = New InternationalShippingServiceOptionsTypeCollection()
                End If
                ' International flat-rate records are read the same way as in the calculated
                ' branch, but cost and additional cost are applied too.
                For Each ty In opArray
                    If ty.Length > 0 Then
                        valArray = ty.Split(",")
                        intSSot = New InternationalShippingServiceOptionsType()
                        intSSot.ShippingService = valArray(0)
                        intSSot.ShippingServiceCost = New AmountType()
                        intSSot.ShippingServiceCost.currencyID = CType(currency, CurrencyCodeType)
                        intSSot.ShippingServiceCost.Value = CDec(formatDec(valArray(1)))


                        Dim locArray() As String
                        locArray = valArray(2).Split("~")
                        If valArray(2).Length > 0 Then
                            intSSot.ShipToLocation = New StringCollection()
                        End If
                        For Each ltt In locArray
                            If ltt.Length > 0 Then
                                intSSot.ShipToLocation.Add(ltt)
                            End If
                        Next


                        If valArray(3) <> "-" Then
                            intSSot.ShippingInsuranceCost = New AmountType()
                            intSSot.ShippingInsuranceCost.currencyID = CType(currency, CurrencyCodeType)
                            intSSot.ShippingInsuranceCost.Value = CDec(formatDec(valArray(3)))
                        End If
                        If valArray.Length > 4 Then
                            If valArray(4) <> "-" Then
                                intSSot.ShippingServiceAdditionalCost = New AmountType()
                                intSSot.ShippingServiceAdditionalCost.currencyID = CType(currency, CurrencyCodeType)
                                intSSot.ShippingServiceAdditionalCost.Value = CDec(formatDec(valArray(4)))
                            End If
                        End If
                        item.ShippingDetails.InternationalShippingServiceOption.Add(intSSot)
                    End If
                Next
            End If
            ' The insurance option is parsed only when some shipping details exist. An unknown
            ' name makes Enum.Parse throw.
            If item.ShippingDetails IsNot Nothing Then
                item.ShippingDetails.InsuranceOption = CType([Enum].Parse(GetType(InsuranceOptionCodeType), rsTmp.Fields("nvInsuranceOption").Value.ToString), InsuranceOptionCodeType)
            End If

            If rsTmp.Fields("decInsuranceFee").Value IsNot DBNull.Value Then
                If item.ShippingDetails IsNot Nothing Then
                    item.ShippingDetails.InsuranceFee = New AmountType()
                    item.ShippingDetails.InsuranceFee.currencyID = CType(currency, CurrencyCodeType)
                    item.ShippingDetails.InsuranceFee.Value = CDec(rsTmp.Fields("decInsuranceFee").Value)
                End If
            End If

            ' International insurance details are built only from a non-null option. Their fee is
            ' added only when its own column is not null.
            If rsTmp.Fields("nvIntInsuranceOption").Value IsNot DBNull.Value Then
                If item.ShippingDetails IsNot Nothing Then
                    item.ShippingDetails.InternationalInsuranceDetails = New InsuranceDetailsType()
                    item.ShippingDetails.InternationalInsuranceDetails.InsuranceOption = CType([Enum].Parse(GetType(InsuranceOptionCodeType), rsTmp.Fields("nvIntInsuranceOption").Value.ToString), InsuranceOptionCodeType)
                    If rsTmp.Fields("decIntInsuranceFee").Value IsNot DBNull.Value Then
                        item.ShippingDetails.InternationalInsuranceDetails.InsuranceFee = New AmountType()
                        item.ShippingDetails.InternationalInsuranceDetails.InsuranceFee.currencyID = CType(currency, CurrencyCodeType)
                        item.ShippingDetails.InternationalInsuranceDetails.InsuranceFee.Value = CDec(rsTmp.Fields("decIntInsuranceFee").Value)
                    End If
                End If
            End If

            item.DispatchTimeMax = rsTmp.Fields("intMaxDispatchTime").Value

            ' A return policy object is always attached. Each option is copied only from non-null
            ' columns.
            item.ReturnPolicy = New ReturnPolicyType()

            cLogging.LogProgress("Returns Policy")

            If Not rsTmp.Fields("nvReturnsAccepted").Value Is DBNull.Value Then
                item.ReturnPolicy.ReturnsAcceptedOption = rsTmp.Fields("nvReturnsAccepted").Value
            End If
            If Not rsTmp.Fields("nvRefundType").Value Is DBNull.Value Then
                item.ReturnPolicy.RefundOption = rsTmp.Fields("nvRefundType").Value
            End If


            If Not rsTmp.Fields("nvReturnsWithin").Value Is DBNull.Value Then
                item.ReturnPolicy.ReturnsWithinOption = rsTmp.Fields("nvReturnsWithin").Value
            End If
            If Not rsTmp.Fields("nvReturnPostage").Value Is DBNull.Value Then

                item.ReturnPolicy.ShippingCostPaidByOption = rsTmp.Fields("nvReturnPostage").Value
            End If

            item.PrivateListing = rsTmp.Fields("bPrivateListing").Value
            item.PayPalEmailAddress = rsTmp.Fields("nvPaypalEmailAddress").Value
            item.AutoPay = rsTmp.Fields("bImmediatePayment").Value


            ' Comma list with a trailing comma; empty tokens are skipped.
            txtTmp = rsTmp.Fields("txtShipToLocations").Value
            cLogging.LogProgress("txtShipToLocations - " & txtTmp)
            opArray = txtTmp.Split(",")
            If txtTmp.Length > 0 Then
                item.ShipToLocations = New StringCollection()
            End If
            For Each ty In opArray
                If ty.Length > 0 Then
                    item.ShipToLocations.Add(ty)
                End If
            Next

            txtAuctionTitle = rsTmp.Fields("txtAuctionTitle").Value
            txtMainDescription = rsTmp.Fields("txtMainDescription").Value
            txtAuctionDescription = rsTmp.Fields("txtBody").Value

            intPreferenceId = rsTmp.Fields("intPreferenceId").Value
            intTemplateId = rsTmp.Fields("intTemplateId").Value
            intSiteId = rsTmp.Fields("intSiteId").Value
            ' The site ID is restored both to intSiteId and to the item's Site.
            item.Site = CType(intSiteId, SiteCodeType)

            txtPictures = rsTmp.Fields("txtPictures").Value
            cLogging.LogProgress("txtPictures - " & txtPictures)
            'Create Specifics 
            nvValue = ""
            nvValue = rsTmp.Fields("txtItemSpecifics").Value
            cLogging.LogProgress("itemspecifics - " & nvValue)
            ' Rebuilds the attribute set from the "|" and "~" text that makeSpecificsString
            ' produces.
            item.AttributeSetArray = makeItemSpecificsFromString(nvValue)

            item.SKU = rsTmp.Fields("txtSKU").Value

            If rsTmp.Fields("txtPaymentPolicy").Value IsNot DBNull.Value Then
                txtPaymentPolicy = rsTmp.Fields("txtPaymentPolicy").Value
            Else
                txtPaymentPolicy = ""
            End If

            If rsTmp.Fields("txtReturnsPolicy").Value IsNot DBNull.Value Then
                txtReturnsPolicy = rsTmp.Fields("txtReturnsPolicy").Value
            Else
                txtReturnsPolicy = ""
            End If

            If rsTmp.Fields("intItemConditionId").Value IsNot DBNull.Value Then
                item.ConditionID = rsTmp.Fields("intItemConditionId").Value
            End If

            ' Cross-border trade is re-added from the site rather than stored region by region.
            ' This also replaces Context with cContext.Context.
            Dim crossBorderTrade As Boolean = rsTmp.Fields("bCrossborderTrade").Value
            If crossBorderTrade Then
                addCrossBorderTrade()
            End If
            If rsTmp.Fields("bCounter").Value Then
                item.HitCounter = New HitCounterCodeType()
                item.HitCounter = HitCounterCodeType.BasicStyle
            End If

            ' Reached only when the query returned a row. ok otherwise keeps its default of False.
            ok = True
        End If
        rsTmp.Close()

        ' Drops only the local alias; the filled item stays on addItem.Item.
        item = Nothing

        Return ok
    End Function

    ''' <summary>
    ''' Writes addItem.Item and the template fields as one tblSavedListings row, using the formats
    ''' loadListingAS reads. A previousitemid above zero updates the pending update row for that
    ''' listing. Otherwise, the row is matched by SKU when overwriteSKU is set, then by generated
    ''' name, or a new row is always inserted. Returns True only when exactly one row was affected.
    ''' </summary>
    Public Function saveListing(ByVal overwriteSavedListingName As Boolean, ByVal overwriteSKU As Boolean, Optional ByVal previousitemid As Integer = -1, Optional ByVal updatingSave As Boolean = False) As Boolean

        Dim strSavedListingName As String = ""

        Dim updatedRows As Integer
        Dim server_name As String
        Dim stringOut As String
        Dim stringOut2 As String

        Dim rotateValue As Integer

        Dim oldUID As String
        Dim newUID As String

        Dim GlobalPictureFilename As String
        Dim PictureFilename As String
        Dim ServerFilename As String
        Dim opStr As String

        Dim readOnlyFile As Boolean = False
        Dim fileInUse As Boolean = False

        Dim nvSql2 As String
        Dim anyDeleted As Boolean = False
        Dim setDefault As Boolean = False

        Dim database As cDatabase
        database = New cDatabase
        database.UpdateInit()
        Dim paymentMethod As eBay.Service.Core.Soap.BuyerPaymentMethodCodeType
        Dim payData As String
        Dim internationalpostcode As Boolean = False
        Dim shipdesc As String = ""
        Dim shiptodesc As String = ""
        Dim shipdesctemp As String = ""
        Dim shipvalue As String = ""
        Dim shippackage As String = ""

        Dim itsacalculated As Boolean = False

        Dim shiptimevalue As String = ""

        Dim warningLabel As String = ""

        Dim condition As String

        Dim item As ItemType
        item = addItem.Item

        cLogging.LogProgress("saving listing")

        database.UpdateAdd("txtItemTitle", item.Title)
        database.UpdateAdd("txtItemSubtitle", item.SubTitle)

        ' A primary category is required here. A missing one throws before anything is written.
        database.UpdateAdd("intMainCategoryId", CInt(item.PrimaryCategory.CategoryID))

        If Not item.SecondaryCategory Is Nothing Then
            database.UpdateAdd("intSecondaryCategoryId", CInt(item.SecondaryCategory.CategoryID))
        Else
            ' -1 stands for no secondary category; loadListingAS only recreates categories above
            ' zero.
            database.UpdateAdd("intSecondaryCategoryId", -1)
        End If

        database.UpdateAdd("nvListingDuration", item.ListingDuration)
        database.UpdateAdd("intCurrency", CInt(item.Currency))
        database.UpdateAdd("intCountry", CType(item.Country, Integer))
        database.UpdateAdd("nvRegionId", item.RegionID)
        database.UpdateAdd("intQuantity", item.Quantity)
        database.UpdateAdd("nvLocation", item.Location)

        If item.StartPrice IsNot Nothing Then
            database.UpdateAdd("intCurrencyId", CType(item.StartPrice.currencyID, Integer))
            database.UpdateAdd("decStartPrice", item.StartPrice.Value)
        End If

        If item.ReservePrice IsNot Nothing Then
            database.UpdateAdd("decReservePrice", item.ReservePrice.Value)
        End If
        If item.BuyItNowPrice IsNot Nothing Then
            database.UpdateAdd("decBinPrice", item.BuyItNowPrice.Value)
        End If
        database.UpdateAdd("bBestOffer", CBool(item.BestOfferEnabled.ToString()))
        payData = ""
        ' Each method name is followed by a comma, so two methods give "A,B,".
        For Each paymentMethod In item.PaymentMethods
            payData &= paymentMethod.ToString() & ","
        Next
        database.UpdateAdd("txtPaymentMethods", payData)

        database.UpdateAdd("nvListingType", item.ListingType.ToString())

        Dim txtOpStr As String = ""
        Dim txtOpInt As String = ""




        Dim op As ShippingServiceOptionsType

        ' Domestic record format is "service,cost,insurance,additional|". A missing cost is stored
        ' as "0", and missing insurance or additional cost as "-". For example,
        ' "ServiceX,5.00,-,1.50|".
        If item.ShippingDetails IsNot Nothing AndAlso item.ShippingDetails.ShippingServiceOptions IsNot Nothing Then
            For Each op In item.ShippingDetails.ShippingServiceOptions
                txtOpStr &= op.ShippingService & ","
                If op.ShippingServiceCost IsNot Nothing Then
                    txtOpStr &= formatDec(op.ShippingServiceCost.Value.ToString) & ","
                Else
                    txtOpStr &= "0,"
                End If

                If op.ShippingInsuranceCost IsNot Nothing Then
                    txtOpStr &= formatDec(op.ShippingInsuranceCost.Value.ToString) & ","
                Else
                    txtOpStr &= "-,"
                End If


                If op.ShippingServiceAdditionalCost IsNot Nothing Then
                    txtOpStr &= formatDec(op.ShippingServiceAdditionalCost.Value.ToString) & "|"
                Else
                    txtOpStr &= "-|"
                End If
            Next
        End If
        cLogging.LogProgress("txtShippingOptions - " & txtOpStr)
        database.UpdateAdd("txtShippingOptions", txtOpStr)
        Dim intTxtOpStr As String = ""
        Dim intOp As InternationalShippingServiceOptionsType
        Dim loc As String
        If item.ShippingDetails IsNot Nothing Then
            If item.ShippingDetails.InternationalShippingServiceOption IsNot Nothing Then
                ' International record format is "service,cost,loc1~loc2~,insurance,additional|".
                ' A missing cost or insurance is written as "-".
                For Each intOp In item.ShippingDetails.InternationalShippingServiceOption

                    intTxtOpStr &= intOp.ShippingService & ","
                    If intOp.ShippingServiceCost IsNot Nothing Then
                        intTxtOpStr &= formatDec(intOp.ShippingServiceCost.Value) & ","
                    Else
                        intTxtOpStr &= "-,"
                    End If
                    'get locations
                    For Each loc In intOp.ShipToLocation
                        ' Each location ends with "~", and the comma after the loop closes the
                        ' location field.
                        intTxtOpStr &= loc & "~"
                    Next
                    intTxtOpStr &= ","
                    If intOp.ShippingInsuranceCost IsNot Nothing Then
                        intTxtOpStr &= formatDec(intOp.ShippingInsuranceCost.Value.ToString) & ","
                    Else
                        intTxtOpStr &= "-,"
                    End If


                    If intOp.ShippingServiceAdditionalCost IsNot Nothing Then
                        intTxtOpStr &= formatDec(intOp.ShippingServiceAdditionalCost.Value.ToString) & "|"
                    Else
                        intTxtOpStr &= "-|"
                    End If
                Next
            End If
        End If
        cLogging.LogProgress("txtintShippingOptions - " & intTxtOpStr)
        database.UpdateAdd("txtintShippingOptions", intTxtOpStr)
        Dim txtCalcShip As String = ""
        ' Only the depth unit is stored, defaulting to "in". loadListingAS applies it to all three
        ' dimensions, and field order must match its 13-field reader.
        If item.ShippingDetails IsNot Nothing AndAlso item.ShippingDetails.CalculatedShippingRate IsNot Nothing Then
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.PackageDepth.Value.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.PackageLength.Value.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.PackageWidth.Value.ToString & ","
            If item.ShippingDetails.CalculatedShippingRate.PackageDepth.unit IsNot Nothing Then
                txtCalcShip = txtCalcShip & item.ShippingDetails.CalculatedShippingRate.PackageDepth.unit.ToString & ","
            Else
                txtCalcShip &= "in,"
            End If
            txtCalcShip = txtCalcShip & formatDec(item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value) & "," & item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID.ToString & ","
            txtCalcShip = txtCalcShip & item.ShippingDetails.CalculatedShippingRate.ShippingIrregular.ToString & "," & item.ShippingDetails.CalculatedShippingRate.ShippingPackage.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.WeightMajor.Value.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.WeightMinor.Value.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.WeightMajor.unit.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.WeightMinor.unit.ToString & ","
            txtCalcShip &= item.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode
        End If

        cLogging.LogProgress("txtCalculatedShipping - " & txtCalcShip)
        database.UpdateAdd("txtCalculatedShipping", txtCalcShip)

        Dim listingEnhancement As ListingEnhancementsCodeType
        Dim listingEnhancementText As String
        ' Enhancements are stored as a comma list with a trailing comma, or "" when there are
        ' none.
        If item.ListingEnhancement IsNot Nothing Then
            listingEnhancementText = ""
            For Each listingEnhancement In item.ListingEnhancement
                listingEnhancementText &= listingEnhancement.ToString & ","
            Next
            database.UpdateAdd("nvListingEnhancements", listingEnhancementText)
        Else
            database.UpdateAdd("nvListingEnhancements", "")
        End If

        If item.ShippingDetails IsNot Nothing Then
            database.UpdateAdd("nvInsuranceOption", item.ShippingDetails.InsuranceOption.ToString)
            If item.ShippingDetails.InsuranceFee IsNot Nothing Then
                database.UpdateAdd("decInsuranceFee", item.ShippingDetails.InsuranceFee.Value)
            End If
            If item.ShippingDetails.InternationalInsuranceDetails IsNot Nothing Then
                database.UpdateAdd("nvIntInsuranceOption", item.ShippingDetails.InternationalInsuranceDetails.InsuranceOption.ToString)
                If item.ShippingDetails.InternationalInsuranceDetails.InsuranceFee IsNot Nothing Then
                    database.UpdateAdd("decIntInsuranceFee", item.ShippingDetails.InternationalInsuranceDetails.InsuranceFee.Value)
                End If
            End If
        End If

        database.UpdateAdd("intMaxDispatchTime", item.DispatchTimeMax)

        If item.ReturnPolicy IsNot Nothing Then


            If item.ReturnPolicy.ReturnsAcceptedOption IsNot Nothing Then
                database.UpdateAdd("nvReturnsAccepted", item.ReturnPolicy.ReturnsAcceptedOption.ToString())
            End If
            If item.ReturnPolicy.RefundOption IsNot Nothing Then
                database.UpdateAdd("nvRefundType", item.ReturnPolicy.RefundOption.ToString())
            End If


            If item.ReturnPolicy.ReturnsWithinOption IsNot Nothing Then
                database.UpdateAdd("nvReturnsWithin", item.ReturnPolicy.ReturnsWithinOption.ToString())
            End If
            If item.ReturnPolicy.ShippingCostPaidByOption IsNot Nothing Then
                database.UpdateAdd("nvReturnPostage", item.ReturnPolicy.ShippingCostPaidByOption.ToString())
            End If
        End If

        database.UpdateAdd("bPrivateListing", CBool(item.PrivateListing.ToString))
        database.UpdateAdd("nvPaypalEmailAddress", item.PayPalEmailAddress)
        database.UpdateAdd("bImmediatePayment", CBool(item.AutoPay.ToString))

        Dim shiptolocationTXT As String = ""
        Dim shipTo As String

        If item.ShipToLocations IsNot Nothing Then
            For Each shipTo In item.ShipToLocations
                shiptolocationTXT = shiptolocationTXT & shipTo & ","
            Next
        End If
        cLogging.LogProgress("txtShipToLocations - " & shiptolocationTXT)
        database.UpdateAdd("txtShipToLocations", shiptolocationTXT)

        database.UpdateAdd("txtAuctionTitle", txtAuctionTitle)
        database.UpdateAdd("txtMainDescription", txtMainDescription)
        ' Double quotes in the body are stored as single quotes.
        database.UpdateAdd("txtBody", txtAuctionDescription.Replace("""", "'"))

        database.UpdateAdd("intPreferenceId", intPreferenceId)
        database.UpdateAdd("intTemplateId", intTemplateId)
        database.UpdateAdd("txtPictures", removebadchars(txtPictures))
        database.UpdateAdd("txtPaymentPolicy", txtPaymentPolicy)
        database.UpdateAdd("txtReturnsPolicy", txtReturnsPolicy)
        database.UpdateAdd("txtAdditionalInformation", txtAdditionalInformation)
        Dim specificsString As String
        specificsString = makeSpecificsString(item.AttributeSetArray)

        database.UpdateAdd("txtItemSpecifics", specificsString)

        database.UpdateAdd("intUserId", intUserId)
        database.UpdateAdd("intSiteId", intSiteId)
        database.UpdateAdd("intItemConditionId", item.ConditionID)
        database.UpdateAdd("txtSKU", item.SKU)
        ' Only the presence of a cross-border list is saved. loadListingAS rebuilds the regions
        ' from the site.
        Dim crossBorderTrade As Boolean = Not item.CrossBorderTrade Is Nothing
        database.UpdateAdd("bCrossborderTrade", crossBorderTrade)
        Dim hitCounterSpecified As Boolean = item.HitCounterSpecified
        database.UpdateAdd("bCounter", hitCounterSpecified)
        ' previousitemid is stored on the row, which lets a later save with the same ID find and
        ' update it through the bUpdated=false match.
        database.UpdateAdd("intOldSavedListingId", previousitemid)
        If updatingSave Then
            database.UpdateAdd("bUpdated", True)
        End If


        ' The name is derived from the item's content, so an unchanged listing gets the same name
        ' and matches its earlier row below.
        strSavedListingName = makeSavedListingName()
        cLogging.LogProgress("txtSavedListingName - " & strSavedListingName)

        database.UpdateAdd("txtSavedListingName", strSavedListingName)
        item = Nothing

        Dim nvSQL As String
        Dim nvSQLSKU As String

        ' Match conditions are passed to UpdateOrCreateWrite as text. They select an existing row
        ' for this user by generated name or by SKU.
        nvSQL = "intUserId=" & intUserId.ToString & " and txtSavedListingName='" & removebadchars(strSavedListingName) & "'"

        nvSQLSKU = "intUserId=" & intUserId.ToString & " and txtSKU='" & removebadchars(addItem.Item.SKU) & "'"

        ' Previous ID takes priority, then SKU, then name. A plain insert happens only when none
        ' of them applies.
        If previousitemid > 0 Then
            updatedRows = database.UpdateOrCreateWrite("tblSavedListings", "intOldSavedListingId=" & previousitemid & " AND bUpdated=false").RecordsAffected
        Else
            If overwriteSKU = True Then
                updatedRows = database.UpdateOrCreateWrite("tblSavedListings", nvSQLSKU).RecordsAffected
            Else
                If overwriteSavedListingName = True Then
                    updatedRows = database.UpdateOrCreateWrite("tblSavedListings", nvSQL).RecordsAffected
                Else
                    updatedRows = database.CreateWrite("tblSavedListings", "").RecordsAffected
                End If
            End If
        End If

        ' More than one matched row, or none, gives False.
        If updatedRows = 1 Then
            saveListing = True
        Else
            saveListing = False
        End If
    End Function

    ''' <summary>
    ''' Joins site ID, title, subtitle, quantity, start price if any, duration, listing type,
    ''' primary category ID and auction title with no separators. For example, site 15, title
    ''' "Lamp", quantity 1, price 9.5, duration "Days_7" and category 123 give "15Lamp19.5Days_7"
    ''' followed by the type name, "123" and the auction title. A primary category is required.
    ''' </summary>
    Public Function makeSavedListingName() As String
        Dim outText As String
        Dim countryTemp As String

        outText = ""
        Dim item As ItemType
        item = addItem.Item
        countryTemp = CStr(intSiteId)
        outText = outText & countryTemp

        outText = outText & item.Title
        outText = outText & item.SubTitle

        outText = outText & item.Quantity.ToString
        If item.StartPrice IsNot Nothing Then
            outText = outText & item.StartPrice.Value.ToString
        End If

        outText = outText & item.ListingDuration
        outText = outText & item.ListingType.ToString
        outText = outText & item.PrimaryCategory.CategoryID.ToString
        outText = outText & txtAuctionTitle
        item = Nothing
        Return outText
    End Function

    ''' <summary>
    ''' Formats any numeric input with two decimals using the current culture: "5" gives "5.00" and
    ''' 2.5 gives "2.50". Text that CDec cannot read, such as "-", throws.
    ''' </summary>
    Public Function formatDec(ByVal inObject As Object) As String
        formatDec = Format(CDec(inObject), "0.00").ToString
    End Function

    ''' <summary>
    ''' True when this user already has a saved listing whose name equals the one generated from the
    ''' current item. Only the existence of a row is checked.
    ''' </summary>
    Public Function checkSavedListingNameExists() As Boolean
        Dim nvSql As String
        Dim rs As ADODB.Recordset
        Dim listingName As String
        Dim retVar As Boolean
        retVar = False

        listingName = ""

        listingName = makeSavedListingName()


        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        ' A static cursor lets EOF be tested right after opening, without moving through rows.
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        nvSql = "Select * from tblSavedListings " &
        "where intUserId=" & intUserId.ToString & " and txtSavedListingName='" & removebadchars(listingName) & "'"
        rs.Open(nvSql)
        If rs.EOF Then
            retVar = False
        Else
            retVar = True
        End If
        rs.Close()
        Return retVar

    End Function

    ''' <summary>
    ''' A missing or empty SKU returns False without querying. Otherwise it reports whether this
    ''' user already has a saved row with that SKU.
    ''' </summary>
    Public Function checkSKUExists() As Boolean

        If addItem.Item.SKU Is Nothing Then
            Return False
        End If
        If addItem.Item.SKU.Length = 0 Then
            Return False
        End If

        Dim nvSql As String
        Dim rs As ADODB.Recordset

        Dim retVar As Boolean
        retVar = False

        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        nvSql = "Select * from tblSavedListings " &
        "where intUserId=" & intUserId.ToString & " and txtSKU='" & removebadchars(addItem.Item.SKU) & "'"
        rs.Open(nvSql)
        If rs.EOF Then
            retVar = False
        Else
            retVar = True
        End If
        rs.Close()
        Return retVar

    End Function

    ''' <summary>
    ''' Parses "setId|attr|attr|...|", where each attribute is "id~label~valueId~literal" with
    ''' further id and literal pairs. The first element is the set ID, and the element after the
    ''' final "|" is skipped. An empty string returns Nothing. Only one attribute set is produced.
    ''' For example, "10|20~Colour~-99~Red|" gives set 10 with attribute 20 holding the literal
    ''' "Red" and no value ID.
    ''' </summary>
    Public Function makeItemSpecificsFromString(ByVal itemSpecifics As String) As AttributeSetTypeCollection
        If itemSpecifics.Length > 0 Then
            Dim attributeSets() As String
            Dim attributes() As String
            makeItemSpecificsFromString = New AttributeSetTypeCollection

            attributeSets = itemSpecifics.Split("|")

            Dim attributeSet As AttributeSetType
            attributeSet = New AttributeSetType
            attributeSet.attributeSetID = CInt(attributeSets(0))
            attributeSet.Attribute = New AttributeTypeCollection
            For cl = 1 To attributeSets.Length - 2
                Try
                    ' Records with "~" use the current format. Records without it are split on
                    ' commas.
                    If InStr(attributeSets(cl), "~") > 0 Then
                        attributes = attributeSets(cl).Split("~")
                    Else
                        attributes = attributeSets(cl).Split(",")
                    End If


                    ' A five-field comma record has a literal that itself contained a comma. For
                    ' example, "5,Size,7,a,b" becomes four fields with the literal "a,b".
                    If attributes.Length = 5 Then
                        attributes(3) = attributes(3) & "," & attributes(4)
                        ReDim Preserve attributes(3)
                    End If
                    Dim specificAttribute As AttributeType
                    specificAttribute = New AttributeType
                    specificAttribute.attributeID = CInt(attributes(0))
                    specificAttribute.attributeLabel = attributes(1)
                    specificAttribute.Value = New ValTypeCollection
                    ' Values come in id and literal pairs from index 2 onward. An unpaired field
                    ' raises an index error, which the Catch logs before skipping that attribute.
                    For n = 2 To attributes.Length - 1 Step 2
                        Dim val As ValType
                        val = New ValType
                        ' -99 marks a value without an ID, so ValueID is left unset and only the
                        ' literal is kept.
                        If CDbl(attributes(n)) <> -99 Then
                            val.ValueID = CInt(attributes(n))
                        End If
                        val.ValueLiteral = attributes(n + 1)
                        specificAttribute.Value.Add(val)
                    Next
                    attributeSet.Attribute.Add(specificAttribute)
                Catch ex As Exception
                    cLogging.LogProgress("Attributes error")
                End Try
            Next
            makeItemSpecificsFromString.Add(attributeSet)
        End If

    End Function

    ''' <summary>
    ''' Serialises attribute sets for saveListing. Each set becomes "setId|" followed by
    ''' "attrId~label~valueId~literal...|" per attribute. Values without a specified ID are written
    ''' as -99. A null collection gives "".
    ''' </summary>
    Public Shared Function makeSpecificsString(ByVal AttributeSetArray As AttributeSetTypeCollection) As String
        Dim stroutpower As String = ""

        If AttributeSetArray IsNot Nothing Then
            Dim attributeSetID As Integer = 0
            For Each attributeSet As AttributeSetType In AttributeSetArray
                attributeSetID = attributeSet.attributeSetID
                stroutpower &= attributeSetID & "|"
                For Each attrib As AttributeType In attributeSet.Attribute
                    Dim attributeID As Integer = 0
                    Dim attributeLabel As String = ""
                    attributeID = attrib.attributeID
                    attributeLabel = attrib.attributeLabel

                    stroutpower &= attributeID & "~" & attributeLabel

                    For Each val As ValType In attrib.Value
                        Dim valueLiteral As String = ""
                        Dim valueID As Integer = 0
                        ' Uses the ValueIDSpecified flag rather than the number, so an explicit
                        ' zero ID is kept and round-trips through makeItemSpecificsFromString.
                        If val.ValueIDSpecified Then
                            valueID = val.ValueID
                        Else
                            valueID = -99
                        End If
                        valueLiteral = val.ValueLiteral
                        stroutpower &= "~" & valueID
                        stroutpower &= "~" & valueLiteral
                    Next


                    stroutpower &= "|"
                Next
            Next
        End If
        Return stroutpower
    End Function

End Class
