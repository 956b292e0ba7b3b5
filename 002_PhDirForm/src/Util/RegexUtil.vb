' Tests text against a regex pattern, returning False when input is missing.
Imports System.Text.RegularExpressions

Namespace Util
    Friend NotInheritable Class RegexUtil
        Private Sub New()
        End Sub
        Friend Shared Function Match(ByVal pattern As String, ByVal texts As String) As Boolean
            ' Nothing for either argument yields False instead of an exception.
            If pattern Is Nothing OrElse texts Is Nothing Then
                Return False
            End If

            ' A match anywhere counts, so the pattern's own anchors decide whether the whole text
            ' must fit.
            Dim matches As MatchCollection = Regex.Matches(texts, pattern)
            If matches.Count = 0 Then
                Return False
            End If

            Return True
        End Function
    End Class
End Namespace
