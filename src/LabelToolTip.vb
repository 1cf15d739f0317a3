Public Class LabelToolTip
    Inherits System.ComponentModel.Component
    Public Property IdleText As String
    Public Property OutputLabel As ToolStripStatusLabel
    Public Sub New(container As System.ComponentModel.IContainer)
        container?.Add(Me)
    End Sub
    Public Sub SetTipText(control As Control, text As String)
    End Sub
End Class
