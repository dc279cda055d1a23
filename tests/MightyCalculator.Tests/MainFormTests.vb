''' <summary>
''' Drives the main window through Press, which clicks keys and returns the display. Cases within
''' one test build on the state the previous Press left, so their order matters.
''' </summary>
<Collection("Calculator")>
Public Class MainFormTests

    <Fact>
    Public Sub Keys_compute_as_a_user_types_them()
        Assert.Equal("42.", Press("C", "1", "2", "+", "3", "0", "="))
        ' A second + finishes 2+3 and shows 5 before the next operand is entered.
        Assert.Equal("5.", Press("C", "2", "+", "3", "+"))
        ' A digit after = starts a new number instead of extending 5.
        Assert.Equal("78.", Press("C", "2", "+", "3", "=", "7", "8"))
    End Sub

    <Fact>
    Public Sub Decimal_entry_keeps_leading_zeros_and_goes_on_from_an_exponent_result()
        Assert.Equal("0.05", Press("D", "C", "0", ".", "0", "5"))
        Assert.Equal("-0.051", Press("+/-", "1"))
        ' 1/100000 is first shown in exponent form; toggling the groups twice redisplays it as
        ' 0.00001, and typing 5 then extends that form.
        Assert.Equal("1E-05.", Press("C", "1", "0", "0", "0", "0", "0", "1/x"))
        Assert.Equal("0.00001", Press(",", ","))
        Assert.Equal("0.000015", Press("5"))
    End Sub

    <Fact>
    Public Sub Negative_numbers_keep_the_minus_out_of_the_thousands_groups()
        Assert.Equal("-123.", Press("D", "C", "1", "2", "+/-", "3"))
        ' 1/-123 is about -0.00813; the minus stays in front of the digits.
        Assert.Equal("-0.00813008130081301", Press("1/x"))
    End Sub

    <Fact>
    Public Sub About_box_shows_the_version()
        Dim version = WithDialog(Sub() Forms.MainForm.계산쟁이정보ToolStripMenuItem.PerformClick(),
                                 Function(d) Forms.FrmAbout.LabelVersion.Text)
        Assert.Equal("v1.0.0.0", version)
    End Sub

    <Fact>
    Public Sub About_help_says_when_the_guide_cannot_be_opened()
        ' OnHelpButtonClicked is protected on Form, so reflection is used to invoke it on the open
        ' about box.
        Dim help = GetType(Form).GetMethod("OnHelpButtonClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The inner WithDialog catches the message box that the help opens; the outer one was
        ' shown before it, so it is excluded.
        Dim message = WithDialog(Sub() Forms.MainForm.계산쟁이정보ToolStripMenuItem.PerformClick(),
                                 Function(d) WithDialog(Sub() help.Invoke(d, {New ComponentModel.CancelEventArgs()}), Function(m) m.Text))
        Assert.Equal("계산쟁이", message)
    End Sub

    <Fact>
    Public Sub Bases_convert_the_shown_value()
        Assert.Equal("1A.", Press("D", "C", "2", "6", "H"))
        Assert.Equal("11010.", Press("B"))
        Assert.Equal("26.", Press("D"))
        ' 2.5 in binary is 10.1, and the sign carries over into the other base.
        Assert.Equal("-10.1", Press("C", "2", ".", "5", "+/-", "B"))
        Assert.Equal("-2.5", Press("D"))
        ' 2^70 in hexadecimal is 4 followed by 17 zeros, since 70 = 4*17 + 2.
        Assert.Equal("400000000000000000.", Press("C", "2", "^", "7", "0", "=", "H"))
        ' A is 10, so its reciprocal in hexadecimal is the repeating 0.1999…
        Assert.Equal("0.1999999999999", Press("C", "A", "1/x"))
        Press("D")
    End Sub

    <Fact>
    Public Sub Memory_keeps_the_average_of_what_was_stored_and_added()
        Press("D", "C", "4", "MS", "6", "M+")
        Assert.Equal("10.", Press("MR"))
        ' The memory holds 4+6 = 10 from two entries, so the average is 5.
        Assert.Equal("5.", Press("AVE"))
        Assert.Equal("6.", Press("C", "4", "MS", "C", "6", "M+", "AVE"))
    End Sub

    <Fact>
    Public Sub Division_by_zero_stops_input_until_cleared()
        ' Dividing by zero shows ∞; digits and base changes leave the display as it is until C is
        ' pressed.
        Assert.Equal("∞", Press("D", "C", "1", "/", "0", "="))
        Assert.Equal("∞", Press("7"))
        Assert.Equal("∞", Press("H"))
        Assert.Equal("7.", Press("C", "7", "D"))
    End Sub
End Class
