''' <summary>
''' Checks the date window's day count by setting both pickers on the program's thread and reading
''' its label afterwards; a To date before the From date gives a negative count, and February 2024
''' counts 29 days.
''' </summary>
<Collection("Calculator")>
Public Class DateTests

    <Theory>
    <InlineData("2024-02-01", "2024-03-01", "29 일")>
    <InlineData("2026-12-15", "2026-12-14", "-1 일")>
    Public Sub Days_between_the_dates(ByVal fromDate As String, ByVal toDate As String, ByVal days As String)
        Assert.Equal(days, UI(Function()
                                  Forms.MainForm.날짜쟁이ToolStripMenuItem.PerformClick()
                                  Dim f = Forms.FrmDate
                                  f.FromDateTimePicker.Value = Date.Parse(fromDate)
                                  f.ToDateTimePicker.Value = Date.Parse(toDate)
                                  Return f.DaysLabel.Text
                              End Function))
    End Sub
End Class
