Imports eBay.Service.Core.Soap
Imports eBay.Service.Call

''' <summary>
''' Declared in DalriRa beside GetSellerList; it defines no members or behavior.
''' </summary>
Public Class cGetSellerPayments

End Class
