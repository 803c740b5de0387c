' Hosts a Tetris game in a Windows Forms window. The first paint creates the drawing surface,
' loads the board, block and background bitmaps from the res folder under the startup path, builds
' the game with this form and starts it. Later paints only redraw the board. Key presses, the two
' labels and closing all go to the game, which exists only after that first paint.
Imports System.ComponentModel
Imports System.Drawing
Public Class frmTetris
    Inherits System.Windows.Forms.Form
    Public Gdi As Graphics
    Public imgBoard, imgStick, imgBack As Image

    Private Game As clsTetris
    Public strName As String
    Public intBoardX, intBoardY As Integer

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmTetris())
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmTetris_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '컨트롤키 눌러진 것 감지
        Game.MoveStick(e.KeyCode)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Static keeps its value across calls, so only the first paint initializes and starts the
        ' game.
        Static Once As Boolean = True
        If Once = True Then
            Once = False
            If Gdi Is Nothing Then
                Gdi = CreateGraphics()
                imgBoard = Image.FromFile(Application.StartupPath & "/res/tetrisbrd.bmp")
                imgStick = Image.FromFile(Application.StartupPath & "/res/blue.bmp")
                imgBack = Image.FromFile(Application.StartupPath & "/res/white.bmp")

                Game = New clsTetris(Me)
                intBoardX = 10
                intBoardY = 10
            End If
            Game.StartGame()
        Else
            Game.PaintBoard()
        End If

    End Sub

    Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
        Game.EndGame()
    End Sub

    Private Sub lblStartGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartGame.Click
        Game.StartGame()
    End Sub

    Private Sub lblGameEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGameEnd.Click
        ' End stops the whole program at once, right after the game is ended.
        Game.EndGame()
        End
    End Sub

    Private Sub frmTetris_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on Load, before the first paint, so the name is asked for before the game starts.
        strName = InputBox("이름을 입력하세요", "이름 입력", "", -1, -1)
    End Sub
End Class
