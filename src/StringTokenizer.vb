' Flattens CRLF-separated text into one space-joined line, and splits text on spaces into a token
' list held by the instance. Each setTokenizer call appends to the same list, and getStringTokens
' hands that list out directly, so tokens build up across calls.
Option Strict On
Public Class StringTokenizer
    Private tokens As List(Of String) = Nothing
    Sub New()
        tokens = New List(Of String)
    End Sub
    Public Function deleteNewLines(ByVal s As String) As String
        Dim str As String = s
        Dim line As String = ""
        Dim index As Integer = 0
        Dim start As Integer = 0
        Dim result As String = ""
        str = str.TrimStart()
        ' Each CRLF-delimited line is trimmed and kept only if it is not blank, so "a\r\n\r\n b"
        ' becomes "a b"; start skips both CRLF characters.
        index = str.IndexOf(ControlChars.CrLf, start)
        While index <> -1
            line = str.Substring(start, index - start)
            line = line.Trim
            If line <> "" Then
                result = result & line & " "
            End If
            start = index + 2
            index = str.IndexOf(ControlChars.CrLf, start)
        End While
        ' The text after the last CRLF is appended with no trailing space.
        line = str.Substring(start)
        line = line.Trim
        result &= line
        Return result
    End Function
    Sub setTokenizer(ByVal str As String)
        ' Empty input still yields one empty token.
        If str = "" Then
            tokens.Add("")
        Else
            str = str.Trim
            Dim start As Integer = 0, ending As Integer = 0, index As Integer = 0

            While index <= str.Length - 1
                If str(index) <> " " Then
                    start = index
                    ' The scan stops at a space or at the last character. For "ab c" it stops at
                    ' index 2 and adds "ab". It then stops at index 3 and adds "c" through the
                    ' Substring(start) branch, so the final character is kept.
                    While Not (str(index) = " " Or index = str.Length - 1)
                        index += 1
                    End While
                    ending = index
                    If index < str.Length - 1 Then
                        tokens.Add(str.Substring(start, ending - start))
                    Else
                        tokens.Add(str.Substring(start))
                    End If
                End If
                index += 1
            End While
        End If
    End Sub
    Function getStringTokens() As List(Of String)
        Return tokens
    End Function
End Class
