Partial Class frmTetris
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '필수적인 Windows Form 디자이너입니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblStartGame = New System.Windows.Forms.Label()
        Me.lblGameEnd = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblStartGame
        '
        Me.lblStartGame.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblStartGame.Font = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStartGame.Location = New System.Drawing.Point(264, 432)
        Me.lblStartGame.Name = "lblStartGame"
        Me.lblStartGame.TabIndex = 0
        Me.lblStartGame.Text = "게임시작"
        Me.lblStartGame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGameEnd
        '
        Me.lblGameEnd.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblGameEnd.Font = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGameEnd.Location = New System.Drawing.Point(264, 464)
        Me.lblGameEnd.Name = "lblGameEnd"
        Me.lblGameEnd.TabIndex = 1
        Me.lblGameEnd.Text = "끝내기"
        Me.lblGameEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(264, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "  점       수"
        '
        'lblScore
        '
        Me.lblScore.BackColor = System.Drawing.Color.Gray
        Me.lblScore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblScore.Font = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblScore.Location = New System.Drawing.Point(264, 56)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.TabIndex = 3
        Me.lblScore.Text = "0"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTetris
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(370, 541)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblScore, Me.Label1, Me.lblGameEnd, Me.lblStartGame})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTetris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tetris"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents lblStartGame As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGameEnd As System.Windows.Forms.Label

End Class
