' Stand-in for the Microsoft Script Control (ProgId ScriptControl), a Windows COM component that
' cannot be had here. It is compiled into the program only when it is built off Windows, so that
' the CreateObject("ScriptControl") calls find it. It keeps the functions that ExecuteStatement
' defines, and Run evaluates the named function's body for real: Dim, assignments, statements split
' by ':' and line breaks, and VBScript expressions with numbers, variables, + - * / \ Mod ^, unary
' minus, parentheses and the math functions below, with VBScript's precedence. Anything else is
' raised as a COMException, as the real control raises a script error.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

<ProgId("ScriptControl")>
Public Class ScriptControl
    Public Property Language As String

    Private ReadOnly Functions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private Variables As Dictionary(Of String, Double)
    Private Tokens As List(Of String)
    Private Position As Integer

    Public Sub ExecuteStatement(ByVal Statement As String)
        Dim m = Regex.Match(Statement, "^\s*Function\s+(\w+)\s*(?:\(\s*\))?(.*)\bEnd\s+Function\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not m.Success Then Throw ScriptError(1002, "Syntax error")
        Functions(m.Groups(1).Value) = m.Groups(2).Value
    End Sub

    ''' <summary>
    ''' Runs the body of a function that ExecuteStatement defined, in a scope of its own, and hands
    ''' back what was assigned to the function's name.
    ''' </summary>
    Public Function Run(ByVal ProcedureName As String, ParamArray Parameters() As Object) As Object
        If Not Functions.ContainsKey(ProcedureName) Then Throw ScriptError(13, "Type mismatch: '" & ProcedureName & "'")
        Variables = New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase)
        For Each statement In Regex.Split(Functions(ProcedureName), "[:\r\n]")
            Tokens = Regex.Matches(statement, "\d+\.?\d*(?:E[+-]?\d+)?|\.\d+(?:E[+-]?\d+)?|[A-Za-z_]\w*|\S", RegexOptions.IgnoreCase).Cast(Of Match)().Select(Function(t) t.Value).ToList()
            Position = 0
            If Tokens.Count = 0 Then Continue For
            If Accept("Dim") Then
                Do
                    Variables(Identifier()) = 0
                Loop While Accept(",")
            Else
                Dim target = Identifier()
                Expect("=")
                Variables(target) = Additive()
            End If
            If Position < Tokens.Count Then Throw ScriptError(1025, "Expected end of statement")
        Next
        Dim result As Double
        If Variables.TryGetValue(ProcedureName, result) Then Return result
        Return Nothing
    End Function

    ' Lowest to highest: + and -, Mod, \, * and /, unary minus, ^.
    Private Function Additive() As Double
        Dim value = Modulus()
        Do
            If Accept("+") Then
                value = Checked(value + Modulus())
            ElseIf Accept("-") Then
                value = Checked(value - Modulus())
            Else
                Return value
            End If
        Loop
    End Function

    ''' <summary>
    ''' \ and Mod round both operands to whole numbers first, as VBScript does.
    ''' </summary>
    Private Function Modulus() As Double
        Dim value = IntegerDivision()
        While Accept("Mod")
            Dim divisor = WholeNumber(IntegerDivision())
            If divisor = 0 Then Throw ScriptError(11, "Division by zero")
            value = WholeNumber(value) Mod divisor
        End While
        Return value
    End Function

    Private Function IntegerDivision() As Double
        Dim value = Multiplicative()
        While Accept("\")
            Dim divisor = WholeNumber(Multiplicative())
            If divisor = 0 Then Throw ScriptError(11, "Division by zero")
            value = WholeNumber(value) \ divisor
        End While
        Return value
    End Function

    Private Function Multiplicative() As Double
        Dim value = Unary()
        Do
            If Accept("*") Then
                value = Checked(value * Unary())
            ElseIf Accept("/") Then
                Dim divisor = Unary()
                If divisor = 0 Then Throw ScriptError(11, "Division by zero")
                value = Checked(value / divisor)
            Else
                Return value
            End If
        Loop
    End Function

    ''' <summary>
    ''' ^ binds tighter than a leading minus, so -2^2 is -4, and its exponent may be signed.
    ''' </summary>
    Private Function Unary() As Double
        If Accept("-") Then Return -Unary()
        If Accept("+") Then Return Unary()
        Dim value = Primary()
        While Accept("^")
            value = Checked(value ^ Exponent())
        End While
        Return value
    End Function

    Private Function Exponent() As Double
        If Accept("-") Then Return -Exponent()
        If Accept("+") Then Return Exponent()
        Return Primary()
    End Function

    Private Function Primary() As Double
        If Position >= Tokens.Count Then Throw ScriptError(1002, "Syntax error")
        Dim token = Tokens(Position)
        Position += 1
        If token = "(" Then
            Dim value = Additive()
            Expect(")")
            Return value
        End If
        If Char.IsDigit(token(0)) OrElse token(0) = "."c Then Return Double.Parse(token, CultureInfo.InvariantCulture)
        If Not Char.IsLetter(token(0)) AndAlso token(0) <> "_"c Then Throw ScriptError(1002, "Syntax error")
        If Accept("(") Then
            Dim args As New List(Of Double)
            If Not Accept(")") Then
                Do
                    args.Add(Additive())
                Loop While Accept(",")
                Expect(")")
            End If
            Return CallFunction(token, args)
        End If
        Dim variable As Double
        If Variables.TryGetValue(token, variable) Then Return variable
        Throw ScriptError(500, "Variable is undefined: '" & token & "'")
    End Function

    Private Function CallFunction(ByVal name As String, ByVal args As List(Of Double)) As Double
        Dim most = If(name.Equals("Round", StringComparison.OrdinalIgnoreCase), 2, 1)
        If args.Count < 1 OrElse args.Count > most Then Throw ScriptError(450, "Wrong number of arguments or invalid property assignment: '" & name & "'")
        Dim x = args(0)
        Select Case name.ToLowerInvariant()
            Case "abs" : Return Math.Abs(x)
            Case "atn" : Return Math.Atan(x)
            Case "cdbl" : Return x
            Case "cos" : Return Math.Cos(x)
            Case "exp" : Return Checked(Math.Exp(x))
            Case "fix" : Return Math.Truncate(x)
            Case "int" : Return Math.Floor(x)
            Case "log" : Return Checked(If(x > 0, Math.Log(x), Double.NaN))
            Case "round"
                Dim digits = If(args.Count = 2, args(1), 0)
                If digits < 0 OrElse digits > 15 Then Throw ScriptError(5, "Invalid procedure call or argument: 'Round'")
                Return Math.Round(x, CInt(digits), MidpointRounding.ToEven)
            Case "sgn" : Return Math.Sign(x)
            Case "sin" : Return Math.Sin(x)
            Case "sqr" : Return Checked(Math.Sqrt(x))
            Case "tan" : Return Math.Tan(x)
        End Select
        Throw ScriptError(13, "Type mismatch: '" & name & "'")
    End Function

    ''' <summary>
    ''' A result out of range is an overflow and one with no value (the root of a negative
    ''' number) an invalid call, where Double would go on with infinity or NaN.
    ''' </summary>
    Private Function Checked(ByVal value As Double) As Double
        If Double.IsNaN(value) Then Throw ScriptError(5, "Invalid procedure call or argument")
        If Double.IsInfinity(value) Then Throw ScriptError(6, "Overflow")
        Return value
    End Function

    Private Function WholeNumber(ByVal value As Double) As Long
        If Math.Abs(value) > Long.MaxValue Then Throw ScriptError(6, "Overflow")
        Return CLng(value)
    End Function

    Private Function Identifier() As String
        If Position >= Tokens.Count OrElse Not Regex.IsMatch(Tokens(Position), "^[A-Za-z_]\w*$") Then Throw ScriptError(1010, "Expected identifier")
        Position += 1
        Return Tokens(Position - 1)
    End Function

    Private Function Accept(ByVal token As String) As Boolean
        If Position < Tokens.Count AndAlso String.Equals(Tokens(Position), token, StringComparison.OrdinalIgnoreCase) Then
            Position += 1
            Return True
        End If
        Return False
    End Function

    Private Sub Expect(ByVal token As String)
        If Not Accept(token) Then Throw ScriptError(1002, "Syntax error")
    End Sub

    Private Shared Function ScriptError(ByVal number As Integer, ByVal message As String) As COMException
        Return New COMException(message, &H800A0000 Or number)
    End Function
End Class
