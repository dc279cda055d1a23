' Implements the calculator form's arithmetic, memory keys, base conversion, one-argument
' functions and context-menu actions on top of state kept in shared form fields. Binary operator
' handlers store a pending operator in tOperator and set State to StateInOperator. Calculate later
' combines fOldValue with fCurValue, redraws through ApplyDouble, and ends in StateResult, or in
' StateInError on NaN, infinity or an exception. Memory keys accumulate into fMValue and count
' additions in MRefCount for the average key. Base radio buttons convert the displayed text
' through a Double with the two ChangeNumber pairs, then switch NumberBase. Most function keys
' overwrite fCurValue, redraw it and reset Record.
Option Explicit On
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "필드"
    ''' <summary>
    ''' Base conversion cuts a fraction once it has more digits than this.
    ''' </summary>
    Public Const FractionDigitLimit As Integer = 12

#End Region

#Region "기능"
    ''' <summary>
    ''' Combines fOldValue and fCurValue with the pending operator and leaves the result in
    ''' fCurValue. Right after an operator key it does nothing, so pressing "=" at that point has no
    ''' effect. With tOperator at OperatorNothing no case matches, and the current value is simply
    ''' redrawn and marked as a result.
    ''' </summary>
    Sub Calculate()
        ' Any exception in the arithmetic or the redraw is caught below and shown as an error
        ' message, such as an overflowing CLng or an integer division by zero.
        Try

            'Have we just pressed a binary operator ("+", "-", "*" or "/") or another function key ("sq" or "sqrt")?
            If State = StateType.StateInOperator Then
                'Yes, don't do anything.
                Exit Sub
            End If

            'Find out what operator was pressed and calculate.
            Select Case tOperator
                Case OperatorType.OperatorAddition
                    'Calculate.
                    fCurValue = fOldValue + fCurValue
                Case OperatorType.OperatorSubtraction
                    'Calculate.
                    fCurValue = fOldValue - fCurValue
                Case OperatorType.OperatorMultiplication
                    'Calculate.
                    fCurValue = fOldValue * fCurValue
                Case OperatorType.OperatorDivision
                    'Calculate.
                    fCurValue = fOldValue / fCurValue
                Case OperatorType.OperatorModulus
                    ' Double Mod keeps the sign of fOldValue, so -7 Mod 3 gives -1; a zero divisor
                    ' gives NaN, which the checks below report.
                    fCurValue = fOldValue Mod fCurValue
                Case OperatorType.OperatorQuotient
                    ' Both operands are rounded to Long first, and CLng rounds halves to even, so
                    ' 7.5 \ 2 becomes 8 \ 2 = 4; a zero divisor throws and lands in the Catch.
                    fCurValue = CLng(fOldValue) \ CLng(fCurValue)
                Case OperatorType.OperatorShiftLeft
                    ' Left shift is done as multiplication by a power of two on floored operands:
                    ' 5 shifted by 3 is 5 * 8 = 40, computed in Double with no Long limit.
                    fCurValue = Int(fOldValue) * (2 ^ Int(fCurValue))
                Case OperatorType.OperatorShiftRight
                    ' Right shift is done as integer division: 13 shifted by 2 is 13 \ 4 = 3; a
                    ' shift count of 63 or more makes 2 ^ n exceed Long, so CLng throws.
                    fCurValue = CLng(Int(fOldValue)) \ CLng(2 ^ Int(fCurValue))
                Case OperatorType.OperatorExponent
                    ' For example, (-8) ^ 0.5 is NaN and 10 ^ 400 is infinity; the checks that
                    ' follow handle both.
                    fCurValue = fOldValue ^ fCurValue
            End Select
            ' The checks run in order, and each ends the method early in StateInError with a
            ' message in txtResult instead of a number; on this path tOperator keeps its value,
            ' while the Catch clears it.
            If Double.IsNaN(fCurValue) Then _
                txtResult.Text = "함수 값이 정수가 아닙니다." : State = StateType.StateInError : Exit Sub
            If fCurValue = Double.PositiveInfinity Then _
                  txtResult.Text = "∞" : State = StateType.StateInError : Exit Sub
            If fCurValue = Double.NegativeInfinity Then _
                 txtResult.Text = "-∞" : State = StateType.StateInError : Exit Sub
            ' Only a finite result reaches here; it is redrawn, the pending operator is cleared
            ' from both label and field, and the state marks a finished result.
            ApplyDouble()
            lblOperator.Text = Nothing
            tOperator = OperatorType.OperatorNothing
            State = StateType.StateResult
        Catch ex As Exception
            ' The exception text goes to the display and the pending operator is dropped, so the
            ' next operator starts a fresh equation.
            txtResult.Text = "<오류 : " & ex.Message & ">"
            State = StateType.StateInError : tOperator = OperatorType.OperatorNothing : Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' "+" key. Operator keys chain: with a number being typed and an operator already pending, the
    ''' pending one is applied first, so 2 + 3 + shows 5 before the new "+" is stored. Several
    ''' operator keys in a row just replace the pending operator, because State is then
    ''' StateInOperator and no calculation runs.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
             Calculate()
        'We are currently processing an operator
        State = StateType.StateInOperator
        'Set the operator
        tOperator = OperatorType.OperatorAddition
        'Show the user which operator is
        lblOperator.Text = "+"
    End Sub
    ''' <summary>
    ''' "-" key, with the same chaining as the other operator keys; the label shows an en dash.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
           Calculate()
        'We are currently processing an operator
        State = StateType.StateInOperator
        'Set the operator
        tOperator = OperatorType.OperatorSubtraction
        'Show the user which operator is
        lblOperator.Text = "–"
        ' Leaves no control with keyboard focus after the click.
        ActiveControl = Nothing
    End Sub
    ''' <summary>
    ''' Equals key: applies the pending operator through Calculate.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Calculate()
    End Sub
    ''' <summary>
    ''' Multiplication key, chaining like "+".
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
         Calculate()
        'We are currently processing an operator
        State = StateType.StateInOperator
        'Set the operator
        tOperator = OperatorType.OperatorMultiplication
        'Show the user which operator is
        lblOperator.Text = "×"
    End Sub
    ''' <summary>
    ''' Division key; a zero divisor yields an infinity or NaN, which Calculate shows as an error.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
         Calculate()
        'We are currently processing an operator
        State = StateType.StateInOperator
        'Set the operator
        tOperator = OperatorType.OperatorDivision
        'Show the user which operator is
        lblOperator.Text = "÷"
    End Sub
    ''' <summary>
    ''' Mod key; unlike the other binary operator keys it also resets Record.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
      Calculate()

        'We are currently processing an operator
        State = StateType.StateInOperator

        'Set the operator
        tOperator = OperatorType.OperatorModulus

        'Show the user which operator is
        lblOperator.Text = "Mod"

        'Reset record
        Record = Nothing
    End Sub
    ''' <summary>
    ''' Integer quotient key; Calculate rounds both operands to Long before dividing.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
      Calculate()

        'We are currently processing an operator
        State = StateType.StateInOperator

        'Set the operator
        tOperator = OperatorType.OperatorQuotient

        'Show the user which operator is
        lblOperator.Text = "\"
    End Sub
    ''' <summary>
    ''' Clear-all: returns entry, operator, memory and display fields to their starting values;
    ''' txtEval is emptied only if it holds text.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If txtEval.Text.Length > 0 Then _
              txtEval.Text = String.Empty
        'Reset the operator
        lblOperator.Text = Nothing

        'Reset the memory indicator
        lblMemory.Text = Nothing
        ' Clearing also empties memory, with its count for the average, and disables the recall
        ' button.
        fMValue = 0 : MRefCount = 0
        ' Button16 is the memory recall key; the M keys re-enable it when memory is non-zero.
        Button16.Enabled = False

        'Reset the state
        State = StateType.StateNothing

        'Reset the operator
        tOperator = OperatorType.OperatorNothing

        ' Both operands are reset in all three forms (entry value, point position and Double), so
        ' no stale digits carry into the next entry.
        OldValue = 0
        OldPointPos = 0
        fOldValue = 0

        CurValue = 0
        CurPointPos = 0
        fCurValue = 0

        PointPressed = False


        ' "0." is the display's form of zero: integers carry a trailing point, which the copy and
        ' base-conversion code also expect.
        txtResult.Text = "0."

        'Reset record
        Record = Nothing

    End Sub
    ''' <summary>
    ''' Power key: Calculate evaluates fOldValue ^ fCurValue.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        'Process prevous operator if already in equation
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
   Calculate()

        'We are currently processing an operator
        State = StateType.StateInOperator

        'Set the operator
        tOperator = OperatorType.OperatorExponent

        'Show the user which operator is
        lblOperator.Text = "xⁿ"
    End Sub
#End Region
#Region "컨텍스트 메뉴"
    ''' <summary>
    ''' Context-menu clear, forwarded to the Button15 handler with that button as sender.
    ''' </summary>
    Private Sub 지우기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 지우기ToolStripMenuItem.Click
        Button15_Click(Button15, e)

    End Sub

    ''' <summary>
    ''' Context-menu backspace, forwarded to the Button27 handler.
    ''' </summary>
    Private Sub 한칸지우기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 한칸지우기ToolStripMenuItem.Click
        Button27_Click(Button27, e)

    End Sub

    ''' <summary>
    ''' Copies the display without its trailing point: "12." is copied as "12", while "0.5" is
    ''' copied unchanged. Clipboard errors, such as another process holding the clipboard, are
    ''' ignored.
    ''' </summary>
    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        Try
            Dim t = txtResult.Text
            If Strings.Right(t, 1) = "." Then Clipboard.SetText(Strings.Left(t, Len(t) - 1)) : Exit Sub Else Clipboard.SetText(t)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pastes by replaying the clipboard text as key presses. A non-empty clipboard first discards
    ''' the current entry. Each digit then goes through InputNumber, a "." sets PointPressed, and
    ''' other characters are skipped, so "1,234.5" is entered as 1234.5. Letters such as hex digits
    ''' fail IsNumeric and are dropped.
    ''' </summary>
    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Try
            Dim t = Clipboard.GetText
            If Len(t) <> 0 Then
                PointPressed = False
                CurValue = 0
                CurPointPos = 0
                fCurValue = 0
            End If
            For i = 1 To Len(t)
                Dim k = Mid(t, i, 1)
                If IsNumeric(k) Then InputNumber(k) Else If k = "." Then PointPressed = True
                ' Lets the form repaint and process messages between the characters of a long
                ' paste.
                Application.DoEvents()
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Context-menu reset, forwarded to the clear-all handler.
    ''' </summary>
    Private Sub 초기화ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 초기화ToolStripMenuItem.Click
        Button14_Click(Button14, e)
    End Sub
#End Region
#Region "메모리"
#Region "M+"
    ''' <summary>
    ''' M+ adds the current value to memory and counts the addition for the average key. Memory is
    ''' updated before any pending operator runs, so after 2 + 3 M+ memory gains 3 while the display
    ''' then shows 5. In the error state, memory and count stay as they are.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click

        If State <> StateType.StateInError Then _
                  fMValue += fCurValue : MRefCount += 1

        ' For a Double, Nothing is 0, so the "M" indicator and the recall button appear exactly
        ' when memory is non-zero.
        lblMemory.Text = IIf(fMValue <> Nothing, "M", "")
        Button16.Enabled = (lblMemory.Text = "M")

        'Have we just pressed a binary operator key ("+", "-", "*" or "/") or another function key ("sq" or "sqrt")?
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
                    Calculate()
        ' The key then counts as an operator press, leaving State at StateInOperator.
        State = StateType.StateInOperator
        ' With memory at zero a short status text is shown; otherwise the text includes the stored
        ' value.
        If fMValue = 0 Then _
          ToolStripStatusLabel1.Text = "메모리에 값을 더합니다." : Exit Sub

        ToolStripStatusLabel1.Text = "메모리에 저장된 " & CStr(Val(fMValue)) & " 에 결과 값을 더합니다."
    End Sub
#End Region
#Region "M-"

    ''' <summary>
    ''' M- subtracts the current value from memory but leaves MRefCount unchanged, so it changes the
    ''' sum used by the average without changing the count.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If State <> StateType.StateInError Then
            fMValue -= fCurValue
        End If
        ' Same indicator rule as M+: shown only when memory is non-zero.
        lblMemory.Text = IIf(fMValue <> Nothing, "M", "")
        Button16.Enabled = (lblMemory.Text = "M")

        'Have we just pressed a binary operator key ("+", "-", "*" or "/") or another function key ("sq" or "sqrt")?
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
            Calculate()
        State = StateType.StateInOperator

        If fMValue = 0 Then _
            ToolStripStatusLabel1.Text = "메모리에서 값을 뺍니다." : Exit Sub

        ToolStripStatusLabel1.Text = "메모리에 저장된 " & CStr(Val(fMValue)) & " 에서 결과 값을 뺍니다."
    End Sub

