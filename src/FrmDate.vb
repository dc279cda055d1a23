Public Class FrmDate

    ''' <summary>
    ''' Counts the days from the first date to the second, so a later first date gives a negative
    ''' count. The times of day are left out.
    ''' </summary>
    Private Sub DateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles FromDateTimePicker.ValueChanged, ToDateTimePicker.ValueChanged
        DaysLabel.Text = String.Format("{0} 일", (ToDateTimePicker.Value.Date - FromDateTimePicker.Value.Date).Days)
    End Sub

End Class
