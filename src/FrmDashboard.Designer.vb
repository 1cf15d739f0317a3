<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDashboard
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
        Me.PnlTabHeader = New System.Windows.Forms.Panel()
        Me.TabSensor = New SYNONIX.TabHeaderButton()
        Me.TabStats = New SYNONIX.TabHeaderButton()
        Me.TabWeather = New SYNONIX.TabHeaderButton()
        Me.BtnNotice = New System.Windows.Forms.Button()
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.PnlSensor = New System.Windows.Forms.Panel()
        Me.LblPm25Caption = New System.Windows.Forms.Label()
        Me.LblPm25 = New System.Windows.Forms.Label()
        Me.PbxPm25 = New System.Windows.Forms.PictureBox()
        Me.LblPm25Grade = New System.Windows.Forms.Label()
        Me.LblPm10Caption = New System.Windows.Forms.Label()
        Me.LblPm10 = New System.Windows.Forms.Label()
        Me.PbxPm10 = New System.Windows.Forms.PictureBox()
        Me.LblPm10Grade = New System.Windows.Forms.Label()
        Me.LblTemperatureCaption = New System.Windows.Forms.Label()
        Me.LblTemperature = New System.Windows.Forms.Label()
        Me.LblMeasuredTime = New System.Windows.Forms.Label()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.PnlStats = New System.Windows.Forms.Panel()
        Me.ChartRealtime = New LiveCharts.WinForms.CartesianChart()
        Me.ChartDaily = New LiveCharts.WinForms.CartesianChart()
        Me.ChartWeekly = New LiveCharts.WinForms.CartesianChart()
        Me.PnlWeather = New System.Windows.Forms.Panel()
        Me.FlpWeather = New System.Windows.Forms.FlowLayoutPanel()
        Me.WfdRowNames = New SYNONIX.WeatherForecastDisplay()
        Me.ChartWeather = New LiveCharts.WinForms.CartesianChart()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblStatusSensor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblStatusWeather = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WeatherIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TabHeaderManager1 = New SYNONIX.TabHeaderManager(Me.components)
        Me.TmrRealtime = New System.Windows.Forms.Timer(Me.components)
        Me.TmrHalfHour = New System.Windows.Forms.Timer(Me.components)
        Me.TmrWeather = New System.Windows.Forms.Timer(Me.components)
        Me.PnlTabHeader.SuspendLayout()
        Me.PnlSensor.SuspendLayout()
        CType(Me.PbxPm25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbxPm10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlStats.SuspendLayout()
        Me.PnlWeather.SuspendLayout()
        Me.FlpWeather.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlTabHeader
        '
        Me.PnlTabHeader.Controls.Add(Me.TabSensor)
        Me.PnlTabHeader.Controls.Add(Me.TabStats)
        Me.PnlTabHeader.Controls.Add(Me.TabWeather)
        Me.PnlTabHeader.Controls.Add(Me.BtnNotice)
        Me.PnlTabHeader.Controls.Add(Me.BtnSettings)
        Me.PnlTabHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabHeader.Name = "PnlTabHeader"
        Me.PnlTabHeader.Size = New System.Drawing.Size(900, 40)
        Me.PnlTabHeader.TabIndex = 0
        '
        'TabSensor
        '
        Me.TabSensor.DisplayText = "측정 정보"
        Me.TabSensor.DisplayTextIcon = ChrW(&HE957)
        Me.TabSensor.Location = New System.Drawing.Point(8, 4)
        Me.TabSensor.Name = "TabSensor"
        Me.TabSensor.Size = New System.Drawing.Size(120, 32)
        Me.TabSensor.TabIndex = 0
        '
        'TabStats
        '
        Me.TabStats.DisplayText = "통계"
        Me.TabStats.DisplayTextIcon = ChrW(&HE9D2)
        Me.TabStats.Location = New System.Drawing.Point(132, 4)
        Me.TabStats.Name = "TabStats"
        Me.TabStats.Size = New System.Drawing.Size(120, 32)
        Me.TabStats.TabIndex = 1
        '
        'TabWeather
        '
        Me.TabWeather.DisplayText = "날씨"
        Me.TabWeather.DisplayTextIcon = ChrW(&HE753)
        Me.TabWeather.Location = New System.Drawing.Point(256, 4)
        Me.TabWeather.Name = "TabWeather"
        Me.TabWeather.Size = New System.Drawing.Size(120, 32)
        Me.TabWeather.TabIndex = 2
        '
        'BtnNotice
        '
        Me.BtnNotice.Location = New System.Drawing.Point(680, 6)
        Me.BtnNotice.Name = "BtnNotice"
        Me.BtnNotice.Size = New System.Drawing.Size(110, 28)
        Me.BtnNotice.TabIndex = 3
        Me.BtnNotice.Text = "알림"
        Me.BtnNotice.UseVisualStyleBackColor = False
        '
        'BtnSettings
        '
        Me.BtnSettings.Location = New System.Drawing.Point(796, 6)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(94, 28)
        Me.BtnSettings.TabIndex = 4
        Me.BtnSettings.Text = "설정"
        Me.BtnSettings.UseVisualStyleBackColor = True
        '
        'PnlSensor
        '
        Me.PnlSensor.Controls.Add(Me.LblPm25Caption)
        Me.PnlSensor.Controls.Add(Me.LblPm25)
        Me.PnlSensor.Controls.Add(Me.PbxPm25)
        Me.PnlSensor.Controls.Add(Me.LblPm25Grade)
        Me.PnlSensor.Controls.Add(Me.LblPm10Caption)
        Me.PnlSensor.Controls.Add(Me.LblPm10)
        Me.PnlSensor.Controls.Add(Me.PbxPm10)
        Me.PnlSensor.Controls.Add(Me.LblPm10Grade)
        Me.PnlSensor.Controls.Add(Me.LblTemperatureCaption)
        Me.PnlSensor.Controls.Add(Me.LblTemperature)
        Me.PnlSensor.Controls.Add(Me.LblMeasuredTime)
        Me.PnlSensor.Controls.Add(Me.LblAddress)
        Me.PnlSensor.Location = New System.Drawing.Point(0, 40)
        Me.PnlSensor.Name = "PnlSensor"
        Me.PnlSensor.Size = New System.Drawing.Size(900, 500)
        Me.PnlSensor.TabIndex = 1
        '
        'LblPm25Caption
        '
        Me.LblPm25Caption.Location = New System.Drawing.Point(40, 20)
        Me.LblPm25Caption.Name = "LblPm25Caption"
        Me.LblPm25Caption.Size = New System.Drawing.Size(250, 30)
        Me.LblPm25Caption.Text = "초미세먼지 (PM2.5, µg/m³)"
        '
        'LblPm25
        '
        Me.LblPm25.Font = New System.Drawing.Font("Microsoft NeoGothic", 24.0!, System.Drawing.FontStyle.Bold)
        Me.LblPm25.Location = New System.Drawing.Point(40, 50)
        Me.LblPm25.Name = "LblPm25"
        Me.LblPm25.Size = New System.Drawing.Size(250, 50)
        Me.LblPm25.Text = "-"
        '
        'PbxPm25
        '
        Me.PbxPm25.Location = New System.Drawing.Point(40, 110)
        Me.PbxPm25.Name = "PbxPm25"
        Me.PbxPm25.Size = New System.Drawing.Size(160, 160)
        Me.PbxPm25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbxPm25.TabStop = False
        '
        'LblPm25Grade
        '
        Me.LblPm25Grade.Font = New System.Drawing.Font("Microsoft NeoGothic", 14.25!)
        Me.LblPm25Grade.Location = New System.Drawing.Point(40, 280)
        Me.LblPm25Grade.Name = "LblPm25Grade"
        Me.LblPm25Grade.Size = New System.Drawing.Size(250, 30)
        '
        'LblPm10Caption
        '
        Me.LblPm10Caption.Location = New System.Drawing.Point(340, 20)
        Me.LblPm10Caption.Name = "LblPm10Caption"
        Me.LblPm10Caption.Size = New System.Drawing.Size(250, 30)
        Me.LblPm10Caption.Text = "미세먼지 (PM10, µg/m³)"
        '
        'LblPm10
        '
        Me.LblPm10.Font = New System.Drawing.Font("Microsoft NeoGothic", 24.0!, System.Drawing.FontStyle.Bold)
        Me.LblPm10.Location = New System.Drawing.Point(340, 50)
        Me.LblPm10.Name = "LblPm10"
        Me.LblPm10.Size = New System.Drawing.Size(250, 50)
        Me.LblPm10.Text = "-"
        '
        'PbxPm10
        '
        Me.PbxPm10.Location = New System.Drawing.Point(340, 110)
        Me.PbxPm10.Name = "PbxPm10"
        Me.PbxPm10.Size = New System.Drawing.Size(160, 160)
        Me.PbxPm10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbxPm10.TabStop = False
        '
        'LblPm10Grade
        '
        Me.LblPm10Grade.Font = New System.Drawing.Font("Microsoft NeoGothic", 14.25!)
        Me.LblPm10Grade.Location = New System.Drawing.Point(340, 280)
        Me.LblPm10Grade.Name = "LblPm10Grade"
        Me.LblPm10Grade.Size = New System.Drawing.Size(250, 30)
        '
        'LblTemperatureCaption
        '
        Me.LblTemperatureCaption.Location = New System.Drawing.Point(640, 20)
        Me.LblTemperatureCaption.Name = "LblTemperatureCaption"
        Me.LblTemperatureCaption.Size = New System.Drawing.Size(220, 30)
        Me.LblTemperatureCaption.Text = "온도 (℃)"
        '
        'LblTemperature
        '
        Me.LblTemperature.Font = New System.Drawing.Font("Microsoft NeoGothic", 24.0!, System.Drawing.FontStyle.Bold)
        Me.LblTemperature.Location = New System.Drawing.Point(640, 50)
        Me.LblTemperature.Name = "LblTemperature"
        Me.LblTemperature.Size = New System.Drawing.Size(220, 50)
        Me.LblTemperature.Text = "-"
        '
        'LblMeasuredTime
        '
        Me.LblMeasuredTime.Location = New System.Drawing.Point(40, 340)
        Me.LblMeasuredTime.Name = "LblMeasuredTime"
        Me.LblMeasuredTime.Size = New System.Drawing.Size(820, 30)
        '
        'LblAddress
        '
        Me.LblAddress.Location = New System.Drawing.Point(40, 380)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(820, 30)
        '
        'PnlStats
        '
        Me.PnlStats.Controls.Add(Me.ChartRealtime)
        Me.PnlStats.Controls.Add(Me.ChartDaily)
        Me.PnlStats.Controls.Add(Me.ChartWeekly)
        Me.PnlStats.Location = New System.Drawing.Point(0, 40)
        Me.PnlStats.Name = "PnlStats"
        Me.PnlStats.Size = New System.Drawing.Size(900, 500)
        Me.PnlStats.TabIndex = 2
        '
        'ChartRealtime
        '
        Me.ChartRealtime.Location = New System.Drawing.Point(10, 10)
        Me.ChartRealtime.Name = "ChartRealtime"
        Me.ChartRealtime.Size = New System.Drawing.Size(880, 155)
        '
        'ChartDaily
        '
        Me.ChartDaily.Location = New System.Drawing.Point(10, 172)
        Me.ChartDaily.Name = "ChartDaily"
        Me.ChartDaily.Size = New System.Drawing.Size(880, 155)
        '
        'ChartWeekly
        '
        Me.ChartWeekly.Location = New System.Drawing.Point(10, 334)
        Me.ChartWeekly.Name = "ChartWeekly"
        Me.ChartWeekly.Size = New System.Drawing.Size(880, 155)
        '
        'PnlWeather
        '
        Me.PnlWeather.Controls.Add(Me.FlpWeather)
        Me.PnlWeather.Controls.Add(Me.ChartWeather)
        Me.PnlWeather.Location = New System.Drawing.Point(0, 40)
        Me.PnlWeather.Name = "PnlWeather"
        Me.PnlWeather.Size = New System.Drawing.Size(900, 500)
        Me.PnlWeather.TabIndex = 3
        '
        'FlpWeather
        '
        Me.FlpWeather.AutoScroll = True
        Me.FlpWeather.Controls.Add(Me.WfdRowNames)
        Me.FlpWeather.Location = New System.Drawing.Point(0, 0)
        Me.FlpWeather.Name = "FlpWeather"
        Me.FlpWeather.Size = New System.Drawing.Size(900, 350)
        Me.FlpWeather.WrapContents = False
        '
        'WfdRowNames
        '
        Me.WfdRowNames.IsLabelControl = True
        Me.WfdRowNames.Name = "WfdRowNames"
        Me.WfdRowNames.Size = New System.Drawing.Size(94, 330)
        '
        'ChartWeather
        '
        Me.ChartWeather.Location = New System.Drawing.Point(10, 355)
        Me.ChartWeather.Name = "ChartWeather"
        Me.ChartWeather.Size = New System.Drawing.Size(880, 140)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatusSensor, Me.LblStatusWeather})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(900, 24)
        Me.StatusStrip1.TabIndex = 4
        '
        'LblStatusSensor
        '
        Me.LblStatusSensor.Name = "LblStatusSensor"
        Me.LblStatusSensor.Size = New System.Drawing.Size(420, 19)
        '
        'LblStatusWeather
        '
        Me.LblStatusWeather.Name = "LblStatusWeather"
        Me.LblStatusWeather.Size = New System.Drawing.Size(420, 19)
        '
        'WeatherIcon
        '
        Me.WeatherIcon.Text = "날씨"
        '
        'TmrRealtime
        '
        Me.TmrRealtime.Interval = 60000
        '
        'TmrHalfHour
        '
        Me.TmrHalfHour.Interval = 1800000
        '
        'TmrWeather
        '
        Me.TmrWeather.Interval = 3600000
        '
        'FrmDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 564)
        Me.Controls.Add(Me.PnlTabHeader)
        Me.Controls.Add(Me.PnlSensor)
        Me.Controls.Add(Me.PnlStats)
        Me.Controls.Add(Me.PnlWeather)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.SYNONIX.My.Resources.Resources.Gonggi
        Me.MaximizeBox = False
        Me.Name = "FrmDashboard"
        Me.Text = "SYNONIX"
        Me.PnlTabHeader.ResumeLayout(False)
        Me.PnlSensor.ResumeLayout(False)
        CType(Me.PbxPm25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbxPm10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlStats.ResumeLayout(False)
        Me.PnlWeather.ResumeLayout(False)
        Me.FlpWeather.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnlTabHeader As Panel
    Friend WithEvents TabSensor As TabHeaderButton
    Friend WithEvents TabStats As TabHeaderButton
    Friend WithEvents TabWeather As TabHeaderButton
    Friend WithEvents BtnNotice As Button
    Friend WithEvents BtnSettings As Button
    Friend WithEvents PnlSensor As Panel
    Friend WithEvents LblPm25Caption As Label
    Friend WithEvents LblPm25 As Label
    Friend WithEvents PbxPm25 As PictureBox
    Friend WithEvents LblPm25Grade As Label
    Friend WithEvents LblPm10Caption As Label
    Friend WithEvents LblPm10 As Label
    Friend WithEvents PbxPm10 As PictureBox
    Friend WithEvents LblPm10Grade As Label
    Friend WithEvents LblTemperatureCaption As Label
    Friend WithEvents LblTemperature As Label
    Friend WithEvents LblMeasuredTime As Label
    Friend WithEvents LblAddress As Label
    Friend WithEvents PnlStats As Panel
    Friend WithEvents ChartRealtime As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ChartDaily As LiveCharts.WinForms.CartesianChart
    Friend WithEvents ChartWeekly As LiveCharts.WinForms.CartesianChart
    Friend WithEvents PnlWeather As Panel
    Friend WithEvents FlpWeather As FlowLayoutPanel
    Friend WithEvents WfdRowNames As WeatherForecastDisplay
    Friend WithEvents ChartWeather As LiveCharts.WinForms.CartesianChart
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents LblStatusSensor As ToolStripStatusLabel
    Friend WithEvents LblStatusWeather As ToolStripStatusLabel
    Friend WithEvents WeatherIcon As NotifyIcon
    Friend WithEvents TabHeaderManager1 As TabHeaderManager
    Friend WithEvents TmrRealtime As Timer
    Friend WithEvents TmrHalfHour As Timer
    Friend WithEvents TmrWeather As Timer
End Class
