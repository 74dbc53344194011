' Stand-in for GetCursorPos in user32.dll, the Windows DLL that modLuckyDays declared it from and
' that does not exist off Windows. Windows Forms gives the pointer's screen position instead
' (under Mono it reads it from the X display).
Module User32

    ''' <summary>
    ''' Fills lpPoint with the cursor position in screen coordinates and returns nonzero on success.
    ''' </summary>
    Public Function GetCursorPos(ByRef lpPoint As POINTAPI) As Integer
        lpPoint.X = Cursor.Position.X
        lpPoint.Y = Cursor.Position.Y
        Return 1
    End Function

End Module
