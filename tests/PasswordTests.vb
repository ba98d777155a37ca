Imports PassNGuard.PwdGen

Public Class PasswordTests
    ''' <summary>
    ''' Count lower-case passwords of the asked length; two calls differ.
    ''' </summary>
    <Fact>
    Public Sub GenerateGivesTheAskedNumberOfLowerCaseWords()
        Dim words As ArrayList = New PronounceablePassword().Generate(5, 8)
        Assert.Equal(5, words.Count)
        For Each word As String In words
            Assert.Matches("^[a-z]{8}$", word)
        Next
        Dim longer As ArrayList = New PronounceablePassword().Generate(3, 12)
        Assert.Equal(3, longer.Count)
        Assert.All(longer.Cast(Of String), Sub(word) Assert.Matches("^[a-z]{12}$", word))
        Assert.NotEqual(words.Cast(Of String), New PronounceablePassword().Generate(5, 8).Cast(Of String))
    End Sub

    ''' <summary>
    ''' Every three letters in a row are a trigram the table holds, so each letter continues the
    ''' two before it.
    ''' </summary>
    <Fact>
    Public Sub EachLetterContinuesATrigramOfTheTable()
        Dim table As New GpwData()
        GpwDataInit1.fill(table)
        GpwDataInit2.fill(table)
        For Each word As String In New PronounceablePassword().Generate(20, 10)
            For i As Integer = 2 To word.Length - 1
                Dim letters = word.Substring(i - 2, 3).Select(Function(c) PronounceablePassword.alphabet.IndexOf(c)).ToArray()
                Assert.True(table.GetCount(letters(0), letters(1), letters(2)) > 0, word)
            Next
        Next
    End Sub
End Class