#End Region
#Region "M"
    ''' <summary>
    ''' Memory store replaces memory with the current value and restarts the count at one, so the
    ''' average key then returns that value.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If State <> StateType.StateInError Then
            fMValue = fCurValue : MRefCount = 1
        End If

        lblMemory.Text = IIf(fMValue <> Nothing, "M", "")
        Button16.Enabled = (lblMemory.Text = "M")

        'Have we just pressed a binary operator key ("+", "-", "*" or "/") or another function key ("sq" or "sqrt")?
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then _
            Calculate()

        'We are currently processing an operator
        State = StateType.StateInOperator

        ' Chooses between two Korean object particles by the last character of the value's text:
        ' final digits 0, 1, 3, 6, 7 and 8 take the first form, matching how those digits are read
        ' aloud. Each EndsWith call receives its integer converted to a string.
        If fMValue.ToString.EndsWith(0) Or fMValue.ToString.EndsWith(1) Or fMValue.ToString.EndsWith(3) Or
            fMValue.ToString.EndsWith(6) Or fMValue.ToString.EndsWith(7) Or fMValue.ToString.EndsWith(8) Then _
           ToolStripStatusLabel1.Text = "메모리에 " & Val(fMValue) & " 을 대입하였습니다." : Exit Sub
        ToolStripStatusLabel1.Text = "메모리에 " & Val(fMValue) & " 를 대입하였습니다."

    End Sub
    ''' <summary>
    ''' Memory recall puts fMValue into fCurValue and redraws it. With an operator pending, a 0
    ''' digit is entered through InputNumber first, and the recalled value then replaces fCurValue.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If tOperator <> OperatorType.OperatorNothing Then InputNumber(0)

        fCurValue = fMValue
        ApplyDouble()
        Record = Nothing
        ' Same particle choice as the store key.
        If fMValue.ToString.EndsWith(0) Or fMValue.ToString.EndsWith(1) Or fMValue.ToString.EndsWith(3) Or
           fMValue.ToString.EndsWith(6) Or fMValue.ToString.EndsWith(7) Or fMValue.ToString.EndsWith(8) Then _
          ToolStripStatusLabel1.Text = "메모리에 저장된 값 " & Val(fMValue) & " 을 읽습니다. (Memory Read)" : Exit Sub
        ToolStripStatusLabel1.Text = "메모리에 저장된 값 " & Val(fMValue) & " 를 읽습니다. (Memory Read)"
    End Sub

    ''' <summary>
    ''' Memory clear: assigning Nothing sets both fMValue and MRefCount to zero; the indicator is
    ''' then hidden and recall disabled.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        fMValue = Nothing
        MRefCount = Nothing
        lblMemory.Text = Nothing : Button16.Enabled = False
    End Sub
    ''' <summary>
    ''' Average of the values added to memory: the sum divided by the number of additions since the
    ''' last store or clear. M+ 4 then M+ 6 gives 10 / 2 = 5, and a store of 4 gives 4 / 1. With a
    ''' count of zero the result is 0.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        If MRefCount <> 0 Then
            fCurValue = fMValue / MRefCount
        Else
            fCurValue = Nothing
        End If

        ApplyDouble()
        Record = Nothing
    End Sub

#End Region
#End Region
#Region "통계 및 함수"
#Region "인터페이스"
    ''' <summary>
    ''' Brings the statistics form forward, restoring it if minimized, then calls FlashIcon on its
    ''' window handle.
    ''' </summary>
    Private Sub 통계쟁이ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 통계쟁이ToolStripMenuItem.Click
        If FrmExcel.WindowState = FormWindowState.Minimized Then _
            FrmExcel.WindowState = FormWindowState.Normal : FrmExcel.Select()
        FrmExcel.Show() : FrmExcel.Select() : FlashIcon(FrmExcel.Handle, 7)
    End Sub
    ''' <summary>
    ''' Does the same for the function form.
    ''' </summary>
    Private Sub 함수쟁이ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 함수쟁이ToolStripMenuItem.Click
        If FrmFunction.WindowState = FormWindowState.Minimized Then _
               FrmFunction.WindowState = FormWindowState.Normal : FrmFunction.Select()
        FrmFunction.Show() : FrmFunction.Select() : FlashIcon(FrmFunction.Handle, 7)
    End Sub
    ''' <summary>
    ''' Converts one run of digits in Base to its value. Each character is read as a hexadecimal
    ''' digit through the "&amp;H" prefix, so 0-9 and A-F give 0 to 15. For an integer part, weights
    ''' rise from Base^0 at the rightmost digit: "101" in base 2 is 4 + 0 + 1 = 5. For a fraction
    ''' (bIntPart False), weights fall from Base^-1 at the leftmost digit: "01" in base 2 is 0 +
    ''' 0.25. An empty string gives 0.
    ''' </summary>
    Private Function _ChangeNumberBaseTo10(ByRef sNumber As String, ByVal Base As Integer, _
                        Optional ByVal bIntPart As Boolean = True) As Double
        Dim ii As Integer, ij As Integer
        If bIntPart Then
            For ii = Len(sNumber) To 1 Step -1
                ij = ij + 1
                _ChangeNumberBaseTo10 = _ChangeNumberBaseTo10 + CDbl("&H" & _
                                        Mid(sNumber, ii, 1)) * (Base ^ (ij - 1))
            Next
        Else
            For ii = 1 To Len(sNumber)
                ij = ij + 1
                _ChangeNumberBaseTo10 = _ChangeNumberBaseTo10 + CDbl("&H" & _
                                        Mid(sNumber, ii, 1)) * (Base ^ -ij)
            Next
        End If
    End Function
    ''' <summary>
    ''' Parses display text in Base to a Double. It strips the trailing display point first, and
    ''' base 10 goes straight to CDbl. Other bases split at the first point and add both parts:
    ''' "1A.8" in base 16 is 26 + 8/16 = 26.5.
    ''' </summary>
    Private Function ChangeNumberBaseTo10(ByRef sNumber As String, _
                                          ByVal Base As Integer) As Double
        If Strings.Right(sNumber, 1) = "." Then _
          sNumber = Strings.Left(sNumber, Len(sNumber) - 1)
        ' A leading minus sign negates the digits after it: "-1A" in base 16 is -26.
        If Strings.Left(sNumber, 1) = "-" Then Return -ChangeNumberBaseTo10(Mid(sNumber, 2), Base)
        If Base = 10 Then
            ChangeNumberBaseTo10 = CDbl(sNumber)
        ElseIf Strings.InStr(sNumber, ".") = 0 Then
            ChangeNumberBaseTo10 = _ChangeNumberBaseTo10(sNumber, Base)
        Else
            ChangeNumberBaseTo10 = _ChangeNumberBaseTo10(Split(sNumber, _
                                                         ".", 2)(0), Base) + _
            _ChangeNumberBaseTo10(Split(sNumber, ".", 2)(1), Base, False)
        End If
    End Function
    ''' <summary>
    ''' Produces the digits of a non-negative value in Base. For an integer part, remainders are
    ''' prepended while the value is at least Base: 26 in base 16 gives remainder 10 ("A") and
    ''' leaves 1, which is prepended to make "1A". For a fraction, each multiplication by Base lifts
    ''' the next digit above the point: 0.5 in base 2 becomes 1.0, giving "1", and the remaining 0
    ''' ends the loop.
    ''' </summary>
    Private Function _ChangeNumber10ToBase(ByVal dblNum As Double, _
                        ByVal Base As Integer, _
                        Optional ByVal bIntPart As Boolean = True) As String
        _ChangeNumber10ToBase = ""
        If bIntPart Then
            Do While dblNum >= Base
                _ChangeNumber10ToBase = Hex(dblNum Mod Base) & _
                                        _ChangeNumber10ToBase
                ' Int of the quotient also works past the Long range, such as 1E+22.
                dblNum = Int(dblNum / Base)
            Loop
            If dblNum > 0 Then _
              _ChangeNumber10ToBase = Hex(dblNum) & _ChangeNumber10ToBase
        Else
            Do While dblNum > 0
                dblNum = dblNum * Base
                If Int(dblNum) <> 0 Then
                    _ChangeNumber10ToBase = _ChangeNumber10ToBase & _
                                            Hex(Int(dblNum))
                    ' A fraction that never reaches zero is cut off, not rounded, once the string
                    ' passes FractionDigitLimit (12) characters, so at most 13 digits.
                    If Len(_ChangeNumber10ToBase) > FractionDigitLimit Then Exit Function
                    dblNum = dblNum - Int(dblNum)
                Else
                    ' An integer part of zero adds a 0 digit; dblNum needs no subtraction because
                    ' its integer part is already 0.
                    _ChangeNumber10ToBase = _ChangeNumber10ToBase & "0"
                    If Len(_ChangeNumber10ToBase) > FractionDigitLimit Then Exit Function
                End If
            Loop
        End If
        ' A zero value yields no digits from either loop, so it is returned as "0".
        If _ChangeNumber10ToBase = "" Then _ChangeNumber10ToBase = "0"
    End Function
    ''' <summary>
    ''' Formats a Double in Base. Negative values recurse on their magnitude, whole numbers skip the
    ''' fraction, and other values join the two halves with a point: 2.5 in base 2 is "10" &amp; "."
    ''' &amp; "1" = "10.1". Base 10 uses CStr, which can give exponent notation for large values.
    ''' </summary>
    Private Function ChangeNumber10ToBase(ByVal dblNum As Double, ByVal Base As Integer) As String
        If Base = 10 Then
            ChangeNumber10ToBase = CStr(dblNum)
        ElseIf dblNum < 0 Then
            ' A negative value is its magnitude after a minus sign: -2.5 in base 2 is "-10.1".
            ChangeNumber10ToBase = "-" & ChangeNumber10ToBase(-dblNum, Base)
        ElseIf Int(dblNum) = dblNum Then
            ChangeNumber10ToBase = _ChangeNumber10ToBase(dblNum, Base)
        Else
            ChangeNumber10ToBase = _ChangeNumber10ToBase(Int(dblNum), Base) & "." & _
       _ChangeNumber10ToBase(dblNum - Int(dblNum), Base, False)
        End If
    End Function
