Imports System.Threading

''' <summary>
''' All tests drive the one calculator, so they share one collection and run one after another.
''' </summary>
<CollectionDefinition("Calculator")>
Public Class CalculatorCollection
    Implements ICollectionFixture(Of CalculatorRun)
End Class

''' <summary>
''' Ends the calculator after the last test, so that the test run unloads cleanly under Mono.
''' </summary>
Public Class CalculatorRun
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Calculator.Close()
    End Sub
End Class

''' <summary>
''' Starts the calculator once for all tests, as its own start does (My.Application creates
''' MainForm and runs it), on a thread of its own. The program's default instances (MainForm,
''' FrmFunction, ...) belong to that thread, so each step of a test runs there through UI.
''' </summary>
Friend Module Calculator
    Public Const NoServer = "http://127.0.0.1:9/"

    Private ReadOnly Started As New Lazy(Of Form)(AddressOf Start)
    Private program As Thread

    Private Function Start() As Form
        ' The update check at start-up finds no server there and ends silently.
        Settings.Item("UpdateServer") = NoServer
        program = New Thread(Sub() Global.MightyCalculator.My.MyProject.Application.Run(New String() {}))
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        For i = 1 To 600
            Dim main = Application.OpenForms.OfType(Of Global.MightyCalculator.MainForm)().FirstOrDefault()
            If main IsNot Nothing AndAlso main.IsHandleCreated Then Return main
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("MainForm was not shown.")
    End Function

    Public Sub Close()
        If Not Started.IsValueCreated Then Return
        UI(Sub() Application.Exit())
        program.Join(10000)
    End Sub

    Public Function Settings() As Global.MightyCalculator.My.MySettings
        Return Global.MightyCalculator.My.MySettings.Default
    End Function

    ''' <summary>
    ''' Points the UpdateServer setting at address once the calculator runs.
    ''' </summary>
    Public Sub PointUpdatesAt(ByVal address As String)
        UI(Sub() Settings.Item("UpdateServer") = address)
    End Sub

    ''' <summary>
    ''' The program's default instances; use them only inside UI.
    ''' </summary>
    Public Function Forms() As Global.MightyCalculator.My.MyProject.MyForms
        Return Global.MightyCalculator.My.MyProject.Forms
    End Function

    Public Function UI(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Started.Value.Invoke(f), T)
    End Function

    Public Sub UI(ByVal a As Action)
        Started.Value.Invoke(a)
    End Sub

    ''' <summary>
    ''' Clicks the calculator's keys as a user would and gives back the display. "C" clears all,
    ''' "D", "H" and "B" choose decimal, hexadecimal and binary, "," toggles the thousands groups.
    ''' </summary>
    Public Function Press(ParamArray keys() As String) As String
        Return UI(Function()
                      Dim f = Forms.MainForm
                      For Each key In keys
                          Select Case key
                              Case "C" : f.Button14.PerformClick()
                              Case "D" : f.RadioButton2.PerformClick()
                              Case "H" : f.RadioButton4.PerformClick()
                              Case "B" : f.RadioButton1.PerformClick()
                              Case "+" : f.Button20.PerformClick()
                              Case "/" : f.Button23.PerformClick()
                              Case "^" : f.Button26.PerformClick()
                              Case "." : f.Button9.PerformClick()
                              Case "," : f.천단위구분표시ToolStripMenuItem.PerformClick()
                              Case "=" : f.Button12.PerformClick()
                              Case "MS" : f.Button30.PerformClick()
                              Case "M+" : f.Button34.PerformClick()
                              Case "MR" : f.Button16.PerformClick()
                              Case "AVE" : f.Button32.PerformClick()
                              Case "+/-" : f.Button17.PerformClick()
                              Case "1/x" : f.Button35.PerformClick()
                              Case Else : CType(f.Panel1.Controls("BtnNum" & key), Button).PerformClick()
                          End Select
                      Next
                      Return f.txtResult.Text
                  End Function)
    End Function

    ''' <summary>
    ''' Opens a modal window with open, a click on the program's thread. Once the window runs, use
    ''' reads it and may close it; it is closed in any case before this returns what use gave. A
    ''' window that was shown before open, such as the dialog that open is clicked in, is not it.
    ''' </summary>
    Public Function WithDialog(Of T)(ByVal open As Action, ByVal use As Func(Of Form, T)) As T
        Return UI(Function()
                      Dim shown = Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Visible).ToList()
                      Dim result As T
                      Dim failure As Exception = Nothing
                      ' A timer looks for the window, also in the message loop of a modal window, and
                      ' stops when open returns.
                      Using look As New System.Windows.Forms.Timer With {.Interval = 10}
                          AddHandler look.Tick, Sub()
                                                    Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Modal AndAlso w.Visible AndAlso Not shown.Contains(w))
                                                    If dialog Is Nothing Then Return
                                                    look.Stop()
                                                    Try
                                                        result = use(dialog)
                                                    Catch ex As Exception
                                                        failure = ex
                                                    Finally
                                                        If dialog.Visible Then dialog.Close()
                                                    End Try
                                                End Sub
                          look.Start()
                          open()
                      End Using
                      If failure IsNot Nothing Then Throw failure
                      Return result
                  End Function)
    End Function
End Module
