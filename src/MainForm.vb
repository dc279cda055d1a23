' Drives the main window of a keyboard-friendly calculator and holds the state its handlers share.
' Keyboard input is translated into calls to the same click handlers the on-screen buttons use, so
' keys and mouse take one path through the calculation code. The current and previous operands,
' the decimal point, the number base, the pending operator and the entry state are kept in public
' fields that those handlers read and update. Two user32 functions are declared directly:
' FlashWindowEx, for flashing the window or taskbar button, and SetFocus, for giving the result
' box focus on the first activation.
Imports System.Runtime.InteropServices
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These text fields start as Nothing and are not initialized here.
    ''' </summary>
    Dim ComputerName As String
    Dim ComputerManufacturer As String
    Dim ComputerModel As String
    Dim OSName As String
    Dim OSVersion As String
    Dim ApplicationVersion As String
    Dim ApplicationType As String
    Dim SystemType As String
    Dim TotalPhysicalMemory As String
    Dim WindowsDirectory As String
    Dim CPUName As String
    Dim NumberOfCores As String
    Dim NumberOfLogicalProcessors As String
    Dim MaxClockSpeed As String
    ''' <summary>
    ''' Taken once from the installed UI culture when the form is constructed, so later culture
    ''' changes on the machine are not seen by this instance.
    ''' </summary>
    Private OSCulture As CultureInfo = CultureInfo.InstalledUICulture

    ''' <summary>
    ''' The FLASHWINFO argument is passed ByRef so that Windows receives a pointer to the structure.
    ''' </summary>
    Public Declare Function FlashWindowEx Lib "user32.dll" (ByRef pfwi As FLASHWINFO) As Integer
    Public Declare Function SetFocus Lib "user32.dll" (ByVal hwnd As Integer) As Integer


    ''' <summary>
    ''' These are the Win32 FLASHW flags and can be combined. FLASHW_ALL (3) is CAPTION (1) plus
    ''' TRAY (2), and TIMERNOFG (12) is TIMER (4) plus the flag that keeps flashing until the window
    ''' comes to the foreground.
    ''' </summary>
    Public Const FLASHW_STOP = 0
    Public Const FLASHW_CAPTION = 1
    Public Const FLASHW_TRAY = 2
    Public Const FLASHW_ALL = 3
    Public Const FLASHW_TIMER = 4
    Public Const FLASHW_TIMERNOFG = 12

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unless a timer flag is passed, the window flashes three times at 500 ms intervals. With a
    ''' timer flag, the count no longer bounds the flashing.
    ''' </summary>
    Public Sub FlashIcon(ByVal Handle As Integer, ByVal Flags As Integer)

        Dim fState As New FLASHWINFO

        ' Windows uses cbsize to check the structure layout, so it must be the marshalled size
        ' rather than a managed size.
        fState.cbsize = Marshal.SizeOf(fState)
        fState.hwnd = Handle
        fState.dwFlags = Flags
        fState.dwTimeout = 500
        fState.uCount = 3
        FlashWindowEx(fState)
    End Sub

    ''' <summary>
    ''' Whole-number and floating-point copies of the operands are kept side by side. NumberBase
    ''' starts at 10 and PointPressed starts False.
    ''' </summary>
    Public OldValue As Long = 0
    Public CurValue As Long = 0
    Public OldPointPos As Long = 0
    Public CurPointPos As Long = 0
    Public MRefCount As Long = 0
    Public fOldValue As Double = 0
    Public fCurValue As Double = 0
    Public fMValue As Double = 0
    Public NumberBase As Integer = 10

    Public PointPressed As Boolean = False

    Private Sub MainForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Because this Static survives across calls, focus is forced to txtResult only on the
        ' first activation. Later reactivations leave focus where the user left it.
        Static flag As Boolean
        If flag = False Then
            SetFocus(txtResult.Handle)
            flag = True
        End If

        계산쟁이정보ToolStripMenuItem.Text = "계산쟁이 v" & My.Application.Info.Version.ToString & " 정보"
    End Sub

    Private Sub MainForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' All shortcuts are skipped while txtEval has focus, so a typed expression reaches that
        ' box unchanged.
        If Not Me.ActiveControl Is txtEval Then
            If e.KeyCode = Keys.NumPad0 Then
                NumberPad_Click(BtnNum0, e)
            End If
            If e.KeyCode = Keys.NumPad1 Then
                NumberPad_Click(BtnNum1, e)
            End If
            If e.KeyCode = Keys.NumPad2 Then
                NumberPad_Click(BtnNum2, e)
            End If
            If e.KeyCode = Keys.NumPad3 Then
                NumberPad_Click(BtnNum3, e)
            End If
            If e.KeyCode = Keys.NumPad4 Then
                NumberPad_Click(BtnNum4, e)
            End If
            If e.KeyCode = Keys.NumPad5 Then
                NumberPad_Click(BtnNum5, e)
            End If
            If e.KeyCode = Keys.NumPad6 Then
                NumberPad_Click(BtnNum6, e)
            End If
            If e.KeyCode = Keys.NumPad7 Then
                NumberPad_Click(BtnNum7, e)
            End If
            If e.KeyCode = Keys.NumPad8 Then
                NumberPad_Click(BtnNum8, e)
            End If
            If e.KeyCode = Keys.NumPad9 Then
                NumberPad_Click(BtnNum9, e)
            End If
            ' Digit-row keys count as digits only without Shift. With Shift, D1, D5, D6 and D8 go
            ' to operator handlers further down. For example, Shift+8 reaches Button22_Click, the
            ' same handler the numpad multiply key uses.
            If e.Shift = False Then
                If e.KeyCode = Keys.D0 Then
                    NumberPad_Click(BtnNum0, e)
                End If
                If e.KeyCode = Keys.D1 Then
                    NumberPad_Click(BtnNum1, e)
                End If
                If e.KeyCode = Keys.D2 Then
                    NumberPad_Click(BtnNum2, e)
                End If
                If e.KeyCode = Keys.D3 Then
                    NumberPad_Click(BtnNum3, e)
                End If
                If e.KeyCode = Keys.D4 Then
                    NumberPad_Click(BtnNum4, e)
                End If
                If e.KeyCode = Keys.D5 Then
                    NumberPad_Click(BtnNum5, e)
                End If
                If e.KeyCode = Keys.D6 Then
                    NumberPad_Click(BtnNum6, e)
                End If
                If e.KeyCode = Keys.D7 Then
                    NumberPad_Click(BtnNum7, e)
                End If
                If e.KeyCode = Keys.D8 Then
                    NumberPad_Click(BtnNum8, e)
                End If
                If e.KeyCode = Keys.D9 Then
                    NumberPad_Click(BtnNum9, e)
                End If
            End If
            ' The letters A to F are sent to the hex digit buttons whatever NumberBase is.
            If e.KeyCode = Keys.A Then
                NumberPad_Click(BtnNumA, e)
            End If
            If e.KeyCode = Keys.B Then
                NumberPad_Click(BtnNumB, e)
            End If
            If e.KeyCode = Keys.C Then
                NumberPad_Click(BtnNumC, e)
            End If
            If e.KeyCode = Keys.D Then
                NumberPad_Click(BtnNumD, e)
            End If
            If e.KeyCode = Keys.E Then
                NumberPad_Click(BtnNumE, e)
            End If
            If e.KeyCode = Keys.F Then
                NumberPad_Click(BtnNumF, e)
            End If
            If e.KeyCode = Keys.Space Then
                Call Calculate()
            End If
            If e.KeyCode = Keys.Back Then
                Button27_Click(Button27, e)
            End If
            ' These tests compare the whole KeyData value, so the numpad operator keys match only
            ' when no modifier is held.
            If e.KeyData = Keys.Add Then
                Button20_Click(Button20, e)
            End If
            If e.KeyCode = Keys.Oemplus And e.Shift = True Then
                Button20_Click(Button20, e)
            End If
            If e.KeyData = Keys.Subtract Then
                Button21_Click(Button21, e)
            End If
            ' OemMinus is matched with or without Shift.
            If e.KeyCode = Keys.OemMinus Then
                Button21_Click(Button21, e)
            End If
            If e.KeyData = Keys.Multiply Then
                Button22_Click(Button22, e)
            End If
            If e.KeyCode = Keys.D8 And e.Shift = True Then
                Button22_Click(Button22, e)
            End If
            If e.KeyData = Keys.Divide Then
                Button23_Click(Button23, e)
            End If
            If e.KeyCode = Keys.OemQuestion Then
                Button23_Click(Button23, e)
            End If
            If e.KeyCode = Keys.D5 And e.Shift = True Then
                Button18_Click(Button18, e)
            End If
            If e.KeyCode = Keys.OemPipe Then
                Button28_Click(Button28, e)
            End If
            If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Decimal Then
                Button9_Click(Button9, e)
            End If
            If e.KeyCode = Keys.D1 And e.Shift = True Then
                Button11_Click(Button11, e)
            End If
            If e.KeyCode = Keys.D6 And e.Shift = True Then
                Button26_Click(Button26, e)
            End If
            ' Escape runs the reset menu handler, moves focus back to txtResult, clears the
            ' expression box and restores the status bar hint.
            If e.KeyData = Keys.Escape Or e.KeyCode = Keys.Escape Then
                초기화ToolStripMenuItem_Click(초기화ToolStripMenuItem, e)
                txtResult.Select()
                txtEval.Text = String.Empty
                ToolStripStatusLabel1.Text = "계산하시려면 계산 식을 입력하신 후 스페이스 바를 누르세요."
            End If
            If e.KeyData = Keys.Delete Or e.KeyCode = Keys.Delete Then
                Button15_Click(Button15, e)
            End If
            ' Suppressing KeyPress for every key outside txtEval stops the character from also
            ' being typed into the focused control.
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' This array is not allocated here and stays Nothing until it is sized.
    ''' </summary>
    Private FocusHook() As FocusHooker

    ''' <summary>
    ''' Both the entry state and the pending operator start at their "nothing" values.
    ''' </summary>
    Public State As StateType = StateType.StateNothing
    Public tOperator As OperatorType = OperatorType.OperatorNothing

    Private components As System.ComponentModel.IContainer

    Friend WithEvents 업데이트확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 커피한잔ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 날짜쟁이ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 개인정보취급방침ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared WithEvents so that handlers can attach to its events through Handles clauses.
    ''' </summary>
    Friend WithEvents UpdateChecker As System.ComponentModel.BackgroundWorker
End Class
