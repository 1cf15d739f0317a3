Public Class FrmMessageBox
    Inherits Form
    Public Sub New(content As CustomMessageBox)
    End Sub
End Class
