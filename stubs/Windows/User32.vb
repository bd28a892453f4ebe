' Stand-in for the two user32.dll functions the program calls (user32 cannot be loaded here).
' The module is in the global namespace, so the program's unqualified calls find it.

Public Module User32StandIn

    ''' <summary>Locking a window's redraw is not needed here: nothing is done.</summary>
    Public Function LockWindowUpdate(hWndLock As IntPtr) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only WM_SETREDRAW (11) is understood: wParam 0 suspends the layout of the control whose
    ''' handle is given, any other wParam resumes it and repaints. Other messages do nothing.
    ''' </summary>
    Public Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        Dim target As Control = Control.FromHandle(hWnd)
        If Msg = 11 AndAlso target IsNot Nothing Then
            If wParam = IntPtr.Zero Then
                target.SuspendLayout()
            Else
                target.ResumeLayout()
                target.Invalidate()
            End If
        End If
        Return IntPtr.Zero
    End Function

End Module
