Public Class frmScheduleListingTime

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Store the flags irrespective of it being true or false
        ScheduledListing.ListNow = radListNow.Checked
        ScheduledListing.ListHold = radListHold.Checked
        ScheduledListing.ScheduleListing = radScheduled.Checked

        'Convert the time to a date and then store it
        Dim DateTime As Date = DatePicker.SelectionStart.Date
        ' Joins the calendar date from the date picker with the time of day (to the second) from
        ' the time picker, without going through culture-formatted text.
        DateTime = DateTime.Add(New TimeSpan(TimePicker.Value.Hour, TimePicker.Value.Minute, TimePicker.Value.Second))
        ScheduledListing.ScheduleListingTime = DateTime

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
