' Stands in for what Mono's NotifyIcon lacks: it ignores the container that it is given, so
' disposing Form1 never removes the tray icon, and its finalizer later hangs or crashes the
' program at exit. This hands the form's disposal on to the tray icon.
Partial Class Form1

    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        NotifyIcon1.Dispose()
    End Sub
End Class
