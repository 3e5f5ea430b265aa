''' <summary>
''' Holds a mail context and the placeholder tokens that template text uses, with SetTextType naming
''' each token in the same order that SetTextArray lists them.
''' </summary>
Public Class cTemplatesSetText
    Enum SetTextType
        s_AUCTION_TITLE
        s_MAIN_DESCRIPTION
        s_MP_TEXT
        s_CUSTOM_IMAGE
        s_ADDITIONAL_INFORMATION
        s_PAYMENT_POLICY
        s_RETURNS_POLICY
        s_IMAGE_1
        s_IMAGE_2
        s_IMAGE_3
        s_IMAGE_4
        s_IMAGE_5
        s_IMAGE_6
        s_IMAGE_7
        s_IMAGE_8
        s_IMAGE_GALLERY
    End Enum

    Public MailContext As cMyMessages.MailContextType
    ''' <summary>
    ''' The order must match SetTextType, so CInt(s_IMAGE_1) = 7 selects "{IMAGE_1}".
    ''' </summary>
    Public SetTextArray As String() = New String() {"{AUCTION_TITLE}", "{MAIN_DESCRIPTION}", "{MP_TEXT}", "{CUSTOM_IMAGE}", "{ADDITIONAL_INFORMATION}", "{PAYMENT_POLICY}", "{RETURNS_POLICY}", "{IMAGE_1}", "{IMAGE_2}", "{IMAGE_3}", "{IMAGE_4}", "{IMAGE_5}", "{IMAGE_6}", "{IMAGE_7}", "{IMAGE_8}", "{IMAGE_GALLERY}"}


End Class
