Public Class FrmExcel

    ''' <summary>
    ''' Shows each statistic whose box is checked in FrmExcelSettings, with Excel's meaning: STDEV
    ''' and VAR of a sample (n - 1), STDEVP and VARP of the population. GEOMEAN and HARMEAN take
    ''' only positive values, as in Excel; "#N/A" and "#NUM!" are Excel's answers where there is
    ''' none. An entry that is empty or not all numbers is reported here and not computed.
    ''' </summary>
    Private Sub ComputeButton_Click(sender As Object, e As EventArgs) Handles ComputeButton.Click
        Dim values As New List(Of Double)
        For Each item In TextBox1.Text.Split(New Char() {","c, " "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim value As Double
            If Not Double.TryParse(item, value) Then ResultTextBox.Text = "'" & item & "' 은(는) 숫자가 아닙니다." : Exit Sub
            values.Add(value)
        Next
        If values.Count = 0 Then ResultTextBox.Text = "계산할 숫자를 입력하세요." : Exit Sub
        TextBox1.AutoCompleteCustomSource.Add(TextBox1.Text)

        Dim n As Integer = values.Count
        Dim average As Double = values.Average()
        Dim squares As Double = values.Sum(Function(v) (v - average) ^ 2)
        Dim sorted = values.OrderBy(Function(v) v).ToList()
        Dim positive As Boolean = values.All(Function(v) v > 0)
        ' GroupBy keeps the order of first appearance, so a tie goes to the value seen first.
        Dim mode = values.GroupBy(Function(v) v).OrderByDescending(Function(g) g.Count()).First()

        Dim lines As New List(Of String)
        With FrmExcelSettings
            If .SUMCheckBox.Checked Then lines.Add("SUM : " & values.Sum())
            If .AVERAGECheckBox.Checked Then lines.Add("AVERAGE : " & average)
            If .GEOMEANCheckBox.Checked Then lines.Add("GEOMEAN : " & If(positive, CStr(Math.Exp(values.Average(Function(v) Math.Log(v)))), "#NUM!"))
            If .HARMEANCheckBox.Checked Then lines.Add("HARMEAN : " & If(positive, CStr(n / values.Sum(Function(v) 1 / v)), "#NUM!"))
            If .STDEVCheckBox.Checked Then lines.Add("STDEV : " & If(n > 1, CStr(Math.Sqrt(squares / (n - 1))), "#DIV/0!"))
            If .STDEVPCheckBox.Checked Then lines.Add("STDEVP : " & Math.Sqrt(squares / n))
            If .VARCheckBox.Checked Then lines.Add("VAR : " & If(n > 1, CStr(squares / (n - 1)), "#DIV/0!"))
            If .VARPCheckBox.Checked Then lines.Add("VARP : " & squares / n)
            If .MODECheckBox.Checked Then lines.Add("MODE : " & If(mode.Count() > 1, CStr(mode.Key), "#N/A"))
            If .MINCheckBox.Checked Then lines.Add("MIN : " & sorted(0))
            If .MEDCheckBox.Checked Then lines.Add("MED : " & (sorted((n - 1) \ 2) + sorted(n \ 2)) / 2)
            If .MAXCheckBox.Checked Then lines.Add("MAX : " & sorted(n - 1))
        End With
        ResultTextBox.Lines = lines.ToArray()
    End Sub

    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        FrmExcelSettings.ShowDialog()
    End Sub

End Class
