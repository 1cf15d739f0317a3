<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMessageBox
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
        Me.PbxIcon = New System.Windows.Forms.PictureBox()
        Me.LblHeading = New System.Windows.Forms.Label()
        Me.LblBody = New System.Windows.Forms.Label()
        Me.FlpButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnNo = New System.Windows.Forms.Button()
        Me.BtnYes = New System.Windows.Forms.Button()
        CType(Me.PbxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbxIcon
        '
        Me.PbxIcon.Location = New System.Drawing.Point(24, 24)
        Me.PbxIcon.Margin = New System.Windows.Forms.Padding(4)
        Me.PbxIcon.Name = "PbxIcon"
        Me.PbxIcon.Size = New System.Drawing.Size(48, 48)
        Me.PbxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbxIcon.TabIndex = 0
        Me.PbxIcon.TabStop = False
        '
        'LblHeading
        '
        Me.LblHeading.Font = New System.Drawing.Font("Microsoft NeoGothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblHeading.Location = New System.Drawing.Point(88, 24)
        Me.LblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHeading.Name = "LblHeading"
        Me.LblHeading.Size = New System.Drawing.Size(420, 34)
        Me.LblHeading.TabIndex = 1
        Me.LblHeading.Text = "제목"
        Me.LblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBody
        '
        Me.LblBody.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!)
        Me.LblBody.Location = New System.Drawing.Point(88, 64)
        Me.LblBody.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBody.Name = "LblBody"
        Me.LblBody.Size = New System.Drawing.Size(420, 96)
        Me.LblBody.TabIndex = 2
        Me.LblBody.Text = "내용"
        '
        'FlpButtons
        '
        Me.FlpButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.FlpButtons.Controls.Add(Me.BtnCancel)
        Me.FlpButtons.Controls.Add(Me.BtnOk)
        Me.FlpButtons.Controls.Add(Me.BtnNo)
        Me.FlpButtons.Controls.Add(Me.BtnYes)
        Me.FlpButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlpButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlpButtons.Location = New System.Drawing.Point(0, 176)
        Me.FlpButtons.Margin = New System.Windows.Forms.Padding(4)
        Me.FlpButtons.Name = "FlpButtons"
        Me.FlpButtons.Padding = New System.Windows.Forms.Padding(12, 10, 12, 10)
        Me.FlpButtons.Size = New System.Drawing.Size(530, 64)
        Me.FlpButtons.TabIndex = 3
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 36)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "취소"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 36)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "확인"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnNo
        '
        Me.BtnNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.BtnNo.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Size = New System.Drawing.Size(100, 36)
        Me.BtnNo.TabIndex = 3
        Me.BtnNo.Text = "아니요"
        Me.BtnNo.UseVisualStyleBackColor = True
        '
        'BtnYes
        '
        Me.BtnYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.BtnYes.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnYes.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnYes.Name = "BtnYes"
        Me.BtnYes.Size = New System.Drawing.Size(100, 36)
        Me.BtnYes.TabIndex = 2
        Me.BtnYes.Text = "예"
        Me.BtnYes.UseVisualStyleBackColor = True
        '
        'FrmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(530, 240)
        Me.Controls.Add(Me.PbxIcon)
        Me.Controls.Add(Me.LblHeading)
        Me.Controls.Add(Me.LblBody)
        Me.Controls.Add(Me.FlpButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Global.SYNONIX.My.Resources.Resources.Gonggi
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMessageBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SYNONIX"
        CType(Me.PbxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PbxIcon As PictureBox
    Friend WithEvents LblHeading As Label
    Friend WithEvents LblBody As Label
    Friend WithEvents FlpButtons As FlowLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents BtnNo As Button
    Friend WithEvents BtnYes As Button
End Class
