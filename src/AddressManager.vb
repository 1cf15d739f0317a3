Friend Module AddressManager
    ''' <summary>
    ''' The street address of the sensor's last position; Nothing when there is none.
    ''' </summary>
    Public LastAddress As String
End Module
