''' <summary>
''' Checks the function window. Apply opens it from the menu, enters x, clicks one of its buttons,
''' and returns the main display together with the window's status line.
''' </summary>
<Collection("Calculator")>
Public Class FunctionTests

    ''' <summary>
    ''' Opens 함수쟁이 from the menu, enters x and clicks a function's button; gives back the
    ''' calculator's display and the function window's status line.
    ''' </summary>
    Private Shared Function Apply(ByVal x As String, ByVal button As String) As String()
        Return UI(Function()
                      Forms.MainForm.함수쟁이ToolStripMenuItem.PerformClick()
                      Dim f = Forms.FrmFunction
                      f.TextBox1.Text = x
                      CType(f.Controls(button), Button).PerformClick()
                      Return {Forms.MainForm.txtResult.Text, f.ToolStripStatusLabel1.Text}
                  End Function)
    End Function

    <Fact>
    Public Sub Gamma_of_a_number()
        Press("D", "C")
        Assert.Equal({"24.", "'5' 를  x 에 대입하여 계산한 결과입니다."}, Apply("5", "GammaButton"))
        Assert.True(UI(Function() Forms.FrmFunction.TextBox1.AutoCompleteCustomSource.Contains("5")))
    End Sub

    <Fact>
    Public Sub Gamma_of_an_expression_in_N()
        Press("D", "C", "3")
        ' N is the 3 on the display, so N+2 is 5, and Gamma(5) is 4!, which is 24; the status line
        ' names the value 5 rather than the text typed.
        Assert.Equal({"24.", "'5' 를  x 에 대입하여 계산한 결과입니다."}, Apply("N+2", "GammaButton"))
        Assert.True(UI(Function() Forms.FrmFunction.TextBox1.AutoCompleteCustomSource.Contains("N+2")))
    End Sub

    <Fact>
    Public Sub Log_gamma_and_errors()
        Press("D", "C")
        ' The log-gamma of 10 is ln(9!) = ln 362880, about 12.8018; only its leading digits are
        ' compared.
        Assert.StartsWith("12.8018274", Apply("10", "LnGammaButton")(0))
        ' "N+" cannot be evaluated, so the error appears in the status line, element 1.
        Assert.StartsWith("<오류 : ", Apply("N+", "GammaButton")(1))
    End Sub
End Class
