' Reports a listed item to a remote web service, either with its title and two categories or by ID
' alone, tagged with the current user name and the eBay site taken from Context.
Imports System.Web
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Imports eBay.Service.Core.Sdk
Public Class cLogListing
   ''' <summary>
   ''' Must be set before either LogListing call; its Site is converted to Integer for the request.
   ''' </summary>
   Public Context As ApiContext

   Public Sub LogListing(ByVal ListingId As String, ByVal ItemTitle As String,
                         ByVal Cat1 As String, ByVal Cat2 As String)

      Dim DalriRaWS As New DalriRaWS.Service1
      ' Any failure, including a Nothing Context or a timed-out call, is swallowed, so the listing
      ' simply goes unrecorded.
      Try
         DalriRaWS.Timeout = 15000
         Dim result As Boolean = DalriRaWS.LogListedItemFull(CurrentUserName,
                               CInt(Context.Site), ListingId, ItemTitle, Cat1, Cat2)
      Catch Ex As Exception

      End Try
   End Sub
   ''' <summary>
   ''' Same flow as the overload above but sends only the listing ID.
   ''' </summary>
   Public Sub LogListing(ByVal ListingId As String)

      Dim DalriRaWS As New DalriRaWS.Service1
      Try
         DalriRaWS.Timeout = 15000
         Dim result As Boolean = DalriRaWS.LogListedItem(CurrentUserName,
                               CInt(Context.Site), ListingId)
      Catch Ex As Exception

      End Try
   End Sub
End Class
