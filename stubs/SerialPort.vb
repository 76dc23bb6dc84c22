' Stand-in for System.IO.Ports.SerialPort, built into the program on non-Windows builds only. Under
' Mono 6.8 the real class fails here: Open() on a pseudo-terminal throws IOException "Inappropriate
' ioctl for device", and DataReceived is never raised. This one reads the device file itself and
' raises DataReceived from a reader thread after bytes arrive. It holds only what the program calls.
Namespace Global.System.IO.Ports

    Friend Class SerialPort
        Inherits ComponentModel.Component

        Public Event DataReceived As SerialDataReceivedEventHandler

        Private _stream As FileStream
        Private ReadOnly _received As New Text.StringBuilder()

        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return _stream IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            Dim stream As New FileStream(PortName, FileMode.Open, FileAccess.Read)
            _stream = stream
            Dim reader As New Threading.Thread(Sub() Read(stream)) With {.IsBackground = True}
            reader.Start()
        End Sub

        Public Sub Close()
            Dim stream = _stream
            _stream = Nothing
            If stream IsNot Nothing Then stream.Close()
        End Sub

        Public Function ReadExisting() As String
            SyncLock _received
                Dim text = _received.ToString()
                _received.Clear()
                Return text
            End SyncLock
        End Function

        ' The /dev/ttyS*, /dev/ttyUSB* and /dev/ttyACM* entries, as Mono lists them.
        Public Shared Function GetPortNames() As String()
            Return Directory.GetFiles("/dev/", "tty*").Where(
                Function(name) name.StartsWith("/dev/ttyS") OrElse name.StartsWith("/dev/ttyUSB") OrElse name.StartsWith("/dev/ttyACM")).ToArray()
        End Function

        ' Runs until the device ends or the port is closed; nothing is raised after Close.
        Private Sub Read(stream As FileStream)
            Dim buffer(1023) As Byte
            Try
                Do
                    Dim count = stream.Read(buffer, 0, buffer.Length)
                    If count = 0 OrElse stream IsNot _stream Then Return
                    SyncLock _received
                        _received.Append(Text.Encoding.ASCII.GetString(buffer, 0, count))
                    End SyncLock
                    RaiseEvent DataReceived(Me, Nothing)
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Sub
    End Class
End Namespace
