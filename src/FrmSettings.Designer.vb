<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings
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
        Me.GbxTimeZone = New System.Windows.Forms.GroupBox()
        Me.LblTimeZoneName = New System.Windows.Forms.Label()
        Me.LblTimeZoneOffset = New System.Windows.Forms.Label()
        Me.BtnTimeZone = New System.Windows.Forms.Button()
        Me.GbxWeatherIcon = New System.Windows.Forms.GroupBox()
        Me.ChkWeatherIcon = New System.Windows.Forms.CheckBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.GbxTimeZone.SuspendLayout()
        Me.GbxWeatherIcon.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbxTimeZone
        '
        Me.GbxTimeZone.Controls.Add(Me.LblTimeZoneName)
        Me.GbxTimeZone.Controls.Add(Me.LblTimeZoneOffset)
        Me.GbxTimeZone.Controls.Add(Me.BtnTimeZone)
        Me.GbxTimeZone.Font = New System.Drawing.Font("Microsoft NeoGothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GbxTimeZone.Location = New System.Drawing.Point(12, 12)
        Me.GbxTimeZone.Name = "GbxTimeZone"
        Me.GbxTimeZone.Size = New System.Drawing.Size(484, 96)
        Me.GbxTimeZone.TabIndex = 0
        Me.GbxTimeZone.TabStop = False
        Me.GbxTimeZone.Text = "시간 표시 기준"
        '
        'LblTimeZoneName
        '
        Me.LblTimeZoneName.AutoEllipsis = True
        Me.LblTimeZoneName.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblTimeZoneName.Location = New System.Drawing.Point(12, 30)
        Me.LblTimeZoneName.Name = "LblTimeZoneName"
        Me.LblTimeZoneName.Size = New System.Drawing.Size(340, 22)
        Me.LblTimeZoneName.TabIndex = 0
        Me.LblTimeZoneName.Text = "시간대"
        '
        'LblTimeZoneOffset
        '
        Me.LblTimeZoneOffset.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblTimeZoneOffset.Location = New System.Drawing.Point(12, 58)
        Me.LblTimeZoneOffset.Name = "LblTimeZoneOffset"
        Me.LblTimeZoneOffset.Size = New System.Drawing.Size(340, 22)
        Me.LblTimeZoneOffset.TabIndex = 1
        Me.LblTimeZoneOffset.Text = "UTC"
        '
        'BtnTimeZone
        '
        Me.BtnTimeZone.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTimeZone.Location = New System.Drawing.Point(366, 38)
        Me.BtnTimeZone.Name = "BtnTimeZone"
        Me.BtnTimeZone.Size = New System.Drawing.Size(106, 29)
        Me.BtnTimeZone.TabIndex = 2
        Me.BtnTimeZone.Text = "변경..."
        Me.BtnTimeZone.UseVisualStyleBackColor = True
        '
        'GbxWeatherIcon
        '
        Me.GbxWeatherIcon.Controls.Add(Me.ChkWeatherIcon)
        Me.GbxWeatherIcon.Font = New System.Drawing.Font("Microsoft NeoGothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GbxWeatherIcon.Location = New System.Drawing.Point(12, 118)
        Me.GbxWeatherIcon.Name = "GbxWeatherIcon"
        Me.GbxWeatherIcon.Size = New System.Drawing.Size(484, 64)
        Me.GbxWeatherIcon.TabIndex = 1
        Me.GbxWeatherIcon.TabStop = False
        Me.GbxWeatherIcon.Text = "알림 영역"
        '
        'ChkWeatherIcon
        '
        Me.ChkWeatherIcon.AutoSize = True
        Me.ChkWeatherIcon.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChkWeatherIcon.Location = New System.Drawing.Point(15, 30)
        Me.ChkWeatherIcon.Name = "ChkWeatherIcon"
        Me.ChkWeatherIcon.Size = New System.Drawing.Size(260, 21)
        Me.ChkWeatherIcon.TabIndex = 0
        Me.ChkWeatherIcon.Text = "알림 영역에 날씨 아이콘 표시"
        Me.ChkWeatherIcon.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(316, 196)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 29)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "저장"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(412, 196)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(84, 29)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "취소"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(508, 238)
        Me.Controls.Add(Me.GbxTimeZone)
        Me.Controls.Add(Me.GbxWeatherIcon)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.SYNONIX.My.Resources.Resources.Gonggi
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "설정"
        Me.GbxTimeZone.ResumeLayout(False)
        Me.GbxWeatherIcon.ResumeLayout(False)
        Me.GbxWeatherIcon.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GbxTimeZone As GroupBox
    Friend WithEvents LblTimeZoneName As Label
    Friend WithEvents LblTimeZoneOffset As Label
    Friend WithEvents BtnTimeZone As Button
    Friend WithEvents GbxWeatherIcon As GroupBox
    Friend WithEvents ChkWeatherIcon As CheckBox
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnCancel As Button
End Class
