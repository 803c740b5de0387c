' Shows a window whose Paint handler draws black text at its top-left corner in the form's font.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Module Module1
    Sub Main()
        Dim form As New Form
        AddHandler form.Paint, AddressOf HelloPaint
        ' ShowDialog blocks until the window closes, so Main and the program end only then.
        form.ShowDialog()
    End Sub

    Sub HelloPaint (ByVal sender as Object, ByVal e as PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' sender is typed Object, so Font is found by late binding at run time; here it is the
        ' form.
        g.DrawString ("Hello World", sender.Font, _
                Brushes.Black, 0, 0)
    End Sub
End Module
