Public Class frmScheduleListingTime

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Store the flags irrespective of it being true or false
        ScheduledListing.ListNow = radListNow.Checked
        ScheduledListing.ListHold = radListHold.Checked
        ScheduledListing.ScheduleListing = radScheduled.Checked

        'Convert the time to a date and then store it
        Dim DateTime As String = DatePicker.SelectionStart.ToString.Substring(0, InStr(DatePicker.SelectionStart.ToString, " "))
        ' Joins the date text up to its first space with the time text after its first space. This
        ' relies on the culture's ToString putting a space between date and time, and the result
        ' is parsed back using that same culture.
        DateTime &= " " & CType(TimePicker.Value.ToString, String).Substring(InStr(TimePicker.Value.ToString, " "))
        ScheduledListing.ScheduleListingTime = CType(DateTime, Date)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmScheduleListingTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The radio buttons share one container, so if several flags are true, the last one set
        ' stays checked.
        radListNow.Checked = ScheduledListing.ListNow
        radListHold.Checked = ScheduledListing.ListHold
        radScheduled.Checked = ScheduledListing.ScheduleListing
        DatePicker.SetDate(ScheduledListing.ScheduleListingTime)
        TimePicker.Value = ScheduledListing.ScheduleListingTime
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DatePicker_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles DatePicker.DateChanged
    End Sub
End Class
