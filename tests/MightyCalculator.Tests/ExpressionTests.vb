Imports StateType = MightyCalculator.MainForm.StateType

''' <summary>
''' Checks the expression box under the display. Evaluate types the text, clicks the button and
''' reads the display, all on the program's thread. Each test first presses D and C so that it
''' starts in decimal from a cleared calculator, whatever the test before it left.
''' </summary>
<Collection("Calculator")>
Public Class ExpressionTests

    ''' <summary>
    ''' Types text into the expression box under the display and clicks 계산 (Button1).
    ''' </summary>
    Private Shared Function Evaluate(ByVal text As String) As String
        Return UI(Function()
                      Dim f = Forms.MainForm
                      f.txtEval.Text = text
                      f.Button1.PerformClick()
                      Return f.txtResult.Text
                  End Function)
    End Function

    <Fact>
    Public Sub N_is_the_shown_value()
        ' With 20 on the display, N is 20, so 2*N+1 is 41; a whole result is shown with a trailing
        ' dot.
        Press("D", "C", "2", "0")
        Assert.Equal("41.", Evaluate("2*N+1"))
        Assert.Equal("'20' 을 변수 N 에 대입하여 계산한 결과입니다.", UI(Function() Forms.MainForm.ToolStripStatusLabel1.Text))
    End Sub

    <Fact>
    Public Sub Functions_compute_and_the_expression_is_kept()
        Press("D", "C")
        Assert.Equal("12.", Evaluate("Sqr(16)+2^3"))
        Assert.True(UI(Function() Forms.MainForm.txtEval.AutoCompleteCustomSource.Contains("Sqr(16)+2^3")))
    End Sub

    <Fact>
    Public Sub A_bad_expression_is_an_error()
        Press("D", "C")
        Assert.StartsWith("<오류 : ", Evaluate("(1+"))
        ' A failed expression puts the form into its error state; the next evaluation still shows
        ' an error, and C is pressed after each later one to leave that state.
        Assert.Equal(StateType.StateInError, UI(Function() Forms.MainForm.State))
        Assert.StartsWith("<오류 : ", Evaluate("1/0"))
        Press("C")
        Assert.StartsWith("<오류 : ", Evaluate("Foo(2)"))
        Press("C")
    End Sub

    <Fact>
    Public Sub The_result_is_shown_in_the_chosen_base()
        Press("H", "C")
        ' The expression's value is converted for display, so 255 appears as FF; D is pressed
        ' again so that later tests see decimal.
        Assert.Equal("FF.", Evaluate("255"))
        Press("D", "C")
    End Sub

    <Fact>
    Public Sub Operators_follow_VBScript_precedence()
        Press("D", "C")
        ' ^ goes first, then *, then +: 4^2 is 16, 3*16 is 48, and 2+48 is 50.
        Assert.Equal("50.", Evaluate("2+3*4^2"))
        Assert.Equal("-4.", Evaluate("-2^2"))
        Assert.Equal("3.", Evaluate("7\2"))
        Assert.Equal("1.", Evaluate("7 Mod 3"))
        ' The exponent may carry its own sign, so 2^-1 is 0.5.
        Assert.Equal("0.5", Evaluate("2^-1"))
    End Sub
End Class
