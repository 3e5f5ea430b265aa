Imports eBay.Service.Core.Sdk

''' <summary>
''' The process-wide API context. InitialStartup stores it once the first user is known, and the main
''' window writes it back after every InitializeDalriRa and user change; other code reads it here.
''' </summary>
Public Class cContext
    Public Shared Context As ApiContext
End Class
