Imports System.IO

''' <summary>
''' Checks the statistics window. SendToExcel deletes the sheet file, runs the window's compute
''' button, and reads back the CSV lines that were written. Each line is a number in column A, or a
''' label followed by a formula over those cells, one for each statistic ticked in the settings. The
''' settings test changes ticks and restores them at its end, because later tests depend on all
''' twelve statistics being ticked.
''' </summary>
<Collection("Calculator")>
Public Class StatisticsTests
    ''' <summary>
    ''' A fixed file in the temp folder, shared by every call, which is why the tests run one after
    ''' another.
    ''' </summary>
    Private Shared ReadOnly Sheet As String = Path.Combine(Path.GetTempPath(), "ExcelSheet.csv")

    ''' <summary>
    ''' Opens 통계쟁이 from the menu, types the numbers and clicks its button; gives back the sheet
    ''' that the Excel stand-in wrote, or Nothing when none was written.
    ''' </summary>
    Private Shared Function SendToExcel(ByVal numbers As String) As String()
        ' Deleted first so that a missing file means this call wrote nothing, rather than the file
        ' being left over from an earlier call.
        File.Delete(Sheet)
        UI(Sub()
               Forms.MainForm.통계쟁이ToolStripMenuItem.PerformClick()
               Forms.FrmExcel.TextBox1.Text = numbers
               Forms.FrmExcel.ComputeButton.PerformClick()
           End Sub)
        Return If(File.Exists(Sheet), File.ReadAllLines(Sheet), Nothing)
    End Function

    <Fact>
    Public Sub The_numbers_and_the_formulas_of_the_checked_statistics_go_to_the_sheet()
        ' Eight numbers fill A1:A8, and twelve formula rows follow over that range.
        Dim rows = SendToExcel("2, 4, 4, 4, 5, 5, 7, 9")
        Assert.Equal({"2,", "4,", "4,", "4,", "5,", "5,", "7,", "9,",
                      "합계,=SUM(A1:A8)", "평균,=AVERAGE(A1:A8)", "기하평균,=GEOMEAN(A1:A8)", "조화평균,=HARMEAN(A1:A8)",
                      "표준편차 [표본],=STDEV(A1:A8)", "표준편차 [모집단],=STDEVP(A1:A8)", "분산 [표본],=VAR(A1:A8)",
                      "분산 [모집단],=VARP(A1:A8)", "최빈값,=MODE(A1:A8)", "최소값,=MIN(A1:A8)", "중간값,=MEDIAN(A1:A8)",
                      "최대값,=MAX(A1:A8)"}, rows)
        ' Accepted input is added to the box's autocomplete list.
        Assert.True(UI(Function() Forms.FrmExcel.TextBox1.AutoCompleteCustomSource.Contains("2, 4, 4, 4, 5, 5, 7, 9")))
    End Sub

    <Fact>
    Public Sub The_settings_choose_the_statistics()
        ' Opens the statistics window first, so that its settings button can be clicked.
        SendToExcel("1")
        ' Unticks SUM and MEDIAN, or ticks them again, and leaves the dialog with button, or with
        ' the close box when button is Nothing.
        Dim settings = Function(checked As Boolean, button As String)
                           Return WithDialog(Sub() Forms.FrmExcel.SettingsButton.PerformClick(),
                                             Function(d)
                                                 Forms.FrmExcelSettings.SUMCheckBox.Checked = checked
                                                 Forms.FrmExcelSettings.MEDCheckBox.Checked = checked
                                                 If button IsNot Nothing Then CType(d.Controls.Find(button, True)(0), Button).PerformClick()
                                                 Return Forms.FrmExcelSettings.SUMCheckBox.Checked
                                             End Function)
                       End Function
        ' Cancel discards the unticking; the boxes still read as ticked, and two numbers plus
        ' twelve formulas give 14 rows.
        Assert.True(settings(False, "Cancel_Button"))
        Assert.Equal(14, SendToExcel("1 2").Length)
        ' Leaving by the close box also discards the changes, so the count is still 14.
        settings(False, Nothing)
        Assert.Equal(14, SendToExcel("1 2").Length)
        ' OK keeps SUM and MEDIAN unticked.
        Assert.False(settings(False, "OK_Button"))
        Dim rows = SendToExcel("1 2")
        ' With SUM gone, AVERAGE is the first formula, in row 3; MAX stays last.
        Assert.Equal({"평균,=AVERAGE(A1:A2)", "최대값,=MAX(A1:A2)"}, {rows(2), rows.Last()})
        ' Two numbers plus ten formulas give 12 rows.
        Assert.Equal(12, rows.Length)
        ' Ticks both boxes again so that later tests see all twelve statistics.
        Assert.True(settings(True, "OK_Button"))
    End Sub

    <Fact>
    Public Sub Entries_that_are_not_numbers_are_refused_and_start_no_Excel()
        ' One entry that is not a number rejects the whole input, so no sheet is written and the
        ' message names the entry.
        Assert.Null(SendToExcel("1, x, 3"))
        Assert.Equal("'x' 은(는) 숫자가 아닙니다.", UI(Function() Forms.FrmExcel.MessageLabel.Text))
        ' Separators alone leave no number, so the window asks for input instead.
        Assert.Null(SendToExcel(" , "))
        Assert.Equal("계산할 숫자를 입력하세요.", UI(Function() Forms.FrmExcel.MessageLabel.Text))
        ' Rejected input is not added to the autocomplete list.
        Assert.False(UI(Function() Forms.FrmExcel.TextBox1.AutoCompleteCustomSource.Contains("1, x, 3")))
    End Sub
End Class
