<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TabHeaderButton
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PnlIndicator = New System.Windows.Forms.Panel()
        Me.LblIcon = New System.Windows.Forms.Label()
        Me.LblText = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PnlIndicator
        '
        Me.PnlIndicator.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.PnlIndicator.ForeColor = System.Drawing.Color.Transparent
        Me.PnlIndicator.Location = New System.Drawing.Point(3, 29)
        Me.PnlIndicator.Name = "PnlIndicator"
        Me.PnlIndicator.Size = New System.Drawing.Size(113, 2)
        Me.PnlIndicator.TabIndex = 38
        '
        'LblIcon
        '
        Me.LblIcon.Font = New System.Drawing.Font("Segoe Fluent Icons", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIcon.Location = New System.Drawing.Point(0, 2)
        Me.LblIcon.Name = "LblIcon"
        Me.LblIcon.Size = New System.Drawing.Size(28, 24)
        Me.LblIcon.TabIndex = 39
        Me.LblIcon.Text = ChrW(&HE957)
        Me.LblIcon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblText
        '
        Me.LblText.Font = New System.Drawing.Font("Microsoft NeoGothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblText.ForeColor = System.Drawing.Color.Black
        Me.LblText.Location = New System.Drawing.Point(29, 0)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(91, 28)
        Me.LblText.TabIndex = 37
        Me.LblText.Text = "측정 정보"
        Me.LblText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabHeaderButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.PnlIndicator)
        Me.Controls.Add(Me.LblIcon)
        Me.Controls.Add(Me.LblText)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "TabHeaderButton"
        Me.Size = New System.Drawing.Size(120, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlIndicator As Panel
    Friend WithEvents LblIcon As Label
    Friend WithEvents LblText As Label
End Class
