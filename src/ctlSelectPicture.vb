''' <summary>
''' A picture slot that shows one image and remembers its file, raising remove or rotate events that
''' carry picNum so the parent form can tell which slot was clicked.
''' </summary>
Public Class ctlSelectPicture
	Public imageFilename As String
	Public rotation As Integer
	Public picNum As Integer
	
	Public Delegate Sub removeClickedEventHandler(ByVal picNum As Integer)
	Public Event removeClicked As removeClickedEventHandler
	Public Delegate Sub rotateClickedEventHandler(ByVal picNum As Integer)
	Public Event rotateClicked As rotateClickedEventHandler
	
	Private Sub ctlSelectPicture_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		pic1.SizeMode = PictureBoxSizeMode.CenterImage
		pic1.BorderStyle = BorderStyle.FixedSingle
	End Sub
	
	Function getActualImage() As System.Drawing.Image
		Return pic1.Image
	End Function
	
	Sub setActualImage(ByVal img As System.Drawing.Image)
		pic1.Image = img
	End Sub
	
	Sub setBackgroundImage(ByVal img As System.Drawing.Image)
		pic1.BackgroundImage = img
		' None draws the background at the top-left corner at its own size, without stretching or
		' tiling.
		pic1.BackgroundImageLayout = ImageLayout.None
	End Sub
	
	''' <summary>
	''' Nothing clears both the stored filename and the shown image, so getImage then returns an
	''' empty string.
	''' </summary>
	Sub setImage(ByVal picFilename As String)
		'Called from Inventory form to display the thumbnail image in the correct pictureframe
		
		If picFilename Is Nothing Then
			imageFilename = ""
			pic1.Image = Nothing
		Else
			imageFilename = picFilename
			' ImageLocation makes the PictureBox load the image from this path itself.
			pic1.ImageLocation = imageFilename
		End If
	End Sub
	
	Function getImage() As String
		Return imageFilename
	End Function
	
	Private Sub X1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X1.Click
		' picNum is set by the owner, so each slot reports its own number.
		RaiseEvent removeClicked(picNum)
	End Sub
	
	Private Sub R1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1.Click
		RaiseEvent rotateClicked(picNum)
	End Sub
	
	
End Class
