Imports System.Drawing
Imports System.IO
Imports Tetris

<Collection("score service")>
Public Class TetrisTests
    Private ReadOnly frm As New frmTetris

    ''' <summary>
    ''' The host is taken so that the shared score server is running before any game here reaches
    ''' EndGame.
    ''' </summary>
    Public Sub New(ByVal web As ScoreServiceHost)
    End Sub

    ''' <summary>A game on a form that draws into a picture, with no timer ticks: a test makes the stick fall.</summary>
    Private Function NewGame() As clsTetris
        ' Drawing goes to an off-screen bitmap, and imgBack is the same image as imgStick, so
        ' PaintBoard works without a shown form.
        frm.Gdi = Graphics.FromImage(New Bitmap(300, 520))
        frm.imgBoard = New Bitmap(244, 484)
        frm.imgStick = New Bitmap(24, 24)
        frm.imgBack = frm.imgStick
        ' A fresh name per game lets the score that EndGame stores be read back for this game
        ' alone.
        frm.strName = "rules-" & Guid.NewGuid().ToString("N")
        Dim game As New clsTetris(frm)
        game.StartGame()
        Return game
    End Function

    ''' <summary>
    ''' Row(10, 0, 1, 2, 3) gives (0,10), (1,10), (2,10) and (3,10): a flat four-block stick.
    ''' </summary>
    Private Shared Function Row(ByVal y As Integer, ByVal ParamArray xs() As Integer) As Point()
        Return Array.ConvertAll(xs, Function(x) New Point(x, y))
    End Function

    <Fact>
    Public Sub PlayedGameEndsWhenTheBoardFillsAndStoresTheScore()
        Dim name = "player-" & Guid.NewGuid().ToString("N")
        Using game = Parts.Start(Path.Combine(Parts.Root, "run"), "105_Tetris")
            ' The name box, then the Down key until the sticks pile up to the top
            Parts.Start("xdotool", "search --sync --onlyvisible --maxdepth 1 --name ^[^T] windowfocus --sync type " & name).WaitForExit()
            Parts.Start("xdotool", "key Return").WaitForExit()
            Parts.Start("xdotool", "key --repeat 500 --delay 20 Down").WaitForExit()
            ' Polls the database for about ten seconds, 51 tries of 200 ms, before killing the
            ' game.
            For tries = 0 To 50
                If Parts.StoredScore(name) IsNot Nothing Then Exit For
                Threading.Thread.Sleep(200)
            Next
            game.Kill()
        End Using
        ' NewStick shifts every shape by intCols \ 2 - 2 = 3, so Down alone keeps blocks in
        ' columns 3 to 6; no row fills and the stored score is 0.
        Assert.Equal(0L, Parts.StoredScore(name))
    End Sub

    <Fact>
    Public Sub MoveIsBlockedByAWallOrASettledBlock()
        Dim game = NewGame()
        ' At column 0, Left would put a block at x = -1, so Fits fails and the stick stays where
        ' it is.
        game.Stick = Row(10, 0, 1, 2, 3)
        game.MoveStick(Keys.Left)
        Assert.Equal(Row(10, 0, 1, 2, 3), game.Stick)
        ' A settled block at (4,10) is where the rightmost block would go, so Right is refused
        ' too, while row 11 below is free.
        game.Board(4, 10) = True
        game.MoveStick(Keys.Right)
        Assert.Equal(Row(10, 0, 1, 2, 3), game.Stick)
        game.MoveStick(Keys.Down)
        Assert.Equal(Row(11, 0, 1, 2, 3), game.Stick)
    End Sub

    <Fact>
    Public Sub FullRowIsRemovedAndTheRowsAboveComeDown()
        Dim game = NewGame()
        ' Columns 4 to 9 of row 19 plus the stick in 0 to 3 make a full row; (5,18) is the only
        ' other block.
        For x = 4 To 9
            game.Board(x, 19) = True
        Next
        game.Board(5, 18) = True
        game.Stick = Row(19, 0, 1, 2, 3)
        ' The stick cannot drop below row 19, so it settles, the full row is cleared and (5,18)
        ' comes down to (5,19): one block left and 100 points.
        game.Fall()
        Assert.True(game.Board(5, 19))
        Assert.Equal(1, game.Board.Cast(Of Boolean).Count(Function(b) b))
        Assert.Equal("100", frm.lblScore.Text)
    End Sub

    <Fact>
    Public Sub GameIsOverWhenANewStickHasNoRoomAndTheScoreIsStored()
        Dim game = NewGame()
        ' Every shape spawns within columns 3 to 6 of rows 0 and 1, so after Settle the new stick
        ' cannot fit and EndGame runs.
        For y = 0 To 1
            For x = 3 To 6
                game.Board(x, y) = True
            Next
        Next
        game.Stick = Row(19, 0, 1, 2, 3)
        game.Fall()
        Assert.Equal(0L, Parts.StoredScore(frm.strName))
        Dim last = game.Stick
        game.MoveStick(Keys.Down)
        ' The game has ended, so MoveStick returns before moving and the very same array stays in
        ' Stick.
        Assert.Same(last, game.Stick)
    End Sub
End Class
