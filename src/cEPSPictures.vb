Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.EPS

''' <summary>
''' Uploads a listing's local pictures to the site's own picture service, the counterpart of
''' cUploadImage, which uploads to the vendor's server. Each call returns the hosted URL that goes
''' into PictureDetails.PictureURL. Context must be set before SendFile.
''' </summary>
Public Class cEPSPictures
    Public Shared Context As ApiContext

    ''' <summary>
    ''' Uploads one file and returns its URL. A failed upload throws, so the caller can fall back
    ''' to sending the file with the item.
    ''' </summary>
    Public Shared Function SendFile(ByVal localPath As String) As String
        Dim eps As New eBayPictureService(Context)
        Dim urls() As String = eps.UpLoadPictureFiles(PhotoDisplayCodeType.None, New String() {localPath})
        Return urls(0)
    End Function

    ''' <summary>
    ''' Same as SendFile. When no caller has set Context yet, the program's shared context is used.
    ''' </summary>
    Public Shared Function uploadPictures(ByVal file As String) As String
        If Context Is Nothing Then Context = cContext.Context
        Return SendFile(file)
    End Function
End Class
