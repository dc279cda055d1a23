' Stand-in for WMI's scripting locator (ProgId WbemScripting.SWbemLocator), a Windows service
' that cannot be had here. It is compiled into the program only when it is built off Windows, so
' that SystemInfoWMI's CreateObject call finds it. ExecQuery answers the three classes that
' SystemInfoWMI asks for, with the properties it reads, taken from this machine: its name, the
' operating system in /etc/os-release and Environment.OSVersion, the processors in
' /proc/cpuinfo and the memory in /proc/meminfo. What the system does not show stays empty.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WbemScripting.SWbemLocator")>
Public Class SWbemLocator
    Public Function ConnectServer(Optional ByVal strServer As String = ".", Optional ByVal strNamespace As String = "root\cimv2") As SWbemServices
        Return New SWbemServices()
    End Function
End Class

Public Class SWbemServices
    ''' <summary>
    ''' Takes "SELECT * FROM class" and answers one object of that class; WMI's own error for an
    ''' unknown class (WBEM_E_INVALID_CLASS) otherwise.
    ''' </summary>
    Public Function ExecQuery(ByVal strQuery As String) As Object()
        Select Case strQuery.Split(" "c).Last().ToLowerInvariant()
            Case "win32_computersystem" : Return {New Win32_ComputerSystem()}
            Case "win32_operatingsystem" : Return {New Win32_OperatingSystem()}
            Case "win32_processor" : Return {New Win32_Processor()}
        End Select
        Throw New COMException("Invalid class", &H80041010)
    End Function

    ''' <summary>
    ''' The value after the first line of a system file that starts with key, up to a ':' or '='
    ''' ("model name : AMD EPYC", "PRETTY_NAME="Debian""), or "" where there is none.
    ''' </summary>
    Friend Shared Function ReadValue(ByVal path As String, ByVal key As String) As String
        If Not File.Exists(path) Then Return ""
        For Each line In File.ReadLines(path)
            Dim at = line.IndexOfAny({":"c, "="c})
            If at > 0 AndAlso line.Substring(0, at).Trim() = key Then Return line.Substring(at + 1).Trim().Trim(""""c)
        Next
        Return ""
    End Function

    Friend Shared Function ReadFile(ByVal path As String) As String
        Return If(File.Exists(path), File.ReadAllText(path).Trim(), "")
    End Function
End Class

Public Class Win32_ComputerSystem
    Public ReadOnly Name As String = Environment.MachineName
    Public ReadOnly Manufacturer As String = SWbemServices.ReadFile("/sys/class/dmi/id/sys_vendor")
    Public ReadOnly Model As String = SWbemServices.ReadFile("/sys/class/dmi/id/product_name")
    Public ReadOnly SystemType As String = If(Environment.Is64BitOperatingSystem, "x64-based PC", "X86-based PC")
    ''' <summary>
    ''' Bytes; /proc/meminfo gives "MemTotal: 24683588 kB".
    ''' </summary>
    Public ReadOnly TotalPhysicalMemory As Long = Val(SWbemServices.ReadValue("/proc/meminfo", "MemTotal")) * 1024
End Class

Public Class Win32_OperatingSystem
    Public ReadOnly Caption As String = SWbemServices.ReadValue("/etc/os-release", "PRETTY_NAME")
    Public ReadOnly Version As String = Environment.OSVersion.Version.ToString()
    Public ReadOnly WindowsDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
End Class

Public Class Win32_Processor
    Public ReadOnly Name As String = SWbemServices.ReadValue("/proc/cpuinfo", "model name")
    Public ReadOnly NumberOfCores As Integer = Val(SWbemServices.ReadValue("/proc/cpuinfo", "cpu cores"))
    Public ReadOnly NumberOfLogicalProcessors As Integer = Environment.ProcessorCount
    ''' <summary>
    ''' MHz, as /proc/cpuinfo shows the speed the processor runs at.
    ''' </summary>
    Public ReadOnly MaxClockSpeed As Integer = CInt(Val(SWbemServices.ReadValue("/proc/cpuinfo", "cpu MHz")))
End Class
