''' <summary>
''' Checks the score web service through the Tetris project's client proxy pointed at a copy served
''' by ./run; the collection makes these tests and TetrisTests share that one server. Each test uses
''' a fresh GUID name and reads the row straight from the service's SQLite file.
''' </summary>
Public Class ScoreServiceHost
    Inherits Parts.Web
    Public Sub New()
        MyBase.New("106_wsTetris", "wsTetris.asmx")
    End Sub
End Class

<CollectionDefinition("score service")>
Public Class ScoreServiceCollection
    Implements ICollectionFixture(Of ScoreServiceHost)
End Class

<Collection("score service")>
Public Class ScoreServiceTests
    Private ReadOnly service As Tetris.wsfScore.wsTetris

    Public Sub New(ByVal web As ScoreServiceHost)
        service = New Tetris.wsfScore.wsTetris With {.Url = web.Address & "wsTetris.asmx"}
    End Sub

    <Fact>
    Public Sub NewNameAddsItsScore()
        Dim name = "new-" & Guid.NewGuid().ToString("N")
        service.StoreScore(name, 700)
        Assert.Equal(700L, Parts.StoredScore(name))
    End Sub

    <Fact>
    Public Sub StoredNameGetsItsScoreReplaced()
        Dim name = "old-" & Guid.NewGuid().ToString("N")
        service.StoreScore(name, 300)
        ' The service trims the padded name, so it finds the row made above and updates it instead
        ' of inserting another.
        service.StoreScore("  " & name & " ", 900)
        Assert.Equal(900L, Parts.StoredScore(name))
    End Sub
End Class
