Public Class FrmFunction

    ''' <summary>
    ''' An entry holding N is a VBScript expression, evaluated with N bound to the calculator's
    ''' current value through the same ScriptControl calls as MainForm.Button1_Click, and
    ''' MainForm.FunctionArgument keeps its value for the status line. Any other entry is read
    ''' with Val.
    ''' </summary>
    Private Function GetX() As Double
        Dim x As Double
        If TextBox1.Text.Contains("N") Then
            Dim oScript = CreateObject("ScriptControl")
            oScript.Language = "VBScript"
            oScript.ExecuteStatement("Function Evaler()" & vbCrLf & "Dim N: N = " & MainForm.fCurValue & vbCrLf & "Evaler = CDbl(" + TextBox1.Text + ")" & vbCrLf & "End Function")
            x = oScript.Run("Evaler")
            MainForm.FunctionArgument = x
        Else
            x = Val(TextBox1.Text)
        End If
        TextBox1.AutoCompleteCustomSource.Add(TextBox1.Text)
        Return x
    End Function

    ''' <summary>
    ''' The result goes into the calculator as its own function keys put theirs, so the display
    ''' changes and MainForm.txtResult_TextChanged writes the x used into the status line.
    ''' </summary>
    Private Sub ApplyFunction(ByVal f As Func(Of Double, Double))
        Try
            MainForm.fCurValue = f(GetX())
            MainForm.ApplyDouble() : MainForm.Record = Nothing
        Catch ex As System.Runtime.InteropServices.COMException
            ToolStripStatusLabel1.Text = "<오류 : " & ex.Message & ">"
        End Try
    End Sub

    Private Sub GammaButton_Click(sender As Object, e As EventArgs) Handles GammaButton.Click
        ApplyFunction(Function(x) MainForm.Gamma(x))
    End Sub

    Private Sub LnGammaButton_Click(sender As Object, e As EventArgs) Handles LnGammaButton.Click
        Dim SgnGam As Double
        ApplyFunction(Function(x) MainForm.LnGamma(x, SgnGam))
    End Sub

End Class
