' Stand-in for the Winsock ActiveX control (AxMSWinsockLib / MSWinsockLib), which can't be had
' here. Only the members SwitchAP calls, doing the work over System.Net.Sockets. Its events reach
' the form through the message queue, because the callers wait for replies in DoEvents loops.
Imports System.Collections.Concurrent
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace MSWinsockLib
    Public Enum ProtocolConstants
        sckTCPProtocol = 0
        sckUDPProtocol = 1
    End Enum

    ''' <summary>
    ''' The real control's StateConstants also has values such as sckOpen, sckListening and
    ''' sckError; this stub defines only closed, connecting and connected.
    ''' </summary>
    Public Enum StateConstants
        sckClosed = 0
        sckConnecting = 6
        sckConnected = 7
    End Enum
End Namespace

Namespace AxMSWinsockLib
    Public Class DMSWinsockControlEvents_DataArrivalEvent
        Public bytesTotal As Integer
        Public Sub New(ByVal bytesTotal As Integer)
            Me.bytesTotal = bytesTotal
        End Sub
    End Class

    Public Class AxWinsock
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event DataArrival(ByVal sender As Object, ByVal e As DMSWinsockControlEvents_DataArrivalEvent)
        Public Event ConnectEvent(ByVal sender As Object, ByVal e As EventArgs)

        Public Property Protocol As MSWinsockLib.ProtocolConstants = MSWinsockLib.ProtocolConstants.sckTCPProtocol
        Public Property RemoteHost As String = ""
        Public Property RemotePort As Integer
        Public Property LocalPort As Integer
        Public Property OcxState As AxHost.State
        Public Property CtlState As MSWinsockLib.StateConstants = MSWinsockLib.StateConstants.sckClosed

        Private udp As UdpClient
        Private tcp As TcpClient
        Private ReadOnly received As New ConcurrentQueue(Of Byte())
        Private owner As Control

        Public Sub New()
            Visible = False
        End Sub

        ''' <summary>This machine's address: the setting SWITCHAP_LOCALIP, else 127.0.0.1.</summary>
        Public ReadOnly Property LocalIP As String
            Get
                Dim ip As String = Environment.GetEnvironmentVariable("SWITCHAP_LOCALIP")
                Return If(String.IsNullOrEmpty(ip), "127.0.0.1", ip)
            End Get
        End Property

        Public ReadOnly Property RemoteHostIP As String
            Get
                If tcp IsNot Nothing AndAlso tcp.Connected Then Return CType(tcp.Client.RemoteEndPoint, IPEndPoint).Address.ToString()
                Return RemoteHost
            End Get
        End Property

        Public Sub Bind()
            owner = FindForm()
            udp = New UdpClient(LocalPort)
            udp.EnableBroadcast = True
            Dim t As New Thread(AddressOf ReceiveUdp)
            t.IsBackground = True
            t.Start()
        End Sub

        ''' <summary>
        ''' Takes no arguments in this stub, whereas the control's Connect may also be given the
        ''' remote host and port.
        ''' </summary>
        Public Sub Connect()
            owner = FindForm()
            tcp = New TcpClient()
            CtlState = MSWinsockLib.StateConstants.sckConnecting
            Dim t As New Thread(AddressOf ConnectTcp)
            t.IsBackground = True
            t.Start(tcp)
        End Sub

        Public Sub Close()
            CtlState = MSWinsockLib.StateConstants.sckClosed
            If tcp IsNot Nothing Then tcp.Close()
            tcp = Nothing
        End Sub

        Public Sub SendData(ByVal data As Object)
            Dim bytes As Byte()
            If TypeOf data Is Byte() Then
                bytes = data
            Else
                bytes = System.Text.Encoding.GetEncoding(28591).GetBytes(CStr(data))
            End If
            If Protocol = MSWinsockLib.ProtocolConstants.sckUDPProtocol Then
                udp.Send(bytes, bytes.Length, RemoteHost, RemotePort)
            Else
                tcp.GetStream().Write(bytes, 0, bytes.Length)
            End If
        End Sub

        ''' <summary>Hands back, as a zero-based Byte(), what the last DataArrival announced.</summary>
        Public Sub GetData(ByRef data As Object)
            Dim bytes As Byte() = Nothing
            data = If(received.TryDequeue(bytes), bytes, New Byte() {})
        End Sub

        Private Sub ReceiveUdp()
            Dim client As UdpClient = udp
            Try
                Do
                    Dim from As IPEndPoint = Nothing
                    Arrived(client.Receive(from))
                Loop
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
            End Try
        End Sub

        Private Sub ConnectTcp(ByVal state As Object)
            Dim client As TcpClient = state
            Try
                client.Connect(RemoteHost, RemotePort)
            Catch ex As SocketException
                ' A failed connect here only falls back to closed, whereas the control also raises
                ' its Error event.
                CtlState = MSWinsockLib.StateConstants.sckClosed
                Exit Sub
            End Try
            CtlState = MSWinsockLib.StateConstants.sckConnected
            Raise(Sub() RaiseEvent ConnectEvent(Me, EventArgs.Empty))
            Dim buffer(4095) As Byte
            Try
                Do
                    Dim count As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
                    If count = 0 Then Exit Do
                    Dim chunk(count - 1) As Byte
                    Array.Copy(buffer, chunk, count)
                    Arrived(chunk)
                Loop
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException
            End Try
        End Sub

        Private Sub Arrived(ByVal bytes As Byte())
            received.Enqueue(bytes)
            Raise(Sub() RaiseEvent DataArrival(Me, New DMSWinsockControlEvents_DataArrivalEvent(bytes.Length)))
        End Sub

        ''' <summary>Queues the event on the form's thread, as the control's messages were.</summary>
        Private Sub Raise(ByVal handler As Action)
            owner.BeginInvoke(handler)
        End Sub

        ''' <summary>A control that goes away gives its sockets back.</summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Close()
                If udp IsNot Nothing Then udp.Close()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
