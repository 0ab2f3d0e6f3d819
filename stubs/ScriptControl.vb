' Stands in for the script engine (a VBScript expression evaluator), which cannot be had here.
Imports System.Runtime.InteropServices

''' <summary>
''' Found by CreateObject through its ProgId. Eval understands only what the program's reordering
''' templates use: string literals (a doubled quote stands for one quote), integer literals, the
''' &amp; operator, parentheses and the functions Left, Right and Mid. Anything else throws, as the
''' real engine raises an error for an expression it cannot evaluate.
''' </summary>
<ComVisible(True), ProgId("MSScriptControl.ScriptControl")>
Public Class ScriptControl
    Implements App.CharacterMaps.ComAutomationHost

    Private _tokens As List(Of String)
    Private _position As Integer

    Public Property Language As String = "" Implements App.CharacterMaps.ComAutomationHost.Language

    ''' <summary>
    ''' An empty or blank expression gives the empty string.
    ''' </summary>
    Public Function Eval(ByVal Expression As String) As Object Implements App.CharacterMaps.ComAutomationHost.Eval
        _tokens = Tokenize(If(Expression, ""))
        _position = 0
        If _tokens.Count = 0 Then Return ""
        Dim value As Object = ParseConcatenation()
        If _position < _tokens.Count Then Throw New Exception("Expected end of statement")
        Return value
    End Function

    ''' <summary>
    ''' String literals keep their opening quote so the parser can tell them from names; their
    ''' doubled quotes are already undone.
    ''' </summary>
    Private Shared Function Tokenize(ByVal text As String) As List(Of String)
        Dim tokens As New List(Of String)
        Dim i As Integer = 0
        While i < text.Length
            Dim c As Char = text(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = """"c Then
                Dim literal As New System.Text.StringBuilder("""")
                i += 1
                Do
                    If i >= text.Length Then Throw New Exception("Unterminated string constant")
                    If text(i) = """"c Then
                        If i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                            literal.Append(""""c)
                            i += 2
                        Else
                            i += 1
                            Exit Do
                        End If
                    Else
                        literal.Append(text(i))
                        i += 1
                    End If
                Loop
                tokens.Add(literal.ToString())
            ElseIf Char.IsDigit(c) OrElse Char.IsLetter(c) Then
                Dim start As Integer = i
                While i < text.Length AndAlso (Char.IsLetterOrDigit(text(i)) OrElse text(i) = "_"c)
                    i += 1
                End While
                tokens.Add(text.Substring(start, i - start))
            ElseIf "&(),".IndexOf(c) >= 0 Then
                tokens.Add(c.ToString())
                i += 1
            Else
                Throw New Exception("Invalid character")
            End If
        End While
        Return tokens
    End Function

    Private Function Peek() As String
        If _position < _tokens.Count Then Return _tokens(_position)
        Return Nothing
    End Function

    Private Function NextToken() As String
        If _position >= _tokens.Count Then Throw New Exception("Syntax error")
        _position += 1
        Return _tokens(_position - 1)
    End Function

    Private Sub Expect(ByVal token As String)
        If Peek() <> token Then Throw New Exception("Expected '" & token & "'")
        _position += 1
    End Sub

    ' concatenation := term { "&" term }
    Private Function ParseConcatenation() As Object
        Dim value As Object = ParseTerm()
        While Peek() = "&"
            _position += 1
            value = CStr(value) & CStr(ParseTerm())
        End While
        Return value
    End Function

    ' term := string | integer | "(" concatenation ")" | name "(" concatenation { "," concatenation } ")"
    Private Function ParseTerm() As Object
        Dim token As String = NextToken()
        If token.StartsWith("""") Then Return token.Substring(1)
        If Char.IsDigit(token(0)) Then
            Dim number As Integer
            If Not Integer.TryParse(token, number) Then Throw New Exception("Syntax error")
            Return number
        End If
        If token = "(" Then
            Dim inner As Object = ParseConcatenation()
            Expect(")")
            Return inner
        End If
        If Not Char.IsLetter(token(0)) Then Throw New Exception("Syntax error")
        Expect("(")
        Dim args As New List(Of Object) From {ParseConcatenation()}
        While Peek() = ","
            _position += 1
            args.Add(ParseConcatenation())
        End While
        Expect(")")
        Return CallFunction(token, args)
    End Function

    ' The functions follow the real ones: a negative length or a start below 1 is an error, and a
    ' length past the end of the text stops at the end.
    Private Shared Function CallFunction(ByVal name As String, ByVal args As List(Of Object)) As Object
        Select Case name.ToLowerInvariant()
            Case "left"
                CheckCount(args, 2, 2)
                Return Strings.Left(CStr(args(0)), CInt(args(1)))
            Case "right"
                CheckCount(args, 2, 2)
                Return Strings.Right(CStr(args(0)), CInt(args(1)))
            Case "mid"
                CheckCount(args, 2, 3)
                If args.Count = 2 Then Return Strings.Mid(CStr(args(0)), CInt(args(1)))
                Return Strings.Mid(CStr(args(0)), CInt(args(1)), CInt(args(2)))
            Case Else
                Throw New Exception("Type mismatch: '" & name & "'")
        End Select
    End Function

    Private Shared Sub CheckCount(ByVal args As List(Of Object), ByVal least As Integer, ByVal most As Integer)
        If args.Count < least OrElse args.Count > most Then
            Throw New Exception("Wrong number of arguments or invalid property assignment")
        End If
    End Sub
End Class
