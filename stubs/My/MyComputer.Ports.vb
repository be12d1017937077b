' Stand-in for the serial ports device: Mono on Linux names ports by device file, and this
' machine has none. The present ports are the files in the folder that SERIAL_PORTS_DIR names,
' one empty file a port, named as Windows names it (COM3); with no folder set there are none.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Ports() As SerialPortsFolder
            Get
                Return New SerialPortsFolder
            End Get
        End Property
    End Class

    Friend Class SerialPortsFolder

        Public ReadOnly Property SerialPortNames() As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Get
                Dim names As New List(Of String)
                Dim folder As String = Environment.GetEnvironmentVariable("SERIAL_PORTS_DIR")
                If folder <> "" AndAlso IO.Directory.Exists(folder) Then
                    For Each file As String In IO.Directory.GetFiles(folder)
                        names.Add(IO.Path.GetFileName(file))
                    Next
                End If
                Return names.AsReadOnly()
            End Get
        End Property
    End Class
End Namespace
