''' <summary>
''' Checks that CleanReservedCharacters strips reserved characters from Name and Notes, and that
''' ToReturnCSV comma-joins all seventeen EMRecords fields in a fixed order.
''' </summary>
Public Class JobTests
    <Fact>
    Public Sub CleanReservedCharactersDropsEachReservedCharacterFromNameAndNotes()
        ' The input mixes <, >, & in Name and ', "", % in Notes, while the space and digits must
        ' survive.
        Dim t As New EMTests With {.Name = "a<b>&c", .Notes = "x'y""z%1 2"}
        t.CleanReservedCharacters()
        Assert.Equal("abc", t.Name)
        Assert.Equal("xyz1 2", t.Notes)
    End Sub

    <Fact>
    Public Sub ToReturnCSVJoinsEveryFieldInDeclaredOrder()
        Dim r As New EMRecords With {.ID = 1, .TestID = 2, .Source = "s", .IP = "ip", .PanelID = 5, .DaliLoop = "L",
            .Code = "A06", .Description = "d", .Location = "loc", .Status = "st", .StatusTime = "t1",
            .DeviceType = "dt", .TestDate = "t2", .Result = "Fail", .Level = 15, .SiteCode = 16, .DB = "db"}
        ' Every value is distinct, so a swapped or missing field breaks the match.
        Assert.Equal("1,2,s,ip,5,L,A06,d,loc,st,t1,dt,t2,Fail,15,16,db", r.ToReturnCSV())
    End Sub
End Class
