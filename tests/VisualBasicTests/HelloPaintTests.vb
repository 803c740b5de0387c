Imports System.Drawing

Public Class HelloPaintTests
    <Fact>
    Public Sub WindowPaintsHelloWorld()
        Dim painted, blank As Integer
        ' The script runs on the program's UI thread through Parts.Drive, one step per tick, so it
        ' yields until a visible form exists.
        Parts.Drive(Reflection.Assembly.Load("HelloPaint").EntryPoint,
            Iterator Function()
                Dim shown As Form
                Do
                    shown = Parts.Window(Function(f) f.Visible)
                    Yield Nothing
                Loop While shown Is Nothing
                ' The window's paint, against the same text drawn by hand in its font
                Dim picture As New Bitmap(shown.ClientSize.Width, shown.ClientSize.Height)
                shown.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                Dim expected As New Bitmap(picture.Width, picture.Height)
                Using g = Graphics.FromImage(expected)
                    ' The same text, drawn at the origin in the form's font on a transparent
                    ' bitmap, marks the glyph pixels as those with alpha above zero.
                    g.DrawString("Hello World", shown.Font, Brushes.Black, 0, 0)
                End Using
                For x = 0 To picture.Width - 1
                    For y = 0 To picture.Height - 1
                        ' painted counts dark pixels inside the glyphs and blank counts dark
                        ' pixels outside them; more than 20 inside and none outside are required.
                        If expected.GetPixel(x, y).A > 0 Then
                            If picture.GetPixel(x, y).GetBrightness() < 0.5 Then painted += 1
                        ElseIf picture.GetPixel(x, y).GetBrightness() < 0.5 Then
                            blank += 1
                        End If
                    Next
                Next
                ' Closing the window lets Main return, so Drive sees the program end within its 60
                ' seconds.
                shown.Close()
            End Function)
        Assert.True(painted > 20, "no Hello World painted")
        Assert.Equal(0, blank)
    End Sub
End Class
