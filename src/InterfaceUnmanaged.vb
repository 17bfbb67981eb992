''' <summary>
''' Pauses and restores a control's repainting around bulk edits by sending Win32 messages.
''' SuspendRedraw turns drawing off and saves the event mask and, for a RichTextBox, its selection.
''' ResumeRedraw writes these back and turns drawing on. The saved values sit in module fields, so
''' each suspend needs its own resume before another control is suspended.
''' </summary>
Module InterfaceUnmanaged
    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As IntPtr) As IntPtr
    Private Const WM_SETREDRAW As Integer = &HB
    Private Const WM_USER As Integer = &H400
    Private Const EM_GETEVENTMASK As Integer = (WM_USER + 59)
    Private Const EM_SETEVENTMASK As Integer = (WM_USER + 69)

    Private iSelStart As Integer = Nothing
    Private iSelLength As Integer = Nothing
    Private eventmask As IntPtr = Nothing

    Public Sub SuspendRedraw(ByVal R As Object)
        If TypeOf R Is RichTextBox Then
            R.SuspendLayout()
        End If

        ' A wParam of 0 turns drawing off; ResumeRedraw sends 1 to turn it back on.
        SendMessage(R.Handle, WM_SETREDRAW, 0, System.IntPtr.Zero)
        eventmask = SendMessage(R.Handle, EM_GETEVENTMASK, 0, System.IntPtr.Zero)
        If TypeOf R Is RichTextBox Then
            iSelStart = R.SelectionStart
            iSelLength = R.SelectionLength
        End If
    End Sub

    Public Sub ResumeRedraw(ByVal R As Object)
        SendMessage(R.Handle, EM_SETEVENTMASK, 0, eventmask)
        If TypeOf R Is RichTextBox Then
            R.Select(iSelStart, iSelLength)
        End If
        ' Drawing comes back only after the selection is restored, so the reselect happens while
        ' painting is still off.
        SendMessage(R.Handle, WM_SETREDRAW, 1, System.IntPtr.Zero)
        If TypeOf R Is RichTextBox Then
            R.ResumeLayout()
            R.Invalidate()
        End If
    End Sub
End Module
