' Watches serial COM port availability from the system tray, polling the port list on each timer
' tick and reporting additions and removals in balloon tips. get_port_info fills the shared
' available array and the msg and list strings, first at load and then on every tick. The load
' call primes the array, so the first tick reports only real changes. A left click on the tray
' icon sets showballoon, so the next tick shows the current list even when nothing changed.
Imports System.IO.Ports
Public Class Form1
    Const PORTS As Integer = 40

    ''' <summary>
    ''' Index i records whether COM(i+1) was present at the previous poll; only indices 0 to PORTS-1
    ''' are read or written.
    ''' </summary>
    Dim available(PORTS) As Boolean
    Dim msg As String = ""          'Strings for changes in serial availabiliy from this sub
    Dim list As String = ""
    Dim showballoon As Boolean = False
    Dim flash As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialise available array that records previous serial port availability
        For i As Integer = 0 To PORTS - 1
            available(i) = False
        Next
        'Set Version and get initial info on serial ports
        Try
            ' CurrentVersion exists only for a ClickOnce-deployed run; otherwise the exception is
            ' caught and the label keeps its designer text.
            LabelVer.Text = "Version " & My.Application.Deployment.CurrentVersion.ToString
        Catch ex As System.Deployment.Application.InvalidDeploymentException

        End Try

        get_port_info(msg, list, available, PORTS)
        LabelOSFullName.Text &= My.Computer.Info.OSFullName
        LabelOSPlatform.Text &= My.Computer.Info.OSPlatform
        LabelOSVersion.Text &= My.Computer.Info.OSVersion
        LabelComputer.Text &= My.Computer.Name

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        get_port_info(msg, list, available, PORTS)
        If msg <> "" Or showballoon = True Then
            Dim title As String = list
            Dim body As String = msg

            ' Once the list reaches 59 characters, the title shows just the prefix and the numbers
            ' move to the body. Mid(list, 16) skips the 14-character prefix and its following
            ' space, so "Available COM: 1 3" yields "1 3".
            If title.Length >= 59 Then
                title = "Available COM:"
                body = Mid(list, 16) & vbCrLf & vbCrLf & msg
            End If

            ' The appended space keeps the body non-empty when a click forces a balloon with no
            ' changes, since ShowBalloonTip rejects empty text.
            NotifyIcon1.ShowBalloonTip(250, title, body & " ", ToolTipIcon.Info)
            showballoon = False
        End If
        ShowInTaskbar = False
        If Not Me.WindowState = FormWindowState.Minimized Then
            'refresh network status and change status label.
            LabelNetAvail.Text = IIf(My.Computer.Network.IsAvailable, "Online", "Offline")
            ' Cycles the label through twelve consecutive character codes, one per tick, only
            ' while the window is not minimized.
            LabelFlash.Text = Chr(183 + flash Mod 12)
            flash += 1
        End If
    End Sub

    ''' <summary>
    ''' A port name matches index i when the number after its first three characters equals i+1, so
    ''' "COM3" sets index 2. Names numbered above capacity, or not numeric (Val gives 0), never
    ''' match.
    ''' </summary>
    Private Sub get_port_info(ByRef msg As String, ByRef list As String, ByRef available() As Boolean, ByVal capacity As Integer)
        'check serial availability
        Dim change As Boolean
        Dim was As Boolean
        Dim isnow As Boolean
        Dim port As String
        msg = ""
        list = "Available COM:"
        For i As Integer = 0 To capacity - 1

            was = available(i)
            isnow = False
            For Each port In My.Computer.Ports.SerialPortNames()
                If i + 1 = Val(Mid(port, 4)) Then isnow = True
            Next
            available(i) = isnow

            Dim added As Boolean
            Dim removed As Boolean
            added = isnow And Not (was)
            removed = Not (isnow) And was
            change = Not (isnow = was)
            If change Then
                ' "COM" is written only before the first change, so adding COM3 and removing COM5
                ' gives "COM3 Added 5 Removed ".
                If msg = "" Then msg = "COM"
                If added Then msg &= (i + 1) & " Added " Else msg &= (i + 1) & " Removed "

            End If
            If isnow Then list = list & " " & (i + 1)
        Next
    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove
        Dim tooltiptext As String = list
        ' The tray text must stay under 64 characters: 59 kept, plus ".." and two spaces, makes
        ' 63.
        If Not (tooltiptext.Length < 59) Then
            tooltiptext = Microsoft.VisualBasic.Left(tooltiptext, 59) & ".."
        End If
        NotifyIcon1.Text = tooltiptext & "  "
    End Sub
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Me.WindowState = FormWindowState.Normal
    End Sub
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            showballoon = True
        End If
    End Sub

    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Me.Close()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHide.Click
        ' The next tick sets ShowInTaskbar back to False, leaving only the tray icon.
        Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub DeviceManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceManagerToolStripMenuItem.Click
        Dim failed As Boolean = False
        Try
            ' If launching cmd.exe throws, the Control Panel route below is tried instead.
            Shell("cmd.exe /C start C:\WINDOWS\system32\devmgmt.msc", AppWinStyle.NormalNoFocus)
        Catch ex As Exception
            failed = True
        End Try
        If failed Then
            Try
                Shell("C:\WINDOWS\system32\control.exe /name Microsoft.DeviceManager", AppWinStyle.NormalNoFocus)
            Catch ex As Exception
                MsgBox("Oops! - Dunno how to run device manager on this machine" & vbCrLf & vbCrLf & ex.Message)
            End Try
        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripMenuItem.Click
        Dim helpFile As String

        helpFile = My.Application.Info.DirectoryPath()
        ' The help PDF is expected beside the executable. Process.Start opens it with its
        ' associated viewer and throws Win32Exception when that fails.
        helpFile = helpFile & "\" + "comavail.pdf"
        Try
            Process.Start(helpFile)
        Catch Win32Ex As System.ComponentModel.Win32Exception
            MsgBox("Cannot open: " & helpFile)

        End Try
    End Sub

End Class
