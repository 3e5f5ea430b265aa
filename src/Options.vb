''' <summary>
''' Supplies fixed choice lists for a named input; only "duration" has them, five values per listing
''' type, with store listings ending in "GTC" rather than a number.
''' </summary>
Public Class Options
	Public Enum ListingType
		Chinese = 1
		FixedPrice = 2
		StoresListing = 3
	End Enum
	
	Public Shared Function GetOptions(ByVal inputname As String, ByVal optionname As ListingType) As String()
		' Any other input name or listing type falls through both Select blocks, so the function
		' returns Nothing.
		Select Case inputname
			Case "duration"
				Select Case optionname
					Case ListingType.Chinese
						Dim a() As String = {"1", "3", "5", "7", "10"}
						Return a
					Case ListingType.FixedPrice
						Dim a() As String = {"3", "5", "7", "10", "30"}
						Return a
					Case ListingType.StoresListing
						Dim a() As String = {"30", "60", "90", "120", "GTC"}
						Return a
				End Select
		End Select
	End Function
End Class
