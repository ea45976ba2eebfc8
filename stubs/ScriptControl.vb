' Stand-in for the Windows COM object "MSScriptControl.ScriptControl" (the Microsoft Script
' Control), which exists only on Windows. Main.ExpressionsEvaluate creates it with CreateObject,
' which finds this class by its ProgId, sets Language and calls Eval. Eval works out the VBScript
' arithmetic that the calculator hands it: numbers, ^, unary minus, * and /, \, Mod, + and -,
' brackets and the keypad's functions. Any other text raises an error, as the real control does.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

<ProgId("MSScriptControl.ScriptControl")> _
Public Class ScriptControl
    Public Property Language As String

    Dim Source As String
    Dim Pos As Integer
    ''' <summary>
    ''' The binary operators from the loosest to the tightest; unary minus and ^ bind tighter still.
    ''' </summary>
    Dim Levels() As String = {"\+|-", "mod", "\\", "\*|/"}

    Public Function Eval(ByVal Expression As String) As Object
        Source = Expression
        Pos = 0
        Dim Result As Double = Binary(0)
        If Source.Substring(Pos).Trim() <> "" Then Throw New FormatException("Syntax error")
        Return Result
    End Function

    Private Function Binary(ByVal Level As Integer) As Double
        If Level = Levels.Length Then Return Negation()
        Dim a As Double = Binary(Level + 1)
        Dim Op As Match = Take(Levels(Level))
        Do Until Op Is Nothing
            a = Apply(LCase(Op.Groups(1).Value), a, Binary(Level + 1))
            Op = Take(Levels(Level))
        Loop
        Return a
    End Function

    ''' <summary>
    ''' Unary minus binds less tightly than ^, so -3^2 is -9.
    ''' </summary>
    Private Function Negation() As Double
        If Take("-") IsNot Nothing Then Return -Negation()
        Return Power()
    End Function

    ''' <summary>
    ''' ^ works from left to right, so 2^3^2 is 64; its exponent may carry a minus, as in 2^-1.
    ''' </summary>
    Private Function Power() As Double
        Dim a As Double = Operand()
        Do Until Take("\^") Is Nothing
            If Take("-") Is Nothing Then
                a = Apply("^", a, Operand())
            Else
                a = Apply("^", a, -Operand())
            End If
        Loop
        Return a
    End Function

    ''' <summary>
    ''' A number, a function call or an expression in brackets. asc takes a string literal, in which
    ''' "" stands for one quote.
    ''' </summary>
    Private Function Operand() As Double
        Dim m As Match = Take("(\d+\.?\d*|\.\d+)(E[+-]?\d+)?")
        If m IsNot Nothing Then Return Double.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
        m = Take("[a-z]+")
        If m Is Nothing Then Return Bracket()
        Select Case LCase(m.Groups(1).Value)
            Case "abs" : Return Math.Abs(Bracket())
            Case "atn" : Return Math.Atan(Bracket())
            Case "cos" : Return Math.Cos(Bracket())
            Case "fix" : Return Fix(Bracket())
            Case "int" : Return Int(Bracket())
            Case "log" : Return Finite(Math.Log(Bracket()))
            Case "sgn" : Return Math.Sign(Bracket())
            Case "sin" : Return Math.Sin(Bracket())
            Case "sqr" : Return Finite(Math.Sqrt(Bracket()))
            Case "tan" : Return Math.Tan(Bracket())
            Case "asc"
                m = Take("\( *""((?:[^""]|"""")*)"" *\)")
                If m IsNot Nothing Then Return Asc(m.Groups(2).Value.Replace("""""", """"))
                Throw New FormatException("asc takes a string")
        End Select
        Throw New MissingMemberException("Unknown name " & m.Groups(1).Value)
    End Function

    Private Function Bracket() As Double
        If Take("\(") Is Nothing Then Throw New FormatException("Syntax error")
        Dim a As Double = Binary(0)
        If Take("\)") Is Nothing Then Throw New FormatException("Expected ')'")
        Return a
    End Function

    ''' <summary>
    ''' \ and Mod round both sides to whole numbers first, and Mod keeps the sign of its left side.
    ''' </summary>
    Private Function Apply(ByVal Op As String, ByVal a As Double, ByVal b As Double) As Double
        Dim r As Double
        Select Case Op
            Case "+" : r = a + b
            Case "-" : r = a - b
            Case "*" : r = a * b
            Case "/" : If b = 0 Then Throw New DivideByZeroException() Else r = a / b
            Case "\" : r = CLng(a) \ CLng(b)
            Case "mod" : r = CLng(a) Mod CLng(b)
            Case "^" : r = a ^ b
        End Select
        Return Finite(r)
    End Function

    ''' <summary>
    ''' VBScript has no infinity or NaN: such a result is an error.
    ''' </summary>
    Private Function Finite(ByVal x As Double) As Double
        If Double.IsNaN(x) Or Double.IsInfinity(x) Then Throw New OverflowException()
        Return x
    End Function

    ''' <summary>
    ''' Skips blanks and takes the text at the current place that the pattern matches, or returns
    ''' Nothing. The token is the match's first group.
    ''' </summary>
    Private Function Take(ByVal Pattern As String) As Match
        Dim m As Match = Regex.Match(Source.Substring(Pos), "^ *(" & Pattern & ")", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Nothing
        Pos += m.Length
        Return m
    End Function
End Class
