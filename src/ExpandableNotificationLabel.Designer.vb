<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpandableNotificationLabel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblHeading = New System.Windows.Forms.Label()
        Me.LblBody = New System.Windows.Forms.Label()
        Me.LblToggleView = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblHeading
        '
        Me.LblHeading.Font = New System.Drawing.Font("Microsoft NeoGothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblHeading.Location = New System.Drawing.Point(0, 0)
        Me.LblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHeading.Name = "LblHeading"
        Me.LblHeading.Size = New System.Drawing.Size(450, 38)
        Me.LblHeading.TabIndex = 0
        Me.LblHeading.Text = "다람쥐 헌 쳇바퀴에 타고파."
        Me.LblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBody
        '
        Me.LblBody.Font = New System.Drawing.Font("Microsoft NeoGothic", 9.75!)
        Me.LblBody.Location = New System.Drawing.Point(0, 38)
        Me.LblBody.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBody.Name = "LblBody"
        Me.LblBody.Size = New System.Drawing.Size(488, 100)
        Me.LblBody.TabIndex = 2
        Me.LblBody.Text = "키스의 고유 조건은 입술끼리 만나야 하고 특별한 기술은 필요치 않다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "참나무 타는 소리와 야경만큼 밤의 여유를 표현해 주는 것도 없다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "추운 겨울에는 따뜻한 커피와 티를 마셔야지요."
        '
        'LblToggleView
        '
        Me.LblToggleView.Font = New System.Drawing.Font("Segoe Fluent Icons", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblToggleView.Location = New System.Drawing.Point(450, 0)
        Me.LblToggleView.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblToggleView.Name = "LblToggleView"
        Me.LblToggleView.Size = New System.Drawing.Size(38, 38)
        Me.LblToggleView.TabIndex = 1
        Me.LblToggleView.Text = "X"
        Me.LblToggleView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExpandableNotificationLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.LblToggleView)
        Me.Controls.Add(Me.LblHeading)
        Me.Controls.Add(Me.LblBody)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ExpandableNotificationLabel"
        Me.Size = New System.Drawing.Size(488, 138)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblHeading As Label
    Friend WithEvents LblBody As Label
    Friend WithEvents LblToggleView As Label
End Class
