<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WeatherForecastDisplay
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Me.PbxWindDirection = New System.Windows.Forms.PictureBox()
        Me.LblDay = New System.Windows.Forms.Label()
        Me.LblWindSpeed = New System.Windows.Forms.Label()
        Me.LblHumidity = New System.Windows.Forms.Label()
        Me.LblPrecipitation = New System.Windows.Forms.Label()
        Me.LblTemperature = New System.Windows.Forms.Label()
        Me.LblConditionText = New System.Windows.Forms.Label()
        Me.PbxConditionImage = New System.Windows.Forms.PictureBox()
        Me.LblHour = New System.Windows.Forms.Label()
        CType(Me.PbxWindDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbxConditionImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbxWindDirection
        '
        Me.PbxWindDirection.Image = My.Resources.Resources.WD_NW
        Me.PbxWindDirection.Location = New System.Drawing.Point(0, 227)
        Me.PbxWindDirection.Name = "PbxWindDirection"
        Me.PbxWindDirection.Size = New System.Drawing.Size(94, 103)
        Me.PbxWindDirection.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbxWindDirection.TabIndex = 9
        Me.PbxWindDirection.TabStop = False
        '
        'LblDay
        '
        Me.LblDay.Font = New System.Drawing.Font("Microsoft NeoGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDay.Location = New System.Drawing.Point(3, 22)
        Me.LblDay.Name = "LblDay"
        Me.LblDay.Size = New System.Drawing.Size(88, 21)
        Me.LblDay.TabIndex = 8
        Me.LblDay.Text = "Day"
        Me.LblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWindSpeed
        '
        Me.LblWindSpeed.AutoSize = True
        Me.LblWindSpeed.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWindSpeed.Location = New System.Drawing.Point(4, 201)
        Me.LblWindSpeed.Name = "LblWindSpeed"
        Me.LblWindSpeed.Size = New System.Drawing.Size(66, 17)
        Me.LblWindSpeed.TabIndex = 6
        Me.LblWindSpeed.Text = "풍속 (m/s)"
        '
        'LblHumidity
        '
        Me.LblHumidity.AutoSize = True
        Me.LblHumidity.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHumidity.Location = New System.Drawing.Point(4, 177)
        Me.LblHumidity.Name = "LblHumidity"
        Me.LblHumidity.Size = New System.Drawing.Size(55, 17)
        Me.LblHumidity.TabIndex = 5
        Me.LblHumidity.Text = "습도 (%)"
        '
        'LblPrecipitation
        '
        Me.LblPrecipitation.AutoSize = True
        Me.LblPrecipitation.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecipitation.Location = New System.Drawing.Point(3, 153)
        Me.LblPrecipitation.Name = "LblPrecipitation"
        Me.LblPrecipitation.Size = New System.Drawing.Size(83, 17)
        Me.LblPrecipitation.TabIndex = 4
        Me.LblPrecipitation.Text = "강수 확률 (%)"
        '
        'LblTemperature
        '
        Me.LblTemperature.AutoSize = True
        Me.LblTemperature.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemperature.Location = New System.Drawing.Point(3, 129)
        Me.LblTemperature.Name = "LblTemperature"
        Me.LblTemperature.Size = New System.Drawing.Size(56, 17)
        Me.LblTemperature.TabIndex = 3
        Me.LblTemperature.Text = "온도 (℃)"
        '
        'LblConditionText
        '
        Me.LblConditionText.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConditionText.Location = New System.Drawing.Point(3, 97)
        Me.LblConditionText.Name = "LblConditionText"
        Me.LblConditionText.Size = New System.Drawing.Size(88, 18)
        Me.LblConditionText.TabIndex = 2
        Me.LblConditionText.Text = "Condition"
        Me.LblConditionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PbxConditionImage
        '
        Me.PbxConditionImage.Image = My.Resources.Resources.SunnyDay
        Me.PbxConditionImage.Location = New System.Drawing.Point(22, 47)
        Me.PbxConditionImage.Name = "PbxConditionImage"
        Me.PbxConditionImage.Size = New System.Drawing.Size(50, 50)
        Me.PbxConditionImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbxConditionImage.TabIndex = 1
        Me.PbxConditionImage.TabStop = False
        '
        'LblHour
        '
        Me.LblHour.Font = New System.Drawing.Font("Segoe UI Variable Display Semib", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHour.Location = New System.Drawing.Point(3, 2)
        Me.LblHour.Name = "LblHour"
        Me.LblHour.Size = New System.Drawing.Size(88, 20)
        Me.LblHour.TabIndex = 0
        Me.LblHour.Text = "Hour"
        Me.LblHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WeatherForecastDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.PbxWindDirection)
        Me.Controls.Add(Me.LblDay)
        Me.Controls.Add(Me.LblHour)
        Me.Controls.Add(Me.LblWindSpeed)
        Me.Controls.Add(Me.PbxConditionImage)
        Me.Controls.Add(Me.LblHumidity)
        Me.Controls.Add(Me.LblConditionText)
        Me.Controls.Add(Me.LblPrecipitation)
        Me.Controls.Add(Me.LblTemperature)
        Me.Name = "WeatherForecastDisplay"
        Me.Size = New System.Drawing.Size(94, 330)
        CType(Me.PbxWindDirection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbxConditionImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PbxWindDirection As PictureBox
    Friend WithEvents LblDay As Label
    Friend WithEvents LblWindSpeed As Label
    Friend WithEvents LblHumidity As Label
    Friend WithEvents LblPrecipitation As Label
    Friend WithEvents LblTemperature As Label
    Friend WithEvents LblConditionText As Label
    Friend WithEvents PbxConditionImage As PictureBox
    Friend WithEvents LblHour As Label
End Class
