Imports System.Configuration
Imports System.Drawing

''' <summary>
''' The game: a board of settled blocks, the falling piece (the stick), the score, and the timer
''' that lets the stick fall one row at a time. It draws on the form's Gdi.
''' </summary>
Public Class clsTetris
    Private Const intCols As Integer = 10, intRows As Integer = 20
    Private Const intCell As Integer = 24, intFrame As Integer = 2
    Private Const intRowScore As Integer = 100

    ' The seven standard four-block shapes, as the (column, row) of each block
    Private Shared ReadOnly Shapes As Point()() = {
        New Point() {New Point(0, 0), New Point(1, 0), New Point(2, 0), New Point(3, 0)},
        New Point() {New Point(1, 0), New Point(2, 0), New Point(1, 1), New Point(2, 1)},
        New Point() {New Point(0, 0), New Point(1, 0), New Point(2, 0), New Point(1, 1)},
        New Point() {New Point(1, 0), New Point(2, 0), New Point(0, 1), New Point(1, 1)},
        New Point() {New Point(0, 0), New Point(1, 0), New Point(1, 1), New Point(2, 1)},
        New Point() {New Point(0, 0), New Point(0, 1), New Point(1, 1), New Point(2, 1)},
        New Point() {New Point(2, 0), New Point(0, 1), New Point(1, 1), New Point(2, 1)}}

    Private frm As frmTetris
    Private WithEvents tmrFall As New Timer With {.Interval = 500}
    Private rndShape As New Random
    Private blnPlaying As Boolean
    Friend Board(intCols - 1, intRows - 1) As Boolean
    Friend Stick() As Point = {}
    Friend intScore As Integer

    Public Sub New(ByVal frm As frmTetris)
        Me.frm = frm
    End Sub

    Public Sub StartGame()
        Array.Clear(Board, 0, Board.Length)
        intScore = 0
        frm.lblScore.Text = intScore
        blnPlaying = True
        NewStick()
        tmrFall.Start()
        PaintBoard()
    End Sub

    Public Sub MoveStick(ByVal key As Keys)
        If Not blnPlaying Then Return
        Select Case key
            Case Keys.Left : MoveBy(-1, 0)
            Case Keys.Right : MoveBy(1, 0)
            Case Keys.Down : MoveBy(0, 1)
            Case Keys.Up : Place(Array.ConvertAll(Stick, Function(p) New Point(Stick(1).X + Stick(1).Y - p.Y, Stick(1).Y + p.X - Stick(1).X)))
        End Select
        PaintBoard()
    End Sub

    ''' <summary>
    ''' One step of the timer: the stick falls a row, or settles where it can go no lower.
    ''' </summary>
    Friend Sub Fall() Handles tmrFall.Tick
        If Not MoveBy(0, 1) Then Settle()
        PaintBoard()
    End Sub

    Private Function MoveBy(ByVal dx As Integer, ByVal dy As Integer) As Boolean
        Return Place(Array.ConvertAll(Stick, Function(p) New Point(p.X + dx, p.Y + dy)))
    End Function

    ''' <summary>
    ''' Puts the stick at blocks when they stay on the board and off every settled block.
    ''' </summary>
    Private Function Place(ByVal blocks() As Point) As Boolean
        If Not Fits(blocks) Then Return False
        Stick = blocks
        Return True
    End Function

    Private Function Fits(ByVal blocks() As Point) As Boolean
        For Each p As Point In blocks
            If p.X < 0 OrElse p.X >= intCols OrElse p.Y < 0 OrElse p.Y >= intRows OrElse Board(p.X, p.Y) Then Return False
        Next
        Return True
    End Function

    Private Sub Settle()
        For Each p As Point In Stick
            Board(p.X, p.Y) = True
        Next
        Dim y As Integer = intRows - 1
        Do While y >= 0
            Dim blnFull As Boolean = True
            For x As Integer = 0 To intCols - 1
                blnFull = blnFull AndAlso Board(x, y)
            Next
            If blnFull Then
                ' The rows above come down one row, and the top row is left empty
                For x As Integer = 0 To intCols - 1
                    For yy As Integer = y To 1 Step -1
                        Board(x, yy) = Board(x, yy - 1)
                    Next
                    Board(x, 0) = False
                Next
                intScore += intRowScore
            Else
                y -= 1
            End If
        Loop
        frm.lblScore.Text = intScore
        NewStick()
        If Not Fits(Stick) Then EndGame()
    End Sub

    Private Sub NewStick()
        Stick = Array.ConvertAll(Shapes(rndShape.Next(Shapes.Length)), Function(p) New Point(p.X + intCols \ 2 - 2, p.Y))
    End Sub

    Public Sub PaintBoard()
        frm.Gdi.DrawImage(frm.imgBoard, frm.intBoardX, frm.intBoardY)
        For x As Integer = 0 To intCols - 1
            For y As Integer = 0 To intRows - 1
                Dim img As Image = If(Board(x, y) OrElse Array.IndexOf(Stick, New Point(x, y)) >= 0, frm.imgStick, frm.imgBack)
                frm.Gdi.DrawImage(img, frm.intBoardX + intFrame + x * intCell, frm.intBoardY + intFrame + y * intCell, intCell, intCell)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Ends a running game and stores the player's name and score through the score service
    ''' that the game's own config file names.
    ''' </summary>
    Public Sub EndGame()
        If Not blnPlaying Then Return
        blnPlaying = False
        tmrFall.Stop()
        Dim config = ConfigurationManager.OpenExeConfiguration(GetType(clsTetris).Assembly.Location)
        Dim ws As New wsfScore.wsTetris
        ws.Url = config.AppSettings.Settings("wsTetrisUrl").Value
        ws.StoreScore(frm.strName, intScore)
    End Sub
End Class
