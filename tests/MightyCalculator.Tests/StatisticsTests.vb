<Collection("Calculator")>
Public Class StatisticsTests

    ''' <summary>
    ''' Opens 통계쟁이 from the menu, types the numbers and clicks 계산.
    ''' </summary>
    Private Shared Function Compute(ByVal numbers As String) As String()
        Return UI(Function()
                      Forms.MainForm.통계쟁이ToolStripMenuItem.PerformClick()
                      Dim f = Forms.FrmExcel
                      f.TextBox1.Text = numbers
                      f.ComputeButton.PerformClick()
                      Return f.ResultTextBox.Lines
                  End Function)
    End Function

    <Fact>
    Public Sub Statistics_are_those_of_Excel()
        Dim result = Compute("2, 4, 4, 4, 5, 5, 7, 9")
        Assert.Equal({"SUM : 40", "AVERAGE : 5", "STDEVP : 2", "MODE : 4", "MIN : 2", "MED : 4.5", "MAX : 9"},
                     result.Where(Function(l) {"SUM", "AVERAGE", "STDEVP", "MODE", "MIN", "MED", "MAX"}.Contains(l.Split(" "c)(0))))
        Assert.True(UI(Function() Forms.FrmExcel.TextBox1.AutoCompleteCustomSource.Contains("2, 4, 4, 4, 5, 5, 7, 9")))
    End Sub

    <Fact>
    Public Sub Sample_and_undefined_statistics()
        Dim result = Compute("1 2 4")
        Assert.Contains("VAR : 2.33333333333333", result)
        Assert.Contains("GEOMEAN : 2", result)
        Assert.Contains("HARMEAN : 1.71428571428571", result)
        Assert.Contains("MODE : #N/A", result)
        Assert.Contains("GEOMEAN : #NUM!", Compute("-1 2"))
    End Sub

    <Fact>
    Public Sub The_settings_choose_the_statistics()
        Compute("1")
        Dim settings = Function(change As Action(Of Global.MightyCalculator.FrmExcelSettings), button As String)
                           Return WithDialog(Sub() Forms.FrmExcel.SettingsButton.PerformClick(),
                                             Function(d)
                                                 change(Forms.FrmExcelSettings)
                                                 CType(d.Controls.Find(button, True)(0), Button).PerformClick()
                                                 Return Forms.FrmExcelSettings.SUMCheckBox.Checked
                                             End Function)
                       End Function
        Assert.False(settings(Sub(s) s.SUMCheckBox.Checked = False, "OK_Button"))
        Assert.DoesNotContain("SUM : 3", Compute("1 2"))
        Assert.False(settings(Sub(s) s.SUMCheckBox.Checked = True, "Cancel_Button"))
        Assert.True(settings(Sub(s) s.SUMCheckBox.Checked = True, "OK_Button"))
        Assert.Contains("SUM : 3", Compute("1 2"))
    End Sub

    <Fact>
    Public Sub Entries_that_are_not_numbers_are_refused()
        Assert.Equal({"'x' 은(는) 숫자가 아닙니다."}, Compute("1, x"))
        Assert.Equal({"계산할 숫자를 입력하세요."}, Compute(" , "))
        Assert.False(UI(Function() Forms.FrmExcel.TextBox1.AutoCompleteCustomSource.Contains("1, x")))
    End Sub
End Class
