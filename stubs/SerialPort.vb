' Stand-in for System.IO.Ports.SerialPort, compiled in place of the framework's port where the
' build does not run on Windows: Mono's port cannot open a pseudo-terminal and never raises
' DataReceived. It opens PortName as a file (such as a pty that socat made) and holds only the
' members that the form uses.
Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits ComponentModel.Component

        Private Structure PollFd
            Public Fd As Integer
            Public Events As Short
            Public Returned As Short
        End Structure

        <Runtime.InteropServices.DllImport("libc")>
        Private Shared Function poll(ByRef fd As PollFd, ByVal count As UInteger, ByVal timeout As Integer) As Integer
        End Function

        Private reader, writer As FileStream
        Private ReadOnly received As New Text.StringBuilder()
        Private rate As Integer = 9600

        Public Property PortName As String = "COM1"
        Public Property ReadTimeout As Integer = -1
        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Sub New(ByVal container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property BaudRate As Integer
            Get
                Return rate
            End Get
            Set(ByVal value As Integer)
                If value <= 0 Then Throw New ArgumentOutOfRangeException("BaudRate", "Positive number required.")
                rate = value
            End Set
        End Property

        Public Sub Open()
            If writer IsNot Nothing Then Throw New InvalidOperationException("The port is already open.")
            Dim stream As New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            writer = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            reader = stream
            Dim thread As New Threading.Thread(Sub() Receive(stream))
            thread.IsBackground = True
            thread.Start()
        End Sub

        ' Waits for bytes at most ReadTimeout ms at a time (100 when none is set), so that the
        ' loop ends soon after Close.
        Private Sub Receive(ByVal stream As FileStream)
            Dim buffer(255) As Byte
            Dim fd As New PollFd With {.Fd = stream.SafeFileHandle.DangerousGetHandle().ToInt32(), .Events = 1}
            Try
                Do While stream Is reader
                    If poll(fd, 1, If(ReadTimeout > 0, ReadTimeout, 100)) > 0 Then
                        Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                        If count = 0 Then Exit Do
                        SyncLock received
                            received.Append(Text.Encoding.ASCII.GetString(buffer, 0, count))
                        End SyncLock
                        ' The framework's event arguments cannot be made outside it; the form does
                        ' not read them.
                        RaiseEvent DataReceived(Me, Nothing)
                    End If
                Loop
            Catch ex As ObjectDisposedException
            Catch ex As IOException
            End Try
        End Sub

        Public Sub Close()
            If writer Is Nothing Then Return
            Dim stream As FileStream = reader
            reader = Nothing
            stream.Dispose()
            writer.Dispose()
            writer = Nothing
        End Sub

        Public Sub Write(ByVal data As String)
            If writer Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(data)
            writer.Write(bytes, 0, bytes.Length)
            writer.Flush()
        End Sub

        Public Function ReadExisting() As String
            SyncLock received
                ReadExisting = received.ToString()
                received.Clear()
            End SyncLock
        End Function

    End Class

End Namespace
