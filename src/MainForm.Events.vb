' Wires the calculator form's user events. Enter in the expression box runs the same handler as
' Button1 and then uses the status bar to say which value stood in for N. Hover and leave handlers
' on the buttons swap the status-bar text in and out. Menu items switch between two fixed window
' layouts, toggle digit grouping, and open the update, date and support windows. The support mail
' is built from system strings that GetSystemInfo fills just before use and ClearSystemInfo
' empties right after, and a BackgroundWorker compares a remote version string with the running
' version and raises the update dialog on the UI thread.
Imports System.ComponentModel
Imports System.Globalization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the value the function window substitutes for x; txtResult_TextChanged reads it
    ''' through Val when that window's expression contains an uppercase N.
    ''' </summary>
    Public FunctionArgument As Object
    ''' <summary>
    ''' Holds the value that stood in for N in the last evaluation; the Enter and hover hints quote
    ''' it, and it is Nothing until assigned.
    ''' </summary>
    Public Record As Object

    'Windows Form 디자이너에 필요합니다.

#Region "  Controls Key Event  "

    ''' <summary>
    ''' Enter evaluates through Button1_Click, passing the KeyEventArgs as its EventArgs, and only
    ''' then builds the hint, so the hint reads Record after that evaluation has run.
    ''' </summary>
    Private Sub txtEval_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEval.KeyDown
        If e.KeyData = Keys.Enter Then
            Button1_Click(Button1, e)
            ' The N hint appears only when the expression names the variable N in either case,
            ' not a letter of a function such as Sin, and Record holds a value. And evaluates
            ' both operands, but a Nothing Record only makes its test false and never reaches
            ' ToString here.
            If System.Text.RegularExpressions.Regex.IsMatch(txtEval.Text, "(?i)\bN\b") And Not Record = Nothing Then
                ' Chooses the Korean object particle from the last digit: 0, 1, 3, 6, 7 and 8 are
                ' read with a final consonant and take 을, the rest take 를; for example Record 12
                ' ends in 2 and gives '12' 를.
                If Record.ToString.EndsWith(0) = True Or Record.ToString.EndsWith(1) = True Or Record.ToString.EndsWith(3) = True Or Record.ToString.EndsWith(6) = True Or Record.ToString.EndsWith(7) = True Or Record.ToString.EndsWith(8) = True Then
                    ToolStripStatusLabel1.Text = "'" & Record & "'" & " 을 변수 N 에 대입하여 계산한 결과입니다."
                Else
                    ToolStripStatusLabel1.Text = "'" & Record & "'" & " 를 변수 N 에 대입하여 계산한 결과입니다."
                End If
            Else
                ToolStripStatusLabel1.Text = "VBScript 식으로 구성된 계산 식을 입력하신 후 Enter 키를 누르세요."
            End If
        ElseIf e.KeyData = Keys.Escape Then
            ' Escape clears the form's active control, taking focus out of the expression box
            ' without changing its text.
            Me.ActiveControl = Nothing
        End If
    End Sub

#End Region

