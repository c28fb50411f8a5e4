Imports Xunit

Public Class JobTests
    <Fact>
    Public Sub CleanReservedCharactersDropsEachReservedCharacterFromNameAndNotes()
        Dim t As New EMTests With {.Name = "a<b>&c", .Notes = "x'y""z%1 2"}
        t.CleanReservedCharacters()
        Assert.Equal("abc", t.Name)
        Assert.Equal("xyz1 2", t.Notes)
    End Sub
End Class
