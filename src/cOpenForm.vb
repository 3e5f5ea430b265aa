''' <summary>
''' Wraps a form so it can be shown modally later; subOpenForm blocks until that form closes.
''' </summary>
Public Class cOpenForm
	Private m_oFormToOpen As Form = Nothing
	Public Sub New(ByRef oFormToOpen As Form)
		m_oFormToOpen = oFormToOpen
	End Sub
	Public Sub subOpenForm()
		' A form its caller has already closed (a progress window whose work ended before this
		' thread ran) has nothing left to show.
		Try
			m_oFormToOpen.ShowDialog()
		Catch ex As ObjectDisposedException
		End Try
	End Sub
End Class
