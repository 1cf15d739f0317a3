Imports System.Runtime.InteropServices

Module ModifyProgressBarColor

    'Call this function to change progress bar color to red from green.
    Public Sub SetProgressBarState(pBar As ProgressBar, state As Integer)
        Const WM_USER As Integer = &H400
        Const PBM_SETSTATE As Integer = (WM_USER + 16)
        ' PBM_SETSTATE is WM_USER + 16, &H410; the state travels in wParam and lParam stays zero.
        SendMessage(pBar.Handle, PBM_SETSTATE, CType(state, IntPtr), IntPtr.Zero)
    End Sub
    <DllImport("user32.dll", CharSet:=CharSet.Auto)>
    Private Function SendMessage(hWnd As IntPtr, Msg As UInteger, w As IntPtr, l As IntPtr) As IntPtr
    End Function
End Module
