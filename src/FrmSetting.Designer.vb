<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSetting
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
        Me.grpTongsin = New System.Windows.Forms.GroupBox()
        Me.rbKT = New System.Windows.Forms.RadioButton()
        Me.rbLG = New System.Windows.Forms.RadioButton()
        Me.lbID = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lbPW = New System.Windows.Forms.Label()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.lbMyTel = New System.Windows.Forms.Label()
        Me.txtMyTel = New System.Windows.Forms.TextBox()
        Me.lbPort = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.lbIP = New System.Windows.Forms.Label()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'grpTongsin
        '
        Me.grpTongsin.Name = "grpTongsin"
        Me.grpTongsin.Location = New System.Drawing.Point(12, 6)
        Me.grpTongsin.Size = New System.Drawing.Size(254, 44)
        Me.grpTongsin.Text = "통신사"
        Me.grpTongsin.Controls.Add(Me.rbKT)
        Me.grpTongsin.Controls.Add(Me.rbLG)
        '
        'rbKT
        '
        Me.rbKT.Name = "rbKT"
        Me.rbKT.Location = New System.Drawing.Point(20, 17)
        Me.rbKT.Size = New System.Drawing.Size(60, 20)
        Me.rbKT.Text = "KT"
        Me.rbKT.TabIndex = 0
        '
        'rbLG
        '
        Me.rbLG.Name = "rbLG"
        Me.rbLG.Location = New System.Drawing.Point(100, 17)
        Me.rbLG.Size = New System.Drawing.Size(60, 20)
        Me.rbLG.Text = "LG"
        Me.rbLG.TabIndex = 1
        '
        'lbID
        '
        Me.lbID.Name = "lbID"
        Me.lbID.Location = New System.Drawing.Point(12, 60)
        Me.lbID.Size = New System.Drawing.Size(80, 21)
        Me.lbID.Text = "아이디"
        Me.lbID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.Name = "txtID"
        Me.txtID.Location = New System.Drawing.Point(96, 60)
        Me.txtID.Size = New System.Drawing.Size(170, 21)
        Me.txtID.TabIndex = 2
        '
        'lbPW
        '
        Me.lbPW.Name = "lbPW"
        Me.lbPW.Location = New System.Drawing.Point(12, 88)
        Me.lbPW.Size = New System.Drawing.Size(80, 21)
        Me.lbPW.Text = "비밀번호"
        Me.lbPW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPW
        '
        Me.txtPW.Name = "txtPW"
        Me.txtPW.Location = New System.Drawing.Point(96, 88)
        Me.txtPW.Size = New System.Drawing.Size(170, 21)
        Me.txtPW.TabIndex = 3
        Me.txtPW.UseSystemPasswordChar = True
        '
        'lbMyTel
        '
        Me.lbMyTel.Name = "lbMyTel"
        Me.lbMyTel.Location = New System.Drawing.Point(12, 116)
        Me.lbMyTel.Size = New System.Drawing.Size(80, 21)
        Me.lbMyTel.Text = "내 전화번호"
        Me.lbMyTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMyTel
        '
        Me.txtMyTel.Name = "txtMyTel"
        Me.txtMyTel.Location = New System.Drawing.Point(96, 116)
        Me.txtMyTel.Size = New System.Drawing.Size(170, 21)
        Me.txtMyTel.TabIndex = 4
        '
        'lbPort
        '
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Location = New System.Drawing.Point(12, 144)
        Me.lbPort.Size = New System.Drawing.Size(80, 21)
        Me.lbPort.Text = "PORT"
        Me.lbPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPort
        '
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Location = New System.Drawing.Point(96, 144)
        Me.txtPort.Size = New System.Drawing.Size(170, 21)
        Me.txtPort.TabIndex = 5
        Me.txtPort.MaxLength = 4
        '
        'lbIP
        '
        Me.lbIP.Name = "lbIP"
        Me.lbIP.Location = New System.Drawing.Point(12, 172)
        Me.lbIP.Size = New System.Drawing.Size(80, 21)
        Me.lbIP.Text = "서버 IP"
        Me.lbIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIP
        '
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Location = New System.Drawing.Point(96, 172)
        Me.txtIP.Size = New System.Drawing.Size(170, 21)
        Me.txtIP.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Location = New System.Drawing.Point(110, 206)
        Me.btnSave.Size = New System.Drawing.Size(75, 27)
        Me.btnSave.Text = "저장"
        Me.btnSave.TabIndex = 7
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Location = New System.Drawing.Point(191, 206)
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.Text = "닫기"
        Me.btnClose.TabIndex = 8
        '
        'FrmSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 245)
        Me.Controls.Add(Me.grpTongsin)
        Me.Controls.Add(Me.lbID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lbPW)
        Me.Controls.Add(Me.txtPW)
        Me.Controls.Add(Me.lbMyTel)
        Me.Controls.Add(Me.txtMyTel)
        Me.Controls.Add(Me.lbPort)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.lbIP)
        Me.Controls.Add(Me.txtIP)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "전화설정"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents grpTongsin As System.Windows.Forms.GroupBox
    Friend WithEvents rbKT As System.Windows.Forms.RadioButton
    Friend WithEvents rbLG As System.Windows.Forms.RadioButton
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lbPW As System.Windows.Forms.Label
    Friend WithEvents txtPW As System.Windows.Forms.TextBox
    Friend WithEvents lbMyTel As System.Windows.Forms.Label
    Friend WithEvents txtMyTel As System.Windows.Forms.TextBox
    Friend WithEvents lbPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lbIP As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
