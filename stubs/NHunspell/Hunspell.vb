' Stand-in for NHunspell (not served here): the spell checker over a Hunspell .aff/.dic pair.
' The checking itself is done by the served package WeCantSpell.Hunspell.
Imports WeCantSpell.Hunspell

Namespace NHunspell

    Public Class Hunspell
        Implements IDisposable

        Private words As WordList

        Public Sub New(affFile As String, dictFile As String)
            words = WordList.CreateFromFiles(dictFile, affFile)
        End Sub

        Public Function Spell(word As String) As Boolean
            Return Checker().Check(word)
        End Function

        Public Function Suggest(word As String) As List(Of String)
            Return New List(Of String)(Checker().Suggest(word))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            words = Nothing
        End Sub

        Private Function Checker() As WordList
            If words Is Nothing Then Throw New ObjectDisposedException(NameOf(Hunspell))
            Return words
        End Function
    End Class

End Namespace
