' Handles digit entry and single-value operations for a calculator that keeps the current entry
' two ways: as a scaled integer (CurValue with CurPointPos decimal places) and as a Double
' (fCurValue), with the previous operand in the Old* fields. In base 10, digit buttons go through
' NumberPad_Click to InputNumber, which grows CurValue and lets DisplayNumber rebuild the text and
' fCurValue; in other bases it edits txtResult text directly and converts it with
' ChangeNumberBaseTo10. Operations that produce a Double (sign change, integer part, percent,
' square root, script evaluation) set fCurValue and call ApplyDouble, which draws it in the
' current base and, in base 10, splits it back into CurValue and CurPointPos through
' MakeStringFromDouble. State gates input: StateInError blocks digits, and StateInOperator or
' StateResult makes the next digit start a fresh operand. Gamma, LnGamma and GammaStirF are
' numeric helpers for the gamma function.
Imports System.IO
Imports System.Net

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '============================================================================= [2007-12-08]
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Wraps each Button and TextBox that sits directly in Me.Controls, except txtEval, in its
        ' own FocusHooker. FocusHook grows by one slot per match, so its length equals the number
        ' of wrapped controls; controls nested inside containers are not visited.
        Dim ObjControl As Control, ObjNum As Integer = 0
        For Each ObjControl In Me.Controls
            If TypeOf ObjControl Is Button Or TypeOf ObjControl Is TextBox Then
                If ObjControl IsNot txtEval Then
                    ReDim Preserve FocusHook(ObjNum)
                    FocusHook(ObjNum) = New FocusHooker
                    FocusHook(ObjNum).oObj = ObjControl
                    ObjNum += 1
                End If
            End If
        Next

        ' The background update check starts only when the AutoUpdate setting is on.
        If My.Settings.AutoUpdate = True Then UpdateChecker.RunWorkerAsync()

        fOldValue = 0
        ' Clicking RadioButton2 in code runs its handlers at startup; it is the choice that
        ' Button1_Click maps to base 10.
        RadioButton2.PerformClick()
    End Sub
    ''' <summary>
    ''' Blocks until the whole response is read. Request and network exceptions go to the caller.
    ''' The response is closed, which frees its connection for the next request.
    ''' </summary>
    Private Function getSrc(ByVal url As String)
        Dim req = DirectCast(HttpWebRequest.Create(url), HttpWebRequest)
        Using res = DirectCast(req.GetResponse(), HttpWebResponse)
            ' With no encoding argument, StreamReader reads the body as UTF-8 unless a byte order
            ' mark says otherwise.
            Dim sr As StreamReader = New StreamReader(res.GetResponseStream())
            Return sr.ReadToEnd()
        End Using
    End Function

    '============================================================================= [2007-12-11]
    Private Sub 종료ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 종료ToolStripMenuItem.Click
        Application.Exit()
    End Sub

    '============================================================================= [2007-12-08]
    Private Sub 창을항상위로ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 창을항상위로ToolStripMenuItem.Click

        With 창을항상위로ToolStripMenuItem

            ' The check mark flips first, so the branch below acts on the new setting.
            .Checked = Not .Checked

            If .Checked = True Then
                MessageBox.Show("""창 항상 위"" 모드로 전환합니다.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                TopMost = True
                ' MaximizeBox stays False in both branches, while top-most mode also hides the
                ' minimize box and the taskbar entry.
                MaximizeBox = False
                MinimizeBox = False
                ShowInTaskbar = False
            Else
                MessageBox.Show("""창 항상 위"" 모드가 해제됩니다.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                TopMost = False
                MaximizeBox = False
                MinimizeBox = True
                ShowInTaskbar = True
            End If

        End With

    End Sub

    '============================================================================= [2007-12-08]
    Public Sub InputNumber(ByRef Number As String)
        Try
            ' Number is one key, "0" to "F", or "00". A single digit that is not valid in the
            ' current base is dropped: in base 8, Val("&H9") is 9, which is >= 8, so 9 is ignored,
            ' while in base 16 "F" gives 15 and passes. "00" skips this test.
            If Len(Number) = 1 And Val("&H" & Number) >= NumberBase Then : Exit Sub : End If

            ' After an error, digits do nothing until the error state is cleared.
            If State = StateType.StateInError Then : Exit Sub : End If

            If State = StateType.StateInOperator Or State = StateType.StateResult Then

                ' The first digit after an operator keeps the current operand as the old one,
                ' while the first digit after a result clears both.
                If State = StateType.StateInOperator Then '             연산자 눌렀을 때
                    State = StateType.StateNothing
                    OldPointPos = CurPointPos
                    OldValue = CurValue
                    fOldValue = fCurValue
                Else '                                                  '결과 나왔을 때
                    State = StateType.StateNothing
                    OldPointPos = 0
                    OldValue = 0
                    fOldValue = 0
                End If

                CurPointPos = 0
                CurValue = 0
                fCurValue = 0
                txtResult.Text = "0."
                PointPressed = False

            End If

            If Len(Number) = 1 Then
                If IsNumeric(Number) = True And NumberBase = 10 Then ' 10진수 1자리

                    Dim nNumber As Int64 = CLng(Number)

                    '====================================================================== 소수점 부분 동작[2007-09-07]
                    If PointPressed = True Or CurPointPos > 0 Then
                        PointPressed = False
                        ' Once the point is pressed, each later digit adds one decimal place: 1,
                        ' point, 2, 5 gives CurValue 125 with CurPointPos 2, shown as 1.25.
                        CurPointPos += 1
                    End If


                    ' The sign is kept while a digit is appended: CurValue -3 with digit 4 gives
                    ' -30 - 4 = -34.
                    CurValue = CurValue * 10 + IIf(CurValue >= 0, 1, -1) * nNumber

                Else

                    Dim tmp As String

                    ' Non-decimal entry is edited as text; the trailing display point is removed
                    ' before the digit is appended.
                    If Microsoft.VisualBasic.Right(txtResult.Text, 1) = "." Then
                        tmp = Microsoft.VisualBasic.Left(txtResult.Text, Len(txtResult.Text) - 1)
                    Else
                        tmp = txtResult.Text
                    End If

                    If PointPressed = True Then
                        ' A pending point goes in just before the new digit, and the flag is used
                        ' up.
                        tmp = tmp & "."
                        PointPressed = False
                    End If

                    tmp = tmp & Number

                    ' Leading zeros are stripped by swapping zeros for spaces, trimming the left
                    ' and swapping back: "0" then "7" becomes "7", and "0.5" becomes ".5".
                    tmp = Replace(LTrim(Replace(tmp, "0", " ")), " ", "0")

                    fCurValue = ChangeNumberBaseTo10(tmp, NumberBase)
                    txtResult.Text = tmp

                    ' A whole number is always shown with a trailing point, as in base 10.
                    If InStr(1, tmp, ".") = 0 Then txtResult.Text &= "."

                End If
            Else

                If Number = "00" Then
                    If NumberBase = 10 Then

                        '====================================================================== 소수점 부분 동작[2007-09-07]
                        If PointPressed = True Or CurPointPos > 0 Then
                            ' Once in the fraction, "00" adds two decimal places at once.
                            CurPointPos += 2
                        End If

                        ' Multiplying by 100 appends two zeros and keeps the sign of a negative
                        ' value.
                        CurValue = CurValue * 100
                    Else

                        Dim tmp As String

                        If Microsoft.VisualBasic.Right(txtResult.Text, 1) = "." Then
                            tmp = Microsoft.VisualBasic.Left(txtResult.Text, Len(txtResult.Text) - 1)
                        Else
                            tmp = txtResult.Text
                        End If

                        ' No leading-zero stripping is done on this path.
                        tmp &= "00"
                        fCurValue = ChangeNumberBaseTo10(tmp, NumberBase)
                        txtResult.Text = tmp

                        If InStr(1, tmp, ".") = 0 Then txtResult.Text &= "."

                    End If

                End If
            End If

            ' Only base 10 is redrawn from CurValue; the other bases already wrote txtResult
            ' above.
            If NumberBase = 10 Then DisplayNumber()

        Catch ex As Exception
            ' An overflow while growing CurValue is dropped quietly: the multiply fails before the
            ' assignment, so CurValue keeps its earlier value and no message appears.
            If Not TypeOf ex Is OverflowException Then
                MessageBox.Show(ex.ToString(), "예외가 발생하였습니다 : Input Number", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try

    End Sub

    '============================================================================= [2007-12-08]
    Private Sub DisplayNumber()

        Dim tStr As String

        ' The Int64 becomes its decimal text, with a minus sign if negative.
        tStr = CurValue
        ' Zero always shows as "0.", whatever CurPointPos says.
        If tStr = 0 Then
            If 천단위구분표시ToolStripMenuItem.Checked = True Then
                txtResult.Text = FormatComma(tStr) & "."
            Else
                txtResult.Text = tStr & "."
            End If
            fCurValue = tStr
            Exit Sub
        End If

        ' The point goes CurPointPos characters from the right: CurValue 125 with CurPointPos 2
        ' gives "1" & "." & "25" = "1.25", and with CurPointPos 0 it gives "125.", which CDbl
        ' reads as 125. A minus sign counts in the length, so -125 with 2 places gives "-1.25".
        If Len(tStr) > CurPointPos Then

            If 천단위구분표시ToolStripMenuItem.Checked = True Then
                ' Only the whole-number part is grouped; the fraction digits are added after the
                ' point unchanged.
                txtResult.Text = FormatComma(Microsoft.VisualBasic.Left(CurValue, Len(tStr) - CurPointPos)) & "." & Microsoft.VisualBasic.Right(tStr, CurPointPos)
                ' fCurValue is built from the ungrouped digits, not from the text with commas.
                fCurValue = CDbl(Microsoft.VisualBasic.Left(CurValue, Len(tStr) - CurPointPos) & "." & Microsoft.VisualBasic.Right(tStr, CurPointPos))
            Else
                txtResult.Text = Microsoft.VisualBasic.Left(CurValue, Len(tStr) - CurPointPos) & "." & Microsoft.VisualBasic.Right(tStr, CurPointPos)
                fCurValue = CDbl(txtResult.Text)
            End If

        Else
            ' Fewer digits than places: the missing zeros go after the point, so CurValue 5 with
            ' CurPointPos 2 shows 0.05, and -5 shows -0.05.
            txtResult.Text = IIf(CurValue < 0, "-0.", "0.") & Microsoft.VisualBasic.Right(StrDup(CInt(CurPointPos), "0") & Math.Abs(CurValue), CurPointPos)
            ' fCurValue is parsed back from the text just built, so text and Double agree.
            fCurValue = CDbl(txtResult.Text)
        End If

    End Sub

    '============================================================================= [2007-12-08]
    Public Function FormatComma(ByVal sNumeric As String, Optional ByVal CommaLen As Integer = 3) As String

        ' A leading minus sign stays out of the grouping: "-1234" becomes "-1,234", not "-,1,234".
        If sNumeric.StartsWith("-") Then FormatComma = "-" & FormatComma(Mid(sNumeric, 2), CommaLen) : Exit Function

        ' Split with a limit of 2 gives UBound 1 when a point exists and 0 otherwise, so only text
        ' with a point enters here. Only the part before the point is grouped: "1234567.891"
        ' becomes "1,234,567.891".
        If UBound(Split(sNumeric, ".", 2)) Then
            FormatComma = FormatComma(Split(sNumeric, ".", 2)(0), CommaLen) & "." & Split(sNumeric, ".", 2)(1)
            Exit Function
        End If

        If Len(sNumeric) <= CommaLen Then
            FormatComma = sNumeric
        Else
            ' Recursion takes CommaLen digits off the right each time: "1234567" becomes
            ' FormatComma("1234") & ",567", then "1" & ",234", giving "1,234,567".
            FormatComma = FormatComma(Microsoft.VisualBasic.Left(sNumeric, Len(sNumeric) - CommaLen), CommaLen) & "," & Microsoft.VisualBasic.Right(sNumeric, CommaLen)
        End If

    End Function

    '============================================================================= [2007-12-08]
    Public Function MakeStringFromDouble(ByVal dbl As Double, ByRef PointPos As Int64) As Int64
        ' The result is the scaled integer CurValue uses, so value = result / 10^PointPos.
        Try
            Dim s As String

            s = dbl

            ' 지수표현: Decimal writes the value out in full, so 1E-05 goes on as 0.00001. A value
            ' that Decimal or Int64 cannot hold ends in the Catch below as 0 with no point.
            If InStr(s, "E") <> 0 Then
                PointPos = 0
                s = CDec(dbl)
            End If

            If InStr(s, ".") <> 0 Then
                ' PointPos counts the characters after the point: "12.345" has its point at
                ' position 3 of 6, giving PointPos 3 and 12345. For "-1.5" the result is -15 with
                ' PointPos 1.
                PointPos = Len(s) - InStr(s, ".")
                MakeStringFromDouble = Replace(s, ".", vbNullString)
            Else
                PointPos = 0
                MakeStringFromDouble = CLng(s)
            End If

        Catch ex As Exception
        End Try
    End Function

    '============================================================================= [2007-12-08]
    Private Sub NumberPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum5.Click, _
                                                                                                    BtnNum4.Click, _
                                                                                                    BtnNum2.Click, _
                                                                                                    BtnNum3.Click, _
                                                                                                    BtnNum1.Click, _
                                                                                                    BtnNum0.Click, _
                                                                                                    BtnNum9.Click, _
                                                                                                    BtnNum8.Click, _
                                                                                                    BtnNum7.Click, _
                                                                                                    BtnNum6.Click, _
                                                                                                    BtnNumF.Click, _
                                                                                                    BtnNumE.Click, _
                                                                                                    BtnNumD.Click, _
                                                                                                    BtnNumC.Click, _
                                                                                                    BtnNumB.Click, _
                                                                                                    BtnNumA.Click
        Try
            Dim p As Button = CType(sender, Button)
            ' The last character of the button's name is the key: BtnNum7 gives "7", BtnNumA gives
            ' "A".
            Dim Number As String = Microsoft.VisualBasic.Right(p.Name, 1)
            InputNumber(Number)
            ' Record is cleared on each manual edit; only Button1_Click sets it.
            Record = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Exclamation, "Exception : NumberPad_Click")
        End Try
    End Sub


    '============================================================================= [2007-12-08]
    '  C  /  소숫점 / ±
    '------------------------------------------------------------------------------------------
    '  ×  / BACKSPACE / ( + )
    '------------------------------------------------------------------------------------------
    '  %  / Square Root / (etc)
    '------------------------------------------------------------------------------------------
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Clear resets the current operand, the pending operator and any error state; the Old*
        ' values are left as they were.
        State = StateType.StateNothing
        tOperator = OperatorType.OperatorNothing
        lblOperator.Text = Nothing

        CurValue = 0
        CurPointPos = 0
        fCurValue = 0
        PointPressed = False

        txtResult.Text = "0."
        Record = Nothing

    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If PointPressed = False Then

            ' In base 10 the point is only flagged, and InputNumber consumes it with the next
            ' digit.
            If NumberBase = 10 Then
                PointPressed = True
            Else
                Dim Buffer As String = txtResult.Text

                If Microsoft.VisualBasic.Right(Buffer, 1) = "." Then
                    Buffer = Microsoft.VisualBasic.Left(Buffer, Len(Buffer) - 1)
                End If

                ' In other bases the flag is set only when the text, without its trailing display
                ' point, has no point yet: "1A." allows one, "1A.8" does not.
                If InStr(1, Buffer, ".") = 0 Then PointPressed = True
            End If

        End If
    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click
        ' The sign changes through the Double, so ApplyDouble rewrites the text and, in base 10,
        ' CurValue.
        fCurValue = -fCurValue
        ApplyDouble()
        Record = Nothing
    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        If State = StateType.StateInError Then Exit Sub

        ' A pending point is cancelled first, without removing a digit.
        If PointPressed = True Then
            PointPressed = False
            Exit Sub
        End If


        If NumberBase = 10 Then
            ' Integer division drops the last digit and truncates toward zero: 125 with 2 places
            ' becomes 12 with 1 place (1.2), and -125 becomes -12.
            CurValue \= 10
            If CurPointPos > 0 Then CurPointPos -= 1
            DisplayNumber()
        Else

            Dim tmp As String

            tmp = txtResult.Text
            If Microsoft.VisualBasic.Right(tmp, 1) = "." Then
                tmp = Microsoft.VisualBasic.Left(tmp, Len(tmp) - 1)
            End If

            ' In other bases the last character of the text is removed: "1F." becomes "1F", then
            ' "1".
            tmp = Microsoft.VisualBasic.Left(tmp, Len(tmp) - 1)

            fCurValue = ChangeNumberBaseTo10(tmp, NumberBase)
            txtResult.Text = tmp

            If Len(tmp) = 0 Then
                txtResult.Text = "0"
            End If

            If InStr(1, tmp, ".") = 0 Then
                txtResult.Text &= "."
            End If

        End If

        Record = Nothing

    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click
        ' Int rounds down, not toward zero: 2.7 becomes 2 and -2.5 becomes -3.
        fCurValue = Int(fCurValue)
        ApplyDouble()
        Record = Nothing
    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click
        ' Percent needs a pending operator, because it is taken from the old operand.
        If tOperator = OperatorType.OperatorNothing Then Exit Sub
        ' Both operands lose their fractions before the percent is taken: old 200.9 and current
        ' 15.5 give 200 * (15 / 100) = 30.
        fCurValue = Int(fOldValue) * (Int(fCurValue) / 100)
        ApplyDouble()
        Record = Nothing
    End Sub

    '============================================================================= [2007-12-08 / 2007-12-11]
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            If State = StateType.StateInError Then Exit Sub

            Dim txt As String

            ' VBScript 계산
            Try
                ' Evaluates the txtEval text as a VBScript expression through the ScriptControl
                ' COM object, with N bound to the current value.
                Dim oScript = CreateObject("ScriptControl")
                ' Record keeps the N value as text so the status line can quote it after the
                ' result replaces fCurValue.
                Record = CStr(fCurValue)
                oScript.Language = "VBScript"
                ' The script defines Evaler, sets N to fCurValue's text and returns CDbl of the
                ' typed expression: current 2.5 with "N*2" returns 5.
                oScript.ExecuteStatement("Function Evaler()" & vbCrLf & "Dim N: N = " & fCurValue & vbCrLf & "Evaler = CDbl(" + txtEval.Text + ")" & vbCrLf & "End Function")
                Dim nCalValue As Double = oScript.Run("Evaler")

                Dim sCalVal As String = nCalValue

                ' txt is the result's text with a point always present.
                If InStr(sCalVal, ".") <> 0 Then
                    txt = sCalVal
                Else
                    txt = sCalVal & "."
                End If

                fCurValue = nCalValue
                ' CurValue and CurPointPos are rebuilt from the result, so later digit entry and
                ' backspace act on it.
                CurValue = MakeStringFromDouble(fCurValue, CurPointPos)

                oScript = Nothing


                ' Whichever radio button is checked sets NumberBase, and ApplyDouble then draws
                ' fCurValue in that base.
                If RadioButton1.Checked = True Then
                    txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txt, NumberBase), 2)
                    If InStr(txt, ".") = 0 Then txt &= "."
                    NumberBase = 2
                    ApplyDouble()
                End If

                If RadioButton2.Checked = True Then
                    txtResult.Text = ChangeNumberBaseTo10(txt, NumberBase)
                    If InStr(txt, ".") = 0 Then txt &= "."
                    NumberBase = 10
                    ApplyDouble()
                End If

                If RadioButton3.Checked = True Then
                    txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txt, NumberBase), 8)
                    If InStr(txt, ".") = 0 Then txt &= "."
                    NumberBase = 8
                    ApplyDouble()
                End If

                If RadioButton4.Checked = True Then
                    txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txt, NumberBase), 16)
                    If InStr(txt, ".") = 0 Then txt &= "."
                    NumberBase = 16
                    ApplyDouble()
                End If


            Catch ex As System.Runtime.InteropServices.COMException
                txtResult.Text = "<오류 : " & ex.Message & ">"
                State = StateType.StateInError
                Exit Sub
            Catch ex As OverflowException
                txtResult.Text = "숫자가 너무 큽니다."
                State = StateType.StateInError
                Exit Sub
            End Try


        Catch ex As Exception
            ' Any other exception ends in the same error state, with its message shown.
            txtResult.Text = "<오류 : " & ex.Message & ">"
            State = StateType.StateInError
            Exit Sub
        End Try

        ' Only expressions that evaluated without error reach the auto-complete list; each error
        ' path exits above.
        txtEval.AutoCompleteCustomSource.Add(txtEval.Text)


        ' The status line names N's value only when N appears as a whole word, in any case, in the
        ' expression.
        If System.Text.RegularExpressions.Regex.IsMatch(txtEval.Text, "(?i)\bN\b") And Record <> Nothing Then
            ' The Korean particle is chosen by Record's last digit: the readings of 0, 1, 3, 6, 7
            ' and 8 end in a consonant and take the first form, the others take the second.
            If Record.ToString.EndsWith(0) Or
                  Record.ToString.EndsWith(1) Or
                  Record.ToString.EndsWith(3) Or
                  Record.ToString.EndsWith(6) Or
                  Record.ToString.EndsWith(7) Or
                  Record.ToString.EndsWith(8) Then
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " " & "을 변수 N 에 대입하여 계산한 결과입니다."
            Else
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " " & "를 변수 N 에 대입하여 계산한 결과입니다."
            End If
        Else
            ToolStripStatusLabel1.Text = "VBScript 식으로 구성된 계산 식을 입력하신 후 Enter 키를 누르세요."
        End If

    End Sub

    '============================================================================= [2007-12-08]
    Private Sub Button19_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        ' The square root of a negative number is NaN, which ApplyDouble turns into the error
        ' state.
        fCurValue = Math.Sqrt(fCurValue)
        ApplyDouble()
        Record = Nothing
    End Sub

    '============================================================================= [2007-12-08]
    Public Sub ApplyDouble()

        ' NaN and both infinities put the calculator into the error state instead of showing a
        ' number.
        If Double.IsNaN(fCurValue) Then
            txtResult.Text = "결과 값이 정수가 아닙니다."
            State = StateType.StateInError
            Exit Sub
        End If

        If fCurValue = Double.PositiveInfinity Then
            txtResult.Text = "∞"
            State = StateType.StateInError
            Exit Sub
        End If

        If fCurValue = Double.NegativeInfinity Then
            txtResult.Text = "-∞"
            State = StateType.StateInError
            Exit Sub
        End If


        If NumberBase = 10 Then

            Dim tmp As String

            ' In base 10 the Double's own text is shown, with a point added when it has none.
            tmp = fCurValue

            If InStr(tmp, ".") <> 0 Then

                txtResult.Text = tmp

            Else

                txtResult.Text = tmp & "."

            End If

            ' CurValue and CurPointPos are resynced from the Double, so base 10 digit entry
            ' continues from it.
            CurValue = MakeStringFromDouble(fCurValue, CurPointPos)

        Else
            ' Other bases show the converted text; CurValue is not updated on this path.
            txtResult.Text = ChangeNumber10ToBase(fCurValue, NumberBase)
            If InStr(1, txtResult.Text, ".") = 0 Then txtResult.Text &= "."
        End If

    End Sub

    Private Sub 계산쟁이정보ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 계산쟁이정보ToolStripMenuItem.Click
        ' The about dialog is modal, so the calculator waits until it closes.
        FrmAbout.ShowDialog()
    End Sub

    Function Gamma(ByVal X As Double) As Double

        '  Returns Gamma function of X
        '  X must be nonzero and
        '  Gamma must not overflow
        Dim GammaLng, GammaN, GammaReside, GammaRes, GammaNum, GammaDen As Double
        Dim GammaSgnGam As Double = 1#
        GammaLng = Math.Abs(X)
        ' When |X| > 33, Stirling's formula is used; for negative X, the reflection formula Γ(x) =
        ' -π / (x · sin(πx) · Γ(-x)) gives the value.
        If GammaLng > 33 Then
            If X < 0 Then
                GammaN = Int(GammaLng)
                ' The sign comes from the parity of the whole part of |X|: X = -34.5 gives GammaN
                ' 34, which is even, so the result is negative.
                If CLng(GammaN) Mod 2 = 0 Then
                    GammaSgnGam = -1
                End If
                GammaReside = GammaLng - GammaN
                ' The fraction is folded into [-0.5, 0.5] so the sine takes a small argument; only
                ' its absolute value is used, as the sign is already set.
                If GammaReside > 0.5 Then
                    GammaN = GammaN + 1
                    GammaReside = GammaLng - GammaN
                End If
                GammaReside = GammaLng * Math.Sin(Math.PI * GammaReside)
                GammaReside = Math.Abs(GammaReside)
                GammaReside = Math.PI / (GammaReside * GammaStirF(GammaLng))
            Else
                GammaReside = GammaStirF(X)
            End If
            GammaRes = GammaSgnGam * GammaReside
            Return GammaRes
        End If
        GammaReside = 1#
        ' Γ(x) = (x - 1) · Γ(x - 1) brings X down into [2, 3): X = 4.5 collects 3.5 · 2.5 = 8.75
        ' and leaves X = 2.5.
        Do While X >= 3
            X = X - 1
            GammaReside = GammaReside * X
        Loop
        ' Negative X is stepped up toward [2, 3) by dividing by X at each step.
        Do While X < 0
            ' Near zero, Γ(x) is close to 1 / (x · (1 + γx)), where 0.5772… is the
            ' Euler–Mascheroni constant.
            If X > -0.000000001 Then
                GammaRes = GammaReside /
                            ((1 + 0.577215664901533 * X) * X)
                Return GammaRes
            End If
            GammaReside = GammaReside / X
            X = X + 1
        Loop
        Do While X < 2
            If X < 0.000000001 Then
                GammaRes = GammaReside /
                            ((1 + 0.577215664901533 * X) * X)
                Return GammaRes
            End If
            GammaReside = GammaReside / X
            X = X + 1
        Loop
        ' An exact 2 needs no approximation, since Γ(2) = 1.
        If X = 2 Then
            GammaRes = GammaReside
            Return GammaRes
        End If
        ' A ratio of two polynomials in X - 2 approximates Γ on [2, 3), scaled by the product
        ' collected above.
        X = X - 2
        GammaNum = 0.000160119522476752
        GammaNum = 0.00119135147006586 + X * GammaNum
        GammaNum = 0.0104213797561762 + X * GammaNum
        GammaNum = 0.0476367800457137 + X * GammaNum
        GammaNum = 0.207448227648436 + X * GammaNum
        GammaNum = 0.494214826801497 + X * GammaNum
        GammaNum = 1 + X * GammaNum
        GammaDen = -0.000023158187332412
        GammaDen = 0.000539605580493303 + X * GammaDen
        GammaDen = -0.00445641913851797 + X * GammaDen
        GammaDen = 0.011813978522206 + X * GammaDen
        GammaDen = 0.0358236398605499 + X * GammaDen
        GammaDen = -0.234591795718243 + X * GammaDen
        GammaDen = 0.0714304917030273 + X * GammaDen
        GammaDen = 1 + X * GammaDen
        GammaRes = GammaReside * GammaNum / GammaDen
        Return GammaRes
    End Function


    Function LnGamma(ByVal X As Double, _
                    ByRef SgnGam As Double) As Double
        '  Returns Ln(|gamma(X)|)
        '  SgnGam returned as the sign of gamma(X)
        SgnGam = 1
        Dim GammaQ, GammaW, GammaZ, GammaP, GammaU As Double
        ' GammaSqtPi holds ln π and GammaLSqt2 holds ln √(2π).
        Dim GammaSqtPi As Double = 1.1447298858494
        Dim GammaLSqt2 As Double = 0.918938533204673
        Dim GammaD As Double

        ' Below -34 the reflection formula is used on the log scale, with the positive -X done by
        ' recursion; its sign output GammaD is not used.
        If X < -34 Then
            GammaQ = -X
            GammaW = LnGamma(GammaQ, GammaD)
            GammaP = Int(GammaQ)
            ' Sign is -1 when the whole part of -X is even, matching the parity rule in Gamma.
            If CLng(GammaP) Mod 2 = 0 Then
                SgnGam = -1
            Else
                SgnGam = 1
            End If
            GammaZ = GammaQ - GammaP
            If GammaZ > 0.5 Then
                GammaP = GammaP + 1
                GammaZ = GammaP - GammaQ
            End If
            GammaZ = GammaQ * Math.Sin(Math.PI * GammaZ)
            LnGamma = GammaSqtPi - Math.Log(GammaZ) - GammaW
            Return LnGamma
        End If
        ' Below 13, X is shifted into [2, 3) while GammaZ collects the product or quotient of the
        ' steps; the sign of that product is the sign of Γ.
        If X < 13 Then
            GammaZ = 1
            GammaP = 0
            GammaU = X
            Do While GammaU >= 3
                GammaP = GammaP - 1
                GammaU = X + GammaP
                GammaZ *= GammaU
            Loop
            Do While GammaU < 2
                GammaZ = GammaZ / GammaU
                GammaP = GammaP + 1
                GammaU = X + GammaP
            Loop
            If GammaZ < 0 Then
                SgnGam = -1
                GammaZ = -GammaZ
            Else
                SgnGam = 1
            End If
            If GammaU = 2 Then
                LnGamma = Math.Log(GammaZ)
                Return LnGamma
            End If
            ' Once X is moved into [0, 1), a rational polynomial gives the log correction added to
            ' ln(GammaZ).
            GammaP = GammaP - 2
            X = X + GammaP
            GammaP = -1378.25152569121
            GammaP = -38801.6315134638 + X * GammaP
            GammaP = -331612.992738871 + X * GammaP
            GammaP = -1162370.97492762 + X * GammaP
            GammaP = -1721737.0082084 + X * GammaP
            GammaP = -853555.664245765 + X * GammaP
            GammaQ = 1
            GammaQ = -351.815701436523 + X * GammaQ
            GammaQ = -17064.2106651881 + X * GammaQ
            GammaQ = -220528.590553854 + X * GammaQ
            GammaQ = -1139334.44367983 + X * GammaQ
            GammaQ = -2532523.07177583 + X * GammaQ
            GammaQ = -2018891.41433533 + X * GammaQ
            GammaP = X * GammaP / GammaQ
            LnGamma = Math.Log(GammaZ) + GammaP
            Return LnGamma
        End If
        ' From 13 up, Stirling's series on the log scale is used: (X - 0.5) · ln X - X + ln √(2π)
        ' plus terms in 1/X².
        GammaQ = (X - 0.5) * Math.Log(X) - X + GammaLSqt2
        ' Above 1e8 the correction terms are dropped; from 1000 up, three terms are kept; below
        ' that, a five-term fit is used.
        If X > 100000000 Then
            LnGamma = GammaQ
        Else
            GammaZ = 1 / (X * X)
            If X >= 1000 Then
                GammaQ = GammaQ + ((7.93650793650794 *
                     0.0001 * GammaZ - 2.77777777777778 *
                     0.001) * GammaZ + 8.33333333333333 *
                     0.01) / X
            Else
                GammaP = 8.11614167470508 * 0.0001
                GammaP = -(5.95061904284301 * 0.0001) + GammaZ * GammaP
                GammaP = 7.93650340457717 * 0.0001 + GammaZ * GammaP
                GammaP = -(2.777777777301 * 0.001) + GammaZ * GammaP
                GammaP = 8.33333333333332 * 0.01 + GammaZ * GammaP
                GammaQ = GammaQ + GammaP / X
            End If
            LnGamma = GammaQ
        End If
    End Function


    Private Function GammaStirF(ByVal X As Double) As Double
        '  Returns Gamma function of X from Stirling's formula
        '  Use to compute Gamma(X) for X > 33
        Dim GammaY, GammaW, GammaV, GammaU As Double
        GammaY = 1 / X
        GammaW = 0.000787311395793094
        GammaW = -0.000229549961613378 + GammaY * GammaW
        GammaW = -0.00268132617805781 + GammaY * GammaW
        GammaW = 0.00347222221605459 + GammaY * GammaW
        GammaW = 0.0833333333333482 + GammaY * GammaW
        ' GammaW is Stirling's correction series in 1/X.
        GammaW = 1 + GammaY * GammaW
        GammaV = Math.Exp(X)
        ' Above 143.01608, X^(X - 0.5) would overflow a Double, so it is split into two factors
        ' X^(X/2 - 1/4), each divided into e^X in turn.
        If X > 143.01608 Then
            GammaU = Math.Pow(X, 0.5 * X - 0.25)
            GammaV = GammaU * (GammaU / GammaV)
        Else
            GammaV = Math.Pow(X, X - 0.5) / GammaV
        End If
        ' 2.506628274631 is √(2π), the constant factor of Stirling's formula.
        GammaStirF = 2.506628274631 * GammaV * GammaW
        Return GammaStirF
    End Function

    Private Sub Button24_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button24.Click
        ' A pending operator is resolved by Calculate only when a new operand has been typed since
        ' it was set; pressing operators one after another just replaces the operator.
        If State = StateType.StateNothing Then
            If tOperator <> OperatorType.OperatorNothing Then Calculate()
        End If
        State = StateType.StateInOperator
        tOperator = OperatorType.OperatorShiftLeft
        lblOperator.Text = "<<"
    End Sub

    Private Sub Button25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button25.Click
        ' Same flow as the left shift above, but it sets the right-shift operator.
        If State = StateType.StateNothing Then
            If tOperator <> OperatorType.OperatorNothing Then Calculate()
        End If
        State = StateType.StateInOperator
        tOperator = OperatorType.OperatorShiftRight
        lblOperator.Text = ">>"
    End Sub

End Class
