' Stand-in for Microsoft Excel (ProgId Excel.Application), a host program that this machine
' lacks. It is compiled into the program only when it is built off Windows, so that FrmExcel's
' CreateObject("Excel.Application") finds it. It keeps the cells of a workbook's sheet as they are
' written and evaluates no formula; made visible, it writes the first sheet of the workbook added
' last to ExcelSheet.csv in the temp folder, one row a line, the values and the formulas as
' written, which a spreadsheet program can open.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

<ProgId("Excel.Application")>
Public Class ExcelApplication
    Public ReadOnly Property Workbooks As New ExcelWorkbooks()

    Public WriteOnly Property Visible As Boolean
        Set(ByVal value As Boolean)
            If value AndAlso Workbooks.Last IsNot Nothing Then
                Workbooks.Last.Worksheets(1).Save(Path.Combine(Path.GetTempPath(), "ExcelSheet.csv"))
            End If
        End Set
    End Property
End Class

Public Class ExcelWorkbooks
    Friend Last As ExcelWorkbook

    Public Function Add() As ExcelWorkbook
        Last = New ExcelWorkbook()
        Return Last
    End Function
End Class

Public Class ExcelWorkbook
    Private ReadOnly sheets() As ExcelWorksheet = {New ExcelWorksheet()}

    Public ReadOnly Property Worksheets(ByVal Index As Integer) As ExcelWorksheet
        Get
            Return sheets(Index - 1)
        End Get
    End Property
End Class

Public Class ExcelWorksheet
    Private ReadOnly written As New Dictionary(Of Point, ExcelRange)

    ''' <summary>
    ''' The cell at Row and Column, counted from 1 as in Excel.
    ''' </summary>
    Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As ExcelRange
        Get
            Dim key As New Point(Column, Row)
            If Not written.ContainsKey(key) Then written(key) = New ExcelRange()
            Return written(key)
        End Get
    End Property

    ''' <summary>
    ''' Writes rows 1 to the last one used and columns A to the last one used, as CSV in UTF-8;
    ''' a field that holds a comma, a quote or a line break is quoted.
    ''' </summary>
    Friend Sub Save(ByVal file As String)
        Dim rows = If(written.Count = 0, 0, written.Keys.Max(Function(k) k.Y))
        Dim columns = If(written.Count = 0, 0, written.Keys.Max(Function(k) k.X))
        Dim lines As New List(Of String)
        For row = 1 To rows
            Dim fields As New List(Of String)
            For column = 1 To columns
                Dim cell As ExcelRange = Nothing
                Dim text = If(written.TryGetValue(New Point(column, row), cell), Convert.ToString(cell.Value, CultureInfo.InvariantCulture), "")
                If text.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then text = """" & text.Replace("""", """""") & """"
                fields.Add(text)
            Next
            lines.Add(String.Join(",", fields))
        Next
        System.IO.File.WriteAllLines(file, lines, Encoding.UTF8)
    End Sub
End Class

Public Class ExcelRange
    Public Property Value As Object

    ''' <summary>
    ''' Excel keeps a formula as the cell's content; this stand-in keeps it as written.
    ''' </summary>
    Public WriteOnly Property Formula As Object
        Set(ByVal value As Object)
            Me.Value = value
        End Set
    End Property
End Class
