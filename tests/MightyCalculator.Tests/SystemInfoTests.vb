Imports System.Reflection

''' <summary>
''' Reads the system details that the feedback mail uses, from private fields of the main window,
''' after invoking its private GetSystemInfo on the program's thread.
''' </summary>
<Collection("Calculator")>
Public Class SystemInfoTests

    <Fact>
    Public Sub The_feedback_mail_names_this_computer()
        Dim lines = UI(Function()
                           Dim f = Forms.MainForm
                           Dim fields = GetType(Global.MightyCalculator.MainForm)
                           ' GetSystemInfo fills the fields; they are read only after it returns.
                           fields.GetMethod("GetSystemInfo", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                           Return {"ComputerName", "NumberOfLogicalProcessors", "TotalPhysicalMemory"}.Select(
                               Function(name) CStr(fields.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))).ToArray()
                       End Function)
        Assert.Equal("컴퓨터 이름 : " & Environment.MachineName, lines(0))
        Assert.Equal("논리 프로세서 : " & Environment.ProcessorCount, lines(1))
        ' The memory is given as a whole, nonzero number of MB, because its exact value varies
        ' between machines.
        Assert.Matches("^총 가상 메모리 : [1-9][0-9]*MB$", lines(2))
    End Sub
End Class
