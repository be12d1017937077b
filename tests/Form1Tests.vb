''' <summary>
''' Drives Form1 as the program does: Load, then Timer1's tick and the tray and menu handlers.
''' Each test gets its own folder of serial ports (see stubs/My/MyComputer.Ports.vb).
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' The field initializer runs before the constructor body. xUnit builds a new instance for each
    ''' test, so every test gets its own empty folder before SERIAL_PORTS_DIR is pointed at it.
    ''' </summary>
    Private ReadOnly ports As String = NewFolder()

    Public Sub New()
        ' The variable is process-wide, and SerialPortNames reads it on every access. Form1
        ' therefore sees this test's folder from its next port lookup on.
        Environment.SetEnvironmentVariable("SERIAL_PORTS_DIR", ports)
    End Sub

    Private Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>
    ''' Each name becomes an empty file, which SerialPortNames reports as a present port. Writing a
    ''' name that already exists leaves that port present.
    ''' </summary>
    Private Sub Plug(ParamArray names As String())
        For Each name As String In names
            File.WriteAllText(Path.Combine(ports, name), "")
        Next
    End Sub

    Private Shared Sub Raise(form As Form1, handler As String, Optional e As EventArgs = Nothing)
        ' The handlers are private instance methods taking (sender, e). The form is passed as the
        ' sender, and a missing e becomes EventArgs.Empty. If the name is misspelled, GetMethod
        ' returns Nothing and the call throws.
        GetType(Form1).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Field(form As Form1, name As String) As Object
        ' Reads a private field by name, which gives the tests Form1's inner state, such as msg,
        ' list and showballoon.
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Private Shared Function Loaded() As Form1
        Dim form As New Form1
        ' Calls the Load handler directly instead of showing the window, so the form reaches its
        ' start state without getting a window handle.
        Raise(form, "Form1_Load")
        Return form
    End Function

    <Fact>
    Public Sub StartMakesForm1TheMainForm()
        Dim app As New Global.AppRoot.My.MyApplication
        ' OnCreateMainForm is protected, so it is invoked by reflection. It assigns MainForm,
        ' which the test then reads through ApplicationContext.
        GetType(Global.AppRoot.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of Form1)(app.ApplicationContext.MainForm)
        Assert.True(app.SaveMySettingsOnExit)
        ' Disposing the form also disposes NotifyIcon1 through the Disposed handler in
        ' stubs/Form1.Mono.vb, so the tray icon does not outlive the test.
        app.ApplicationContext.MainForm.Dispose()
    End Sub

    <Fact>
    Public Sub AboutWindowShowsVersionAndSystemOnceHiddenToo()
        Dim info As New Devices.ComputerInfo
        Using form As New Form1
            ' Show raises Load for real. The tick after hiding sets ShowInTaskbar, which makes the
            ' handle anew, and the label checks below confirm that each text still appears only
            ' once.
            form.Show()
            Raise(form, "ButtonHide_Click")
            Application.DoEvents()
            Raise(form, "Timer1_Tick")
            Application.DoEvents()
            Assert.Equal("Version 0.0.0.0", form.LabelVer.Text)
            Assert.Equal("OS Full Name:   " & info.OSFullName, form.LabelOSFullName.Text)
            Assert.Equal("OS Platform:      " & info.OSPlatform, form.LabelOSPlatform.Text)
            Assert.Equal("OSVersion:        " & info.OSVersion, form.LabelOSVersion.Text)
            Assert.Equal("Computer:          " & Environment.MachineName, form.LabelComputer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HideAboutAndDoubleClickSetTheWindowState()
        Using form = Loaded()
            Raise(form, "ButtonHide_Click")
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
            Assert.True(form.ShowInTaskbar)
            ' LabelFlash is compared across ticks. It is expected to be unchanged while the window
            ' is minimized and changed once the window is Normal again.
            Dim glyph As String = form.LabelFlash.Text
            Raise(form, "Timer1_Tick")
            Assert.False(form.ShowInTaskbar)
            Assert.Equal(glyph, form.LabelFlash.Text)

            form.AboutToolStripMenuItem.PerformClick()
            Assert.Equal(FormWindowState.Normal, form.WindowState)
            Raise(form, "Timer1_Tick")
            Assert.NotEqual(glyph, form.LabelFlash.Text)
            ' Either word is accepted because the network state of the test machine is not fixed.
            Assert.Contains(form.LabelNetAvail.Text, {"Online", "Offline"})

            Raise(form, "ButtonHide_Click")
            Raise(form, "NotifyIcon1_DoubleClick")
            Assert.Equal(FormWindowState.Normal, form.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        ' No Using block here, because Exit is expected to dispose the form itself.
        Dim form = Loaded()
        form.ToolStripMenuItemExit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub PortChangesAreAnnouncedButNotThosePresentAtStart()
        Plug("COM5")
        Using form = Loaded()
            Raise(form, "Timer1_Tick")
            ' COM5 was present before Load, so the first tick announces nothing, while list still
            ' names it.
            Assert.Equal("", Field(form, "msg"))
            Assert.Equal("Available COM: 5", Field(form, "list"))

            Plug("COM3")
            File.Delete(Path.Combine(ports, "COM5"))
            Raise(form, "Timer1_Tick")
            ' With COM3 plugged in and COM5 gone, msg names the added port in full and the removed
            ' one by number: "COM3 Added 5 Removed ".
            Assert.Equal("COM3 Added 5 Removed ", Field(form, "msg"))
            Assert.Equal("Available COM: 3", Field(form, "list"))
        End Using
    End Sub

    <Fact>
    Public Sub OnlyNumberedPortsFromCom1ToCom40AreListed()
        Plug("COM1", "COMX", "COM40", "COM41")
        Using form = Loaded()
            ' COMX has no number and COM41 is past 40, so only 1 and 40 are listed, in that order.
            Assert.Equal("Available COM: 1 40", Field(form, "list"))
        End Using
    End Sub

    <Fact>
    Public Sub TooltipIsTheListCutTo59Characters()
        Plug("COM3")
        Using form = Loaded()
            Raise(form, "NotifyIcon1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
            ' A short list is shown whole, followed by two spaces. With ports 3 and 10 through 40
            ' the list runs well past 59 characters, so it is cut there and ".." marks the cut.
            Assert.Equal("Available COM: 3  ", form.NotifyIcon1.Text)

            For port As Integer = 10 To 40
                Plug("COM" & port)
            Next
            Raise(form, "Timer1_Tick")
            Raise(form, "NotifyIcon1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
            Assert.Equal(Left(CStr(Field(form, "list")), 59) & "..  ", form.NotifyIcon1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeftClickShowsABalloonOnTheNextTick()
        Using form = Loaded()
            Raise(form, "NotifyIcon1_MouseClick", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            ' Only a left click sets showballoon, and the next tick clears it again.
            Assert.False(Field(form, "showballoon"))
            Raise(form, "NotifyIcon1_MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.True(Field(form, "showballoon"))
            Raise(form, "Timer1_Tick")
            Assert.False(Field(form, "showballoon"))
        End Using
    End Sub

    <Fact>
    Public Sub DeviceManagerRunsThroughCmd()
        Dim bin As String = NewFolder()
        Dim asked As String = Path.Combine(bin, "asked")
        ' A shell script named cmd.exe is placed first on PATH and writes its arguments to the
        ' file asked, so the test can see what Form1 passes to cmd.
        File.WriteAllText(Path.Combine(bin, "cmd.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" > """ & asked & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "cmd.exe")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Using form As New Form1
            form.DeviceManagerToolStripMenuItem.PerformClick()
        End Using
        ' Nothing waits for the started process, so the test polls up to 100 times at 100 ms,
        ' about ten seconds, for the arguments to appear.
        For wait As Integer = 1 To 100
            If File.Exists(asked) AndAlso File.ReadAllText(asked) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("/C start C:\WINDOWS\system32\devmgmt.msc", File.ReadAllText(asked).Trim())
    End Sub

    <Fact>
    Public Sub HelpFileShipsBesideTheProgram()
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "comavail.pdf")))
    End Sub
End Class