#End Region
#Region "진수 변환 코드"
    ''' <summary>
    ''' Binary mode: only the 0 and 1 keys stay enabled.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click

        If CType(sender, RadioButton).Checked Then
            BtnNum0.Enabled = True : BtnNum1.Enabled = True : BtnNum2.Enabled = False
            BtnNum3.Enabled = False : BtnNum4.Enabled = False : BtnNum5.Enabled = False
            BtnNum6.Enabled = False : BtnNum7.Enabled = False : BtnNum8.Enabled = False
            BtnNum9.Enabled = False : BtnNumA.Enabled = False : BtnNumB.Enabled = False
            BtnNumC.Enabled = False : BtnNumD.Enabled = False : BtnNumE.Enabled = False
            BtnNumF.Enabled = False
            ' The display is read in the old NumberBase before NumberBase is updated. Updating it
            ' first would misread the current text. A message shown in the error state is neither
            ' read nor given a point; ApplyDouble shows fCurValue or the message again.
            If State <> StateType.StateInError Then _
            txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txtResult.Text, _
                                              NumberBase), 2)
            NumberBase = 2 : ApplyDouble()
            ' Adds the display's trailing point when the converted text has none, so "101" becomes
            ' "101.".
            If State <> StateType.StateInError AndAlso Strings.InStr(txtResult.Text, ".") = 0 Then txtResult.Text += "."
        End If

    End Sub

    ''' <summary>
    ''' Decimal mode enables keys 0-9. The text is converted to a Double and assigned directly, so
    ''' VB writes its decimal string without ChangeNumber10ToBase.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        If CType(sender, RadioButton).Checked Then
            BtnNum0.Enabled = True : BtnNum1.Enabled = True : BtnNum2.Enabled = True
            BtnNum3.Enabled = True : BtnNum4.Enabled = True : BtnNum5.Enabled = True
            BtnNum6.Enabled = True : BtnNum7.Enabled = True : BtnNum8.Enabled = True
            BtnNum9.Enabled = True : BtnNumA.Enabled = False : BtnNumB.Enabled = False
            BtnNumC.Enabled = False : BtnNumD.Enabled = False : BtnNumE.Enabled = False
            BtnNumF.Enabled = False
            If State <> StateType.StateInError Then _
            txtResult.Text = ChangeNumberBaseTo10(txtResult.Text, NumberBase)
            NumberBase = 10 : ApplyDouble()
            If State <> StateType.StateInError AndAlso Strings.InStr(txtResult.Text, ".") = 0 Then txtResult.Text += "."
        End If
    End Sub

    ''' <summary>
    ''' Octal mode enables keys 0-7. The display passes through a Double into base 8: "1A." in hex
    ''' becomes 26, then "32", then "32." after the point is added.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        If CType(sender, RadioButton).Checked Then
            BtnNum0.Enabled = True : BtnNum1.Enabled = True : BtnNum2.Enabled = True
            BtnNum3.Enabled = True : BtnNum4.Enabled = True : BtnNum5.Enabled = True
            BtnNum6.Enabled = True : BtnNum7.Enabled = True : BtnNum8.Enabled = False
            BtnNum9.Enabled = False : BtnNumA.Enabled = False : BtnNumB.Enabled = False
            BtnNumC.Enabled = False : BtnNumD.Enabled = False : BtnNumE.Enabled = False
            BtnNumF.Enabled = False
            If State <> StateType.StateInError Then _
            txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txtResult.Text, _
                                              NumberBase), 8)
            NumberBase = 8 : ApplyDouble()
            If State <> StateType.StateInError AndAlso Strings.InStr(txtResult.Text, ".") = 0 Then txtResult.Text += "."
        End If
    End Sub

    ''' <summary>
    ''' Hex mode enables every digit key, A-F included.
    ''' </summary>
    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        If CType(sender, RadioButton).Checked Then
            BtnNum0.Enabled = True : BtnNum1.Enabled = True : BtnNum2.Enabled = True
            BtnNum3.Enabled = True : BtnNum4.Enabled = True : BtnNum5.Enabled = True
            BtnNum6.Enabled = True : BtnNum7.Enabled = True : BtnNum8.Enabled = True
            BtnNum9.Enabled = True : BtnNumA.Enabled = True : BtnNumB.Enabled = True
            BtnNumC.Enabled = True : BtnNumD.Enabled = True : BtnNumE.Enabled = True
            BtnNumF.Enabled = True
            If State <> StateType.StateInError Then _
            txtResult.Text = ChangeNumber10ToBase(ChangeNumberBaseTo10(txtResult.Text, _
                                              NumberBase), 16)
            NumberBase = 16 : ApplyDouble()
            If State <> StateType.StateInError AndAlso Strings.InStr(txtResult.Text, ".") = 0 Then txtResult.Text += "."
        End If
    End Sub
#End Region
#Region "함수 목록"
    ''' <summary>
    ''' Passes fCurValue + 1 to Gamma, so an input of 5 is evaluated as Gamma(6); the result
    ''' replaces the current value.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        fCurValue = Gamma(fCurValue + 1)
        ApplyDouble() : Record = Nothing
    End Sub

    ''' <summary>
    ''' Pi key. With a number being typed and an operator pending, pi replaces that number and the
    ''' operation finishes at once: in 2 × 3 π the 3 is replaced and 6.283... is shown. The state
    ''' then returns to StateInOperator. Otherwise a 0 digit is entered first, and pi replaces it as
    ''' the current entry.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        If State = StateType.StateInNumber AndAlso tOperator <> OperatorType.OperatorNothing Then
            fCurValue = Math.PI : ApplyDouble() : Calculate() : State = StateType.StateInOperator
        Else
            InputNumber(0) : fCurValue = Math.PI : ApplyDouble()
        End If
        Record = Nothing
    End Sub

    ''' <summary>
    ''' Reciprocal key: 4 becomes 0.25; for zero it shows an error box and leaves the value
    ''' unchanged.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' The check reads fCurValue, since the display may hold hex letters or a message.
        If fCurValue = 0 Then MessageBox.Show("'0' 으로 나눌 수 없습니다.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        '0으로 나눌 수 없음!
        fCurValue = 1 / fCurValue : ApplyDouble() : Record = Nothing

    End Sub

    ''' <summary>
    ''' Cosine. Input is in radians unless RadioButton8 (times π/180, degrees) or RadioButton5
    ''' (times π/200) is checked: 180 with RadioButton8 and 200 with RadioButton5 both become π,
    ''' giving -1.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Dim dblTemp As Double = fCurValue
        If RadioButton8.Checked Then dblTemp *= 3.14159265358979 / 180
        If RadioButton5.Checked Then dblTemp *= 3.14159265358979 / 200
        fCurValue = Math.Cos(dblTemp) : ApplyDouble() : Record = Nothing

    End Sub

    ''' <summary>
    ''' Sine with the same angle scaling: 90 with RadioButton8 or 100 with RadioButton5 becomes π/2
    ''' and gives 1.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim dblTemp As Double = fCurValue
        If RadioButton8.Checked Then dblTemp *= 3.14159265358979 / 180
        If RadioButton5.Checked Then dblTemp *= 3.14159265358979 / 200
        fCurValue = Math.Sin(dblTemp) : ApplyDouble() : Record = Nothing
    End Sub

    ''' <summary>
    ''' Tangent with the same scaling. At 90 degrees it gives a very large finite number rather than
    ''' infinity, because π/2 is not exact in Double.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Dim dblTemp As Double = fCurValue
        If RadioButton8.Checked Then dblTemp *= 3.14159265358979 / 180
        If RadioButton5.Checked Then dblTemp *= 3.14159265358979 / 200
        fCurValue = Math.Tan(dblTemp) : ApplyDouble() : Record = Nothing
    End Sub

    ''' <summary>
    ''' Raises e to the current value, so 1 gives about 2.718.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        fCurValue = Math.Exp(fCurValue) : ApplyDouble() : Record = Nothing
    End Sub

    ''' <summary>
    ''' Squares the current value, so -3 becomes 9.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        fCurValue = fCurValue ^ 2 : ApplyDouble() : Record = Nothing
    End Sub
#End Region
#End Region
#Region "엑셀 및 자동완성 항목표시"
    ''' <summary>
    ''' After the user confirms, clears the autocomplete history of this form's txtEval and of
    ''' TextBox1 on both other forms.
    ''' </summary>
    Private Sub 히스토리삭제ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 히스토리삭제ToolStripMenuItem.Click
        If MessageBox.Show("모든 계산기에 저장된 히스토리를 삭제합니다." & vbCrLf & "계속하시겠습니까?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            txtEval.AutoCompleteCustomSource.Clear()
            FrmFunction.TextBox1.AutoCompleteCustomSource.Clear()
            FrmExcel.TextBox1.AutoCompleteCustomSource.Clear()
            MessageBox.Show("히스토리가 성공적으로 삭제되었습니다.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region
End Class
