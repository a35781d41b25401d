<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDupChartList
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
        Me.lvList = New System.Windows.Forms.ListView()
        Me.colGubun = New System.Windows.Forms.ColumnHeader()
        Me.colChart = New System.Windows.Forms.ColumnHeader()
        Me.colName = New System.Windows.Forms.ColumnHeader()
        Me.colBirth = New System.Windows.Forms.ColumnHeader()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colGubun, Me.colChart, Me.colName, Me.colBirth})
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(12, 12)
        Me.lvList.MultiSelect = False
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(400, 220)
        Me.lvList.TabIndex = 0
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'colGubun
        '
        Me.colGubun.Text = "구분"
        Me.colGubun.Width = 60
        '
        'colChart
        '
        Me.colChart.Text = "차트번호"
        Me.colChart.Width = 90
        '
        'colName
        '
        Me.colName.Text = "이름"
        Me.colName.Width = 110
        '
        'colBirth
        '
        Me.colBirth.Text = "생년월일/관계"
        Me.colBirth.Width = 110
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(256, 240)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 27)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "선택"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(337, 240)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "닫기"
        '
        'FrmDupChartList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 279)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDupChartList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "중복 차트 선택"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents colGubun As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChart As System.Windows.Forms.ColumnHeader
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBirth As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
