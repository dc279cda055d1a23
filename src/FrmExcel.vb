Public Class FrmExcel

    ''' <summary>
    ''' Starts Excel and writes the numbers down column A of a new workbook's first sheet; below
    ''' them, one row for each statistic checked in FrmExcelSettings, in the dialog's order: the
    ''' checkbox's text and Excel's formula over the numbers. An entry that is empty or not all
    ''' numbers is reported here, and Excel is not started.
    ''' </summary>
    Private Sub ComputeButton_Click(sender As Object, e As EventArgs) Handles ComputeButton.Click
        Dim values As New List(Of Double)
        For Each item In TextBox1.Text.Split(New Char() {","c, " "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim value As Double
            If Not Double.TryParse(item, value) Then MessageLabel.Text = "'" & item & "' 은(는) 숫자가 아닙니다." : Exit Sub
            values.Add(value)
        Next
        If values.Count = 0 Then MessageLabel.Text = "계산할 숫자를 입력하세요." : Exit Sub
        MessageLabel.Text = ""
        TextBox1.AutoCompleteCustomSource.Add(TextBox1.Text)

        Dim oExcel = CreateObject("Excel.Application")
        Dim oSheet = oExcel.Workbooks.Add().Worksheets(1)
        For row = 1 To values.Count
            oSheet.Cells(row, 1).Value = values(row - 1)
        Next

        Dim statistics As (Box As CheckBox, Name As String)()
        With FrmExcelSettings
            statistics = {(.SUMCheckBox, "SUM"), (.AVERAGECheckBox, "AVERAGE"), (.GEOMEANCheckBox, "GEOMEAN"),
                          (.HARMEANCheckBox, "HARMEAN"), (.STDEVCheckBox, "STDEV"), (.STDEVPCheckBox, "STDEVP"),
                          (.VARCheckBox, "VAR"), (.VARPCheckBox, "VARP"), (.MODECheckBox, "MODE"),
                          (.MINCheckBox, "MIN"), (.MEDCheckBox, "MEDIAN"), (.MAXCheckBox, "MAX")}
        End With
        Dim last = values.Count
        For Each statistic In statistics.Where(Function(s) s.Box.Checked)
            last += 1
            oSheet.Cells(last, 1).Value = statistic.Box.Text
            oSheet.Cells(last, 2).Formula = "=" & statistic.Name & "(A1:A" & values.Count & ")"
        Next
        oExcel.Visible = True
    End Sub

    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        FrmExcelSettings.ShowDialog()
    End Sub

End Class
