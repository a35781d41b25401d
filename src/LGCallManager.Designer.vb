<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LGCallManager
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LGCallManager))
        Me.LG = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi()
        CType(Me.LG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LG
        '
        Me.LG.BackColor = System.Drawing.Color.White
        Me.LG.Enabled = True
        Me.LG.ForeColor = System.Drawing.Color.Black
        Me.LG.Location = New System.Drawing.Point(3, 3)
        Me.LG.Name = "LG"
        Me.LG.OcxState = CType(resources.GetObject("LG.OcxState"), System.Windows.Forms.AxHost.State)
        Me.LG.Size = New System.Drawing.Size(13, 13)
        Me.LG.TabIndex = 89
        Me.LG.Visible = False
        '
        'CallManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LG)
        Me.Name = "CallManager"
        Me.Size = New System.Drawing.Size(103, 67)
        CType(Me.LG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LG As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
End Class
