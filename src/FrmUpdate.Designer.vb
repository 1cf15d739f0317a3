<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdate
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
        Me.LblHeading = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblFileSize = New System.Windows.Forms.Label()
        Me.TxtSummary = New System.Windows.Forms.TextBox()
        Me.BtnDownload = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblHeading
        '
        Me.LblHeading.AutoSize = True
        Me.LblHeading.Font = New System.Drawing.Font("Microsoft NeoGothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblHeading.Location = New System.Drawing.Point(12, 12)
        Me.LblHeading.Name = "LblHeading"
        Me.LblHeading.Size = New System.Drawing.Size(260, 20)
        Me.LblHeading.TabIndex = 0
        Me.LblHeading.Text = "새 버전의 프로그램이 있습니다."
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblVersion.Location = New System.Drawing.Point(12, 44)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(64, 17)
        Me.LblVersion.TabIndex = 1
        Me.LblVersion.Text = "새 버전:"
        '
        'LblFileSize
        '
        Me.LblFileSize.AutoSize = True
        Me.LblFileSize.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblFileSize.Location = New System.Drawing.Point(12, 68)
        Me.LblFileSize.Name = "LblFileSize"
        Me.LblFileSize.Size = New System.Drawing.Size(72, 17)
        Me.LblFileSize.TabIndex = 2
        Me.LblFileSize.Text = "파일 크기:"
        '
        'TxtSummary
        '
        Me.TxtSummary.BackColor = System.Drawing.Color.White
        Me.TxtSummary.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtSummary.Location = New System.Drawing.Point(15, 96)
        Me.TxtSummary.Multiline = True
        Me.TxtSummary.Name = "TxtSummary"
        Me.TxtSummary.ReadOnly = True
        Me.TxtSummary.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSummary.Size = New System.Drawing.Size(390, 120)
        Me.TxtSummary.TabIndex = 3
        Me.TxtSummary.TabStop = False
        '
        'BtnDownload
        '
        Me.BtnDownload.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDownload.Location = New System.Drawing.Point(205, 228)
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.Size = New System.Drawing.Size(110, 29)
        Me.BtnDownload.TabIndex = 4
        Me.BtnDownload.Text = "다운로드"
        Me.BtnDownload.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(321, 228)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(84, 29)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "닫기"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FrmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 270)
        Me.Controls.Add(Me.LblHeading)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblFileSize)
        Me.Controls.Add(Me.TxtSummary)
        Me.Controls.Add(Me.BtnDownload)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.SYNONIX.My.Resources.Resources.Gonggi
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "업데이트 알림"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblHeading As Label
    Friend WithEvents LblVersion As Label
    Friend WithEvents LblFileSize As Label
    Friend WithEvents TxtSummary As TextBox
    Friend WithEvents BtnDownload As Button
    Friend WithEvents BtnClose As Button
End Class
