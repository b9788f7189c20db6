' Stand-in for the word-dictionary component the game was written against, which is outside
' code and can't be had here. It keeps only what the game calls: DictNum, FindMatches and Words.
' The words come from Debian's word lists (packages wamerican-huge and wamerican).
Public Class CDict

    ''' <summary>
    ''' 1 picks the larger word list, 2 the smaller.
    ''' </summary>
    Public DictNum As Integer = 2

    ''' <summary>
    ''' The words that matched the last pattern given to FindMatches.
    ''' </summary>
    Public Words As New List(Of String)

    ''' <summary>
    ''' Keeps the words of lower-case letters a-z that fit the pattern, where each "?" stands for
    ''' one letter and any other character for itself.
    ''' </summary>
    Public Sub FindMatches(ByVal pattern As String)
        Dim file As String = "/usr/share/dict/american-english"
        If DictNum = 1 Then file = "/usr/share/dict/american-english-huge"
        Words.Clear()
        For Each word As String In IO.File.ReadLines(file)
            If word.Length = pattern.Length AndAlso Fits(word, pattern) Then
                Words.Add(word)
            End If
        Next
    End Sub

    Private Shared Function Fits(ByVal word As String, ByVal pattern As String) As Boolean
        For i As Integer = 0 To word.Length - 1
            If word(i) < "a"c OrElse word(i) > "z"c Then Return False
            If pattern(i) <> "?"c AndAlso pattern(i) <> word(i) Then Return False
        Next
        Return True
    End Function

End Class
