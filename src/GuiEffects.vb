Friend Module GuiEffects
    ''' <summary>
    ''' The scale of the screen against the 96 DPI that the layouts are drawn at. The Graphics is
    ''' made for this reading alone, so it is released here.
    ''' </summary>
    Public Function DpiSize(g As Graphics) As Double
        Using g
            Return g.DpiX / 96
        End Using
    End Function
End Module
