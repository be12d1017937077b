' Stands in for two things that Mono's Windows Forms does otherwise than .NET, so that Form1
' behaves here as it does on Windows:
' - NotifyIcon ignores the container that it is given, so disposing Form1 never removed the tray
'   icon, and its finalizer later hung or crashed the program at exit;
' - Load is raised again each time the window's handle is made anew (setting ShowInTaskbar does
'   that), which would add the About window's texts to its labels once more.
Partial Class Form1
    Private loadRaised As Boolean

    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        NotifyIcon1.Dispose()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If loadRaised Then Return
        loadRaised = True
        MyBase.OnLoad(e)
    End Sub
End Class
