<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDCS
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbIPTitle = New System.Windows.Forms.Label()
        Me.lbIP = New System.Windows.Forms.Label()
        Me.lbPortTitle = New System.Windows.Forms.Label()
        Me.lbPort = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbIPTitle
        '
        Me.lbIPTitle.Name = "lbIPTitle"
        Me.lbIPTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbIPTitle.Size = New System.Drawing.Size(80, 21)
        Me.lbIPTitle.Text = "IP"
        Me.lbIPTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbIP
        '
        Me.lbIP.Name = "lbIP"
        Me.lbIP.Location = New System.Drawing.Point(96, 12)
        Me.lbIP.Size = New System.Drawing.Size(150, 21)
        Me.lbIP.Text = ""
        Me.lbIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPortTitle
        '
        Me.lbPortTitle.Name = "lbPortTitle"
        Me.lbPortTitle.Location = New System.Drawing.Point(12, 40)
        Me.lbPortTitle.Size = New System.Drawing.Size(80, 21)
        Me.lbPortTitle.Text = "PORT"
        Me.lbPortTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPort
        '
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Location = New System.Drawing.Point(96, 40)
        Me.lbPort.Size = New System.Drawing.Size(150, 21)
        Me.lbPort.Text = ""
        Me.lbPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Location = New System.Drawing.Point(171, 72)
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.Text = "닫기"
        Me.btnClose.TabIndex = 0
        '
        'FrmDCS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(258, 111)
        Me.Controls.Add(Me.lbIPTitle)
        Me.Controls.Add(Me.lbIP)
        Me.Controls.Add(Me.lbPortTitle)
        Me.Controls.Add(Me.lbPort)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDCS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "U+ 서버 정보"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lbIPTitle As System.Windows.Forms.Label
    Friend WithEvents lbIP As System.Windows.Forms.Label
    Friend WithEvents lbPortTitle As System.Windows.Forms.Label
    Friend WithEvents lbPort As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