#Region "  txtResult TextChangedEvent  "

    Private Sub txtResult_TextChanged(sender As Object, e As EventArgs) Handles txtResult.TextChanged
        ' Updates the function window's status bar, not this form's; Contains is case-sensitive,
        ' so only an uppercase N in that window's TextBox1 makes the hint quote FunctionArgument.
        If FrmFunction.TextBox1.Text.Contains("N") = True Then
            If Val(FunctionArgument).ToString.EndsWith(0) = True Or Val(FunctionArgument).ToString.EndsWith(1) = True Or Val(FunctionArgument).ToString.EndsWith(3) = True Or Val(FunctionArgument).ToString.EndsWith(6) = True Or Val(FunctionArgument).ToString.EndsWith(7) = True Or Val(FunctionArgument).ToString.EndsWith(8) = True Then
                FrmFunction.ToolStripStatusLabel1.Text = "'" & Val(FunctionArgument) & "'" & " 을  x 에 대입하여 계산한 결과입니다."
            Else
                FrmFunction.ToolStripStatusLabel1.Text = "'" & Val(FunctionArgument) & "'" & " 를  x 에 대입하여 계산한 결과입니다."
            End If
        Else
            ' Otherwise the hint quotes the number Val reads from the start of TextBox1: '2.5x'
            ' gives 2.5, ending in 5, so 를; text with no leading number gives 0 and so 을.
            If Val(FrmFunction.TextBox1.Text).ToString.EndsWith(0) = True Or Val(FrmFunction.TextBox1.Text).ToString.EndsWith(1) = True Or Val(FrmFunction.TextBox1.Text).ToString.EndsWith(3) = True Or Val(FrmFunction.TextBox1.Text).ToString.EndsWith(6) = True Or Val(FrmFunction.TextBox1.Text).ToString.EndsWith(7) = True Or Val(FrmFunction.TextBox1.Text).ToString.EndsWith(8) = True Then
                FrmFunction.ToolStripStatusLabel1.Text = "'" & Val(FrmFunction.TextBox1.Text) & "'" & " 을  x 에 대입하여 계산한 결과입니다."
            Else
                FrmFunction.ToolStripStatusLabel1.Text = "'" & Val(FrmFunction.TextBox1.Text) & "'" & " 를  x 에 대입하여 계산한 결과입니다."
            End If
        End If
    End Sub

#End Region

