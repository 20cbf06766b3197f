' Stand-in for AxMSCommLib.AxMSComm, the ActiveX serial-port control (MSComm). Mono hosts no
' ActiveX control. It has the members the program uses: the designer's (OcxState,
' ContainingControl, ISupportInitialize) and the port's (CommPort, PortOpen, Input). The port's
' settings were in the lost control state; here CommPort is the device's path (MSComm takes a COM
' number), read from the "CommPort" entry of the program's appSettings (alarm.exe.config). The
' device is opened as a file, since Mono's SerialPort cannot open a pseudo-terminal. A reader
' thread keeps what arrives in the input buffer, which Input hands over and empties, so reading
' never waits. When the device goes away the port closes, so that it can be opened again.

Namespace Global.AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private port As FileStream
        Private ReadOnly inBuffer As New StringBuilder()

        ''' <summary>The form that holds the control, as ActiveX controls need it.</summary>
        Public WriteOnly Property ContainingControl() As ContainerControl
            Set(ByVal value As ContainerControl)
            End Set
        End Property

        ''' <summary>The ActiveX state blob (port settings). Nothing here reads it.</summary>
        Public WriteOnly Property OcxState() As AxHost.State
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        ''' <summary>The device's path, such as /dev/ttyS0; "" when none is set.</summary>
        Public Property CommPort() As String = If(ConfigurationManager.AppSettings("CommPort"), "")

        ''' <summary>
        ''' Opens the device named by CommPort and starts reading it, or closes it. Opening throws
        ''' when the device is not there.
        ''' </summary>
        Public Property PortOpen() As Boolean
            Get
                Return port IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    port = New FileStream(CommPort, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                    Dim reader As New Thread(AddressOf Receive)
                    reader.IsBackground = True
                    reader.Start(port)
                ElseIf port IsNot Nothing Then
                    port.Dispose()
                    port = Nothing
                End If
            End Set
        End Property

        ''' <summary>Everything received since the last call; "" when nothing came.</summary>
        Public ReadOnly Property Input() As String
            Get
                SyncLock inBuffer
                    Input = inBuffer.ToString()
                    inBuffer.Length = 0
                End SyncLock
            End Get
        End Property

        ''' <summary>Reads the device until it is closed, or until it goes away and the port closes.</summary>
        Private Sub Receive(ByVal device As Object)
            Dim stream As FileStream = CType(device, FileStream)
            Dim decoder As Decoder = Encoding.Default.GetDecoder()
            Dim bytes(4095) As Byte
            Dim chars(4095) As Char
            Try
                Dim n As Integer = stream.Read(bytes, 0, bytes.Length)
                Do While n > 0
                    Dim count As Integer = decoder.GetChars(bytes, 0, n, chars, 0)
                    SyncLock inBuffer
                        inBuffer.Append(chars, 0, count)
                    End SyncLock
                    n = stream.Read(bytes, 0, bytes.Length)
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
            If port Is stream Then PortOpen = False
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then PortOpen = False
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
