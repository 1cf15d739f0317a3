Public Class FrmUpdate
    Inherits Form
End Class