#Region "  도구 상자 클릭 이벤트  "

    Private Sub 천단위구분표시ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 천단위구분표시ToolStripMenuItem.Click

        천단위구분표시ToolStripMenuItem.Checked = Not 천단위구분표시ToolStripMenuItem.Checked

        ' Redraws at once only in base 10; in other bases the new check state is stored without a
        ' redraw.
        If NumberBase = 10 Then
            DisplayNumber()
        End If

    End Sub

    Private Sub 공학용ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 공학용ToolStripMenuItem.Click

        ' Acts only when the item is unchecked, so clicking the layout already in use changes
        ' nothing.
        If 공학용ToolStripMenuItem.Checked = False Then

            공학용ToolStripMenuItem.Checked = True
            일반용ToolStripMenuItem.Checked = False

            ' Maximum is raised before Minimum so that, growing from the 700 pixel layout, the
            ' minimum never exceeds the maximum at any step; equal limits then hold the window at
            ' 865 by 935.
            MaximumSize = New Size(865, 935)
            MinimumSize = New Size(865, 935)

            SetBounds(Left, Top, 865, 907)
            ' Moves Panel1 down to y 251 and enlarges it to 558 high, matching the taller window.
            Panel1.SetBounds(17, 251, 810, 558)

            ' PerformClick raises RadioButton2's Click as a user click would.
            RadioButton2.PerformClick()

        End If

    End Sub

    Private Sub 일반용ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 일반용ToolStripMenuItem.Click

        If 일반용ToolStripMenuItem.Checked = False Then

            ' Checks the radio button and calls its Click handler directly, reaching the same
            ' handler the other layout reaches through PerformClick.
            RadioButton2.Checked = True
            Call RadioButton2_Click(RadioButton2, e)

            공학용ToolStripMenuItem.Checked = False
            일반용ToolStripMenuItem.Checked = True

            ' Minimum drops before Maximum, the mirror of the other layout's order, so shrinking
            ' from 935 keeps the minimum at or below the maximum at each step; both end at 700 to
            ' fix the height.
            MinimumSize = New Size(865, 700)
            MaximumSize = New Size(865, 700)

            SetBounds(Left, Top, 865, 700)
            ' Panel1 moves up to y 176 and shrinks to 397 high to fit the shorter window.
            Panel1.SetBounds(17, 176, 810, 397)

        End If

    End Sub

    Private Sub 기술지원및피드백ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 기술지원및피드백ToolStripMenuItem.Click

        ' The system strings are filled just for this message and emptied right after the mail
        ' handler is started.
        GetSystemInfo()

        ' Opens a mailto address through the shell, so the default mail program receives it; each
        ' %0D%0A is an encoded CR LF line break in the body, putting each system field on its own
        ' line.
        System.Diagnostics.Process.Start("mailto:feedback@calc-support.example?subject=Feedback for Mighty Calculator Application&body=안녕하세요? 계산쟁이 어플리케이션에 대해 추가 기능 제안 또는 오류 보고 및 문의 사항이 있습니다.%0D%0A%0D%0A%0D%0A감사합니다. :)%0D%0A%0D%0A%0D%0A< 시스템 정보 >%0D%0A" & ComputerName & "%0D%0A" & ComputerManufacturer & "%0D%0A" & ComputerModel & "%0D%0A" & ApplicationVersion & "%0D%0A" & OSName & "%0D%0A" & OSVersion & "%0D%0A" & "운영체제 언어 : " & OSCulture.Name & "%0D%0A" & SystemType & "%0D%0A" & CPUName & "%0D%0A" & NumberOfCores & "%0D%0A" & NumberOfLogicalProcessors & "%0D%0A" & MaxClockSpeed & "%0D%0A" & TotalPhysicalMemory & "%0D%0A" & WindowsDirectory)

        ' Clearing afterwards leaves the shared strings empty between uses.
        ClearSystemInfo()

    End Sub

    ''' <summary>
    ''' Formats each field as 'label : value' into form-level strings that the support mail
    ''' concatenates; the clock speed and memory get GHz and MB suffixes here, and the application
    ''' version comes from Application.ProductVersion rather than the SystemInfoWMI instance.
    ''' </summary>
    Private Sub GetSystemInfo()

        Dim oSystemInfo As New SystemInfoWMI

        ComputerName = String.Format("{0} : {1}", "컴퓨터 이름", oSystemInfo.ComputerName)
        ComputerManufacturer = String.Format("{0} : {1}", "시스템 제조 업체", oSystemInfo.Manufacturer)
        ComputerModel = String.Format("{0} : {1}", "시스템 모델", oSystemInfo.Model)
        OSName = String.Format("{0} : {1}", "운영체제", oSystemInfo.OsName)
        OSVersion = String.Format("{0} : {1}", "운영체제 버전", oSystemInfo.OsVersion)
        ApplicationVersion = String.Format("{0} : {1}", "응용 프로그램 버전", Application.ProductVersion)
        SystemType = String.Format("{0} : {1}", "시스템 종류", oSystemInfo.SystemType)
        CPUName = String.Format("{0} : {1}", "프로세서", oSystemInfo.CPUName)
        NumberOfCores = String.Format("{0} : {1}", "프로세서 코어", oSystemInfo.NumberOfCores)
        NumberOfLogicalProcessors = String.Format("{0} : {1}", "논리 프로세서", oSystemInfo.NumberOfLogicalProcessors)
        MaxClockSpeed = String.Format("{0} : {1}GHz", "프로세서 최대 속도", oSystemInfo.MaxClockSpeed)
        TotalPhysicalMemory = String.Format("{0} : {1}MB", "총 가상 메모리", oSystemInfo.TotalPhysicalMemory.ToString)
        WindowsDirectory = String.Format("{0} : {1}", "Windows 설치 경로", oSystemInfo.WindowsDirectory)

        ' Drops the reference once every field has been copied into strings.
        oSystemInfo = Nothing

    End Sub

    ''' <summary>
    ''' Resets the same thirteen strings GetSystemInfo fills.
    ''' </summary>
    Private Sub ClearSystemInfo()

        ComputerName = String.Empty
        ComputerManufacturer = String.Empty
        ComputerModel = String.Empty
        OSName = String.Empty
        OSVersion = String.Empty
        ApplicationVersion = String.Empty
        SystemType = String.Empty
        CPUName = String.Empty
        NumberOfCores = String.Empty
        NumberOfLogicalProcessors = String.Empty
        MaxClockSpeed = String.Empty
        TotalPhysicalMemory = String.Empty
        WindowsDirectory = String.Empty

    End Sub

    Private Sub 업데이트확인ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 업데이트확인ToolStripMenuItem.Click
        ' Leaves if an FrmUpdate is already open, since ShowDialog on a form that is already
        ' visible throws.
        If (From childForm As FrmUpdate In Application.OpenForms.OfType(Of FrmUpdate)()).Any Then Exit Sub

        ' Selects the first tab on the default instance before showing it modally; the privacy
        ' menu opens the same dialog on tab index 2.
        FrmUpdate.UpdateTabControl.SelectTab(0)
        FrmUpdate.ShowDialog()
    End Sub

    Private Sub 커피한잔ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 커피한잔ToolStripMenuItem.Click

        ' Hands a donation page address to the shell's default handler.
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_HOSTED_BUTTON_ID", 6)

    End Sub

    Private Sub 날짜쟁이ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 날짜쟁이ToolStripMenuItem.Click
        ' A minimized window is restored first so that Show and Select bring it up at normal size.
        If FrmDate.WindowState = FormWindowState.Minimized Then
            FrmDate.WindowState = FormWindowState.Normal
            FrmDate.Select()
        End If
        ' Show is non-modal and works whether the date window is hidden or already open, so
        ' repeated clicks reuse the same default instance; FlashIcon then receives its window
        ' handle.
        FrmDate.Show()
        FrmDate.Select()
        FlashIcon(FrmDate.Handle, 7)
    End Sub


    Private Sub 개인정보취급방침ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 개인정보취급방침ToolStripMenuItem.Click
        ' Same guard as the update menu, then the dialog opens on its third tab.
        If (From childForm As FrmUpdate In Application.OpenForms.OfType(Of FrmUpdate)()).Any Then Exit Sub

        FrmUpdate.UpdateTabControl.SelectTab(2)
        FrmUpdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread, not the UI thread.
    ''' </summary>
    Private Sub UpdateChecker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles UpdateChecker.DoWork
        ' The empty Catch ends the check quietly on any exception, whether from fetching,
        ' splitting or showing the dialog.
        Try
            ' Takes the first comma-separated field of the text getSrc returns for version.txt
            ' under My.Settings.UpdateServer and compares it with the running version as plain
            ' strings: '1.2.0,notes' against 1.2.0 ends the check, while any other text, older or
            ' newer, goes on to the dialog.
            If CStr(getSrc(My.Settings.UpdateServer & "version.txt")).Split(",")(0) = Application.ProductVersion Then Exit Sub
            ' Skips when the update dialog is already open from the menu; Invoke below waits until
            ' the modal dialog closes, so DoWork keeps running meanwhile.
            If (From childForm As FrmUpdate In Application.OpenForms.OfType(Of FrmUpdate)()).Any Then Exit Sub

            ' The dialog opens on the UI thread, as the default instance that the menu opens.
            Invoke(New MethodInvoker(Sub() FrmUpdate.ShowDialog()))
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "  Control MouseHoverEvent  "

    ''' <summary>
    ''' Repeats the Enter key's hint, so hovering the evaluate button shows which value stood in for
    ''' N.
    ''' </summary>
    Private Sub Button1_MouseHover(sender As Object, e As EventArgs) Handles Button1.MouseHover
        If System.Text.RegularExpressions.Regex.IsMatch(txtEval.Text, "(?i)\bN\b") And Not Record = Nothing Then
            If Record.ToString.EndsWith(0) = True Or Record.ToString.EndsWith(1) = True Or Record.ToString.EndsWith(3) = True Or Record.ToString.EndsWith(6) = True Or Record.ToString.EndsWith(7) = True Or Record.ToString.EndsWith(8) = True Then
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " 을 변수 N 에 대입하여 계산한 결과입니다."
            Else
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " 를 변수 N 에 대입하여 계산한 결과입니다."
            End If
        Else
            ToolStripStatusLabel1.Text = "VBScript 식으로 구성된 계산 식을 입력하신 후 Enter 키를 누르세요."
        End If

    End Sub

    Private Sub Button2_MouseHover(sender As Object, e As EventArgs) Handles Button2.MouseHover
        ToolStripStatusLabel1.Text = "메모리를 초기화합니다. (Memory Clear)"
    End Sub

    Private Sub Button30_MouseHover(sender As Object, e As EventArgs) Handles Button30.MouseHover
        ' A zero memory shows the generic action text; otherwise the stored value is quoted,
        ' converted through Val to a Double.
        If fMValue = 0 Then
            ToolStripStatusLabel1.Text = "메모리에 값을 대입합니다. (Memory Set)"
        Else
            ToolStripStatusLabel1.Text = "현재 메모리에 저장된 값은 " & Val(fMValue) & " 입니다."
        End If
    End Sub

    ''' <summary>
    ''' Same zero test as Memory Set, quoting the stored value when it is non-zero.
    ''' </summary>
    Private Sub Button34_MouseHover(sender As Object, e As EventArgs) Handles Button34.MouseHover
        If fMValue = 0 Then
            ToolStripStatusLabel1.Text = "메모리에 값을 더합니다."
        Else
            ToolStripStatusLabel1.Text = "메모리에 저장된 " & Val(fMValue) & " 에 결과 값을 더합니다."
        End If
    End Sub

    Private Sub Button33_MouseHover(sender As Object, e As EventArgs) Handles Button33.MouseHover
        If fMValue = 0 Then
            ToolStripStatusLabel1.Text = "메모리에서 값을 뺍니다."
        Else
            ToolStripStatusLabel1.Text = "메모리에 저장된 " & Val(fMValue) & " 에서 결과 값을 뺍니다."
        End If
    End Sub

    Private Sub Button32_MouseHover(sender As Object, e As EventArgs) Handles Button32.MouseHover
        If fMValue = 0 Then
            ToolStripStatusLabel1.Text = "메모리에 저장된 값의 평균을 계산합니다."
        Else
            ToolStripStatusLabel1.Text = "메모리에 저장된 " & Val(fMValue) & " 의 평균을 계산합니다."
        End If
    End Sub

    Private Sub Button28_MouseHover(sender As Object, e As EventArgs) Handles Button28.MouseHover
        ToolStripStatusLabel1.Text = "몫만 구하는 나눗셈을 수행합니다."
    End Sub

    Private Sub Button24_MouseHover(sender As Object, e As EventArgs) Handles Button24.MouseHover
        ToolStripStatusLabel1.Text = "왼쪽으로 비트를 쉬프트합니다."
    End Sub

    Private Sub Button25_MouseHover(sender As Object, e As EventArgs) Handles Button25.MouseHover
        ToolStripStatusLabel1.Text = "오른쪽으로 비트를 쉬프트합니다."
    End Sub

    Private Sub Button27_MouseHover(sender As Object, e As EventArgs) Handles Button27.MouseHover
        ToolStripStatusLabel1.Text = "백스페이스 (Backspace)"
    End Sub

    Private Sub Button16_MouseHover(sender As Object, e As EventArgs) Handles Button16.MouseHover
        ' Uses the same last-digit particle rule on fMValue; a zero memory ends in 0 and takes 을.
        If fMValue.ToString.EndsWith(0) = True Or fMValue.ToString.EndsWith(1) = True Or fMValue.ToString.EndsWith(3) = True Or fMValue.ToString.EndsWith(6) = True Or fMValue.ToString.EndsWith(7) = True Or fMValue.ToString.EndsWith(8) = True Then
            ToolStripStatusLabel1.Text = "메모리에 저장된 값 " & Val(fMValue) & " 을 읽습니다. (Memory Read)"
        Else
            ToolStripStatusLabel1.Text = "메모리에 저장된 값 " & Val(fMValue) & " 를 읽습니다. (Memory Read)"
        End If
    End Sub

    Private Sub Button17_MouseHover(sender As Object, e As EventArgs) Handles Button17.MouseHover
        ToolStripStatusLabel1.Text = "수의 부호를 바꿉니다."
    End Sub

    Private Sub Button15_MouseHover(sender As Object, e As EventArgs) Handles Button15.MouseHover
        ToolStripStatusLabel1.Text = "부호와 메모리는 유지한 채 값만 '0' 으로 초기화합니다. (Clear Entry)"
    End Sub

    Private Sub Button14_MouseHover(sender As Object, e As EventArgs) Handles Button14.MouseHover
        ToolStripStatusLabel1.Text = "처음 켠 상태로 초기화 합니다. (Clear)"
    End Sub

    ''' <summary>
    ''' Same hint as the Enter key and the Button1 hover.
    ''' </summary>
    Private Sub txtEval_MouseHover(sender As Object, e As EventArgs) Handles txtEval.MouseHover
        If System.Text.RegularExpressions.Regex.IsMatch(txtEval.Text, "(?i)\bN\b") And Not Record = Nothing Then
            If Record.ToString.EndsWith(0) = True Or Record.ToString.EndsWith(1) = True Or Record.ToString.EndsWith(3) = True Or Record.ToString.EndsWith(6) = True Or Record.ToString.EndsWith(7) = True Or Record.ToString.EndsWith(8) = True Then
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " 을 변수 N 에 대입하여 계산한 결과입니다."
            Else
                ToolStripStatusLabel1.Text = "'" & Record & "'" & " 를 변수 N 에 대입하여 계산한 결과입니다."
            End If
        Else
            ToolStripStatusLabel1.Text = "VBScript 식으로 구성된 계산 식을 입력하신 후 Enter 키를 누르세요."
        End If
    End Sub

    Private Sub Button29_MouseHover(sender As Object, e As EventArgs) Handles Button29.MouseHover
        ToolStripStatusLabel1.Text = "나머지만 구하는 나눗셈을 수행합니다."
    End Sub

#End Region

#Region "  Control MouseLeaveEvent  "

    ''' <summary>
    ''' Each leave handler restores the same default prompt; Button1 and txtEval have no leave
    ''' handler here, so their hover text stays until another handler writes the label.
    ''' </summary>
    Private Sub Button2_MouseLeave(sender As Object, e As EventArgs) Handles Button2.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button30_MouseLeave(sender As Object, e As EventArgs) Handles Button30.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button34_MouseLeave(sender As Object, e As EventArgs) Handles Button34.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button33_MouseLeave(sender As Object, e As EventArgs) Handles Button33.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button32_MouseLeave(sender As Object, e As EventArgs) Handles Button32.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button28_MouseLeave(sender As Object, e As EventArgs) Handles Button28.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button24_MouseLeave(sender As Object, e As EventArgs) Handles Button24.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button25_MouseLeave(sender As Object, e As EventArgs) Handles Button25.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button27_MouseLeave(sender As Object, e As EventArgs) Handles Button27.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button16_MouseLeave(sender As Object, e As EventArgs) Handles Button16.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button17_MouseLeave(sender As Object, e As EventArgs) Handles Button17.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button15_MouseLeave(sender As Object, e As EventArgs) Handles Button15.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button14_MouseLeave(sender As Object, e As EventArgs) Handles Button14.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

    Private Sub Button29_MouseLeave(sender As Object, e As EventArgs) Handles Button29.MouseLeave
        ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
    End Sub

#End Region

    ''' <summary>
    ''' Designer-style disposal: owned components go first, and the Finally block makes the base
    ''' form dispose even if that throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is disposed only on explicit disposal, not from the finalizer path, and
            ' only when it is set.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
