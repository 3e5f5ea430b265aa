''' <summary>
''' Holds a form and shows it modally whenever subOpenForm is called.
''' </summary>
Public Class cOpenForm
	Private m_oFormToOpen As Form = Nothing
	Public Sub New(ByRef oFormToOpen As Form)
		m_oFormToOpen = oFormToOpen
	End Sub
	Public Sub subOpenForm()
		m_oFormToOpen.ShowDialog()
	End Sub
End Class
