<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTelManage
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
        Me.lvTel = New System.Windows.Forms.ListView()
        Me.colTel = New System.Windows.Forms.ColumnHeader()
        Me.colName = New System.Windows.Forms.ColumnHeader()
        Me.colBigo = New System.Windows.Forms.ColumnHeader()
        Me.colChart = New System.Windows.Forms.ColumnHeader()
        Me.lbTel = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.lbBigo = New System.Windows.Forms.Label()
        Me.lbChart = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtBigo = New System.Windows.Forms.TextBox()
        Me.txtChart = New System.Windows.Forms.TextBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvTel
        '
        Me.lvTel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTel, Me.colName, Me.colBigo, Me.colChart})
        Me.lvTel.FullRowSelect = True
        Me.lvTel.GridLines = True
        Me.lvTel.HideSelection = False
        Me.lvTel.Location = New System.Drawing.Point(12, 12)
        Me.lvTel.MultiSelect = False
        Me.lvTel.Name = "lvTel"
        Me.lvTel.Size = New System.Drawing.Size(460, 260)
        Me.lvTel.TabIndex = 0
        Me.lvTel.View = System.Windows.Forms.View.Details
        '
        'colTel
        '
        Me.colTel.Text = "전화번호"
        Me.colTel.Width = 110
        '
        'colName
        '
        Me.colName.Text = "이름"
        Me.colName.Width = 100
        '
        'colBigo
        '
        Me.colBigo.Text = "비고"
        Me.colBigo.Width = 150
        '
        'colChart
        '
        Me.colChart.Text = "차트번호"
        Me.colChart.Width = 80
        '
        'lbTel
        '
        Me.lbTel.Location = New System.Drawing.Point(12, 284)
        Me.lbTel.Name = "lbTel"
        Me.lbTel.Size = New System.Drawing.Size(60, 21)
        Me.lbTel.Text = "전화번호"
        Me.lbTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(76, 284)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(150, 21)
        Me.txtTel.TabIndex = 1
        '
        'lbName
        '
        Me.lbName.Location = New System.Drawing.Point(248, 284)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(60, 21)
        Me.lbName.Text = "이름"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(312, 284)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(160, 21)
        Me.txtName.TabIndex = 2
        '
        'lbBigo
        '
        Me.lbBigo.Location = New System.Drawing.Point(12, 312)
        Me.lbBigo.Name = "lbBigo"
        Me.lbBigo.Size = New System.Drawing.Size(60, 21)
        Me.lbBigo.Text = "비고"
        Me.lbBigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBigo
        '
        Me.txtBigo.Location = New System.Drawing.Point(76, 312)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.Size = New System.Drawing.Size(150, 21)
        Me.txtBigo.TabIndex = 3
        '
        'lbChart
        '
        Me.lbChart.Location = New System.Drawing.Point(248, 312)
        Me.lbChart.Name = "lbChart"
        Me.lbChart.Size = New System.Drawing.Size(60, 21)
        Me.lbChart.Text = "차트번호"
        Me.lbChart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChart
        '
        Me.txtChart.Location = New System.Drawing.Point(312, 312)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(160, 21)
        Me.txtChart.TabIndex = 4
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(154, 344)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 27)
        Me.btnNew.TabIndex = 5
        Me.btnNew.Text = "신규"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(235, 344)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 27)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "저장"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 344)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 27)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "삭제"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(397, 344)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "닫기"
        '
        'FrmTelManage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 383)
        Me.Controls.Add(Me.lvTel)
        Me.Controls.Add(Me.lbTel)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.lbName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lbBigo)
        Me.Controls.Add(Me.txtBigo)
        Me.Controls.Add(Me.lbChart)
        Me.Controls.Add(Me.txtChart)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmTelManage"
        Me.Text = "전화번호 리스트"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lvTel As System.Windows.Forms.ListView
    Friend WithEvents colTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChart As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbTel As System.Windows.Forms.Label
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents lbBigo As System.Windows.Forms.Label
    Friend WithEvents lbChart As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtBigo As System.Windows.Forms.TextBox
    Friend WithEvents txtChart As System.Windows.Forms.TextBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
