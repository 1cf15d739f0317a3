''' <summary>
''' Writes the tip text of the control under the mouse into OutputLabel, and IdleText when the
''' mouse leaves it, in place of a pop-up tool tip.
''' </summary>
Public Class LabelToolTip
    Inherits System.ComponentModel.Component
    Public Property IdleText As String
    Public Property OutputLabel As ToolStripStatusLabel
    Public Sub New(container As System.ComponentModel.IContainer)
        container?.Add(Me)
    End Sub

    ''' <summary>
    ''' OutputLabel and IdleText are read only when the mouse moves, because the designer sets
    ''' them after the tips. An empty text means the control has no tip, so IdleText stays.
    ''' </summary>
    Public Sub SetTipText(control As Control, text As String)
        AddHandler control.MouseEnter, Sub() OutputLabel.Text = If(text = "", IdleText, text)
        AddHandler control.MouseLeave, Sub() OutputLabel.Text = IdleText
    End Sub
End Class
