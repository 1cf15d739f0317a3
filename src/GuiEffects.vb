Friend Module GuiEffects
    ''' <summary>
    ''' The scale of the screen against the 96 DPI that the layouts are drawn at.
    ''' </summary>
    Public Function DpiSize(g As Graphics) As Double
        Return g.DpiX / 96
    End Function
End Module
