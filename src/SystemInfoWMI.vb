''' <summary>
''' This computer's details for the feedback mail, read from WMI (Win32_ComputerSystem,
''' Win32_OperatingSystem and Win32_Processor) when the object is created. The locator is late
''' bound, like the ScriptControl in MainForm.Button1_Click.
''' </summary>
Public Class SystemInfoWMI
    Public ComputerName As String
    Public Manufacturer As String
    Public Model As String
    Public OsName As String
    Public OsVersion As String
    Public SystemType As String
    Public CPUName As String
    Public NumberOfCores As Integer
    Public NumberOfLogicalProcessors As Integer
    ''' <summary>
    ''' In GHz; WMI gives MHz.
    ''' </summary>
    Public MaxClockSpeed As Double
    ''' <summary>
    ''' In MB; WMI gives bytes.
    ''' </summary>
    Public TotalPhysicalMemory As Long
    Public WindowsDirectory As String

    Public Sub New()
        Dim oService = CreateObject("WbemScripting.SWbemLocator").ConnectServer(".", "root\cimv2")

        For Each oItem In oService.ExecQuery("SELECT * FROM Win32_ComputerSystem")
            ComputerName = oItem.Name
            Manufacturer = oItem.Manufacturer
            Model = oItem.Model
            SystemType = oItem.SystemType
            TotalPhysicalMemory = oItem.TotalPhysicalMemory \ (1024 * 1024)
        Next
        For Each oItem In oService.ExecQuery("SELECT * FROM Win32_OperatingSystem")
            OsName = oItem.Caption
            OsVersion = oItem.Version
            WindowsDirectory = oItem.WindowsDirectory
        Next
        ' A computer with several processor packages has one Win32_Processor for each.
        For Each oItem In oService.ExecQuery("SELECT * FROM Win32_Processor")
            CPUName = oItem.Name
            NumberOfCores += oItem.NumberOfCores
            NumberOfLogicalProcessors += oItem.NumberOfLogicalProcessors
            MaxClockSpeed = oItem.MaxClockSpeed / 1000
        Next
    End Sub
End Class
