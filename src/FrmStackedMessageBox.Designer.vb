<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStackedMessageBox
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
        Me.FlpNotices = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'FlpNotices
        '
        Me.FlpNotices.AutoScroll = True
        Me.FlpNotices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlpNotices.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlpNotices.Location = New System.Drawing.Point(0, 0)
        Me.FlpNotices.Margin = New System.Windows.Forms.Padding(4)
        Me.FlpNotices.Name = "FlpNotices"
        Me.FlpNotices.Padding = New System.Windows.Forms.Padding(6)
        Me.FlpNotices.Size = New System.Drawing.Size(530, 420)
        Me.FlpNotices.TabIndex = 0
        Me.FlpNotices.WrapContents = False
        '
        'FrmStackedMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(530, 420)
        Me.Controls.Add(Me.FlpNotices)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.SYNONIX.My.Resources.Resources.Gonggi
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmStackedMessageBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "알림 센터"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlpNotices As FlowLayoutPanel
End Class
