' Nests operator and state enums in the form; separately, helpers that call into user32.dll drop
' keyboard focus whenever a hooked control gets it and send a progress bar a state message, and a
' structure holds window-flash settings.
Partial Public Class MainForm
    Inherits Form

    Enum OperatorType
        OperatorNothing
        OperatorAddition
        OperatorSubtraction
        OperatorMultiplication
        OperatorDivision
        OperatorModulus
        OperatorQuotient
        OperatorShiftLeft
        OperatorShiftRight
        OperatorExponent
    End Enum

    Enum StateType
        StateNothing
        ''' <summary>
        ''' StateInNumber reuses StateNothing's value, so both compare equal.
        ''' </summary>
        StateInNumber = StateNothing
        StateInOperator
        StateResult
        StateInError
    End Enum
End Class

Public Class FocusHooker
    Private Declare Function SetFocus Lib "user32.dll" Alias "SetFocus" (ByVal hwnd As Integer) As Integer

    Public WithEvents oObj As Control

    Private Sub GotFocusHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles oObj.GotFocus
        ' Passing 0 clears keyboard focus, so the hooked control gives it up at once.
        SetFocus(0)
    End Sub
End Class

Module ModifyProgressBarColor
    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal w As IntPtr, ByVal l As IntPtr) As IntPtr

    Public Sub SetState(ByVal pBar As ProgressBar, state As Integer)
        Const PBM_SETSTATE As UInt32 = &H410
        ' The state travels in wParam; lParam is unused.
        SendMessage(pBar.Handle, PBM_SETSTATE, state, IntPtr.Zero)
    End Sub
End Module

''' <summary>
''' Field order follows the Win32 FLASHWINFO layout; cbsize must hold the structure's size.
''' </summary>
Public Structure FLASHWINFO
    Public cbsize As Integer
    Public hwnd As IntPtr
    Public dwFlags As Integer
    Public uCount As Integer
    Public dwTimeout As Integer
End Structure
