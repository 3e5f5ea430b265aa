Partial Class frmCreateListing
    Inherits System.Windows.Forms.Form

End Class
