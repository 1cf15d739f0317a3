Public Class FrmSettings
    Inherits Form
    Public Property TimeZoneSelection As TimeZoneInfo
End Class
