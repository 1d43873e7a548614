' Stand-in for the HDMI matrix switch (a device, which is not rebuilt). It keeps the switch's
' state and answers the program from it: text commands on TCP 127.0.0.1:5000, the device
' search on UDP 25122 and the set-up packet on UDP 25124. It prints each command it gets and the
' reply it gives.
' Start: mono Device.exe [model name], SB5688 when none is given.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Public Class Switch
    Public ReadOnly Name As String
    Public Power As Boolean
    Public Locked As Boolean
    Public ReadOnly Routes(7) As Integer
    Public ReadOnly Signals() As Boolean = {True, True, True, True, True, True, True, True}
    Public ReadOnly Presets(15, 7) As Integer
    Public Edid As Integer = 1
    Public ReadOnly Learned As New Dictionary(Of Integer, String)
    Public ReadOnly Channels As New Dictionary(Of String, Boolean()) From {
        {"HDBaseT", New Boolean(7) {}}, {"AUX", New Boolean(7) {}}, {"ARC", New Boolean(7) {}}, {"LRNM2", New Boolean(7) {}}}
    Public ReadOnly Mac() As Byte = {&H0, &HE, &HC6, &H12, &H34, &H56}
    Public Dhcp As Byte = &H5
    Public StaticIP() As Byte = {127, 1, 1, 10}
    Public Mask() As Byte = {255, 255, 255, 0}
    Public Gateway() As Byte = {127, 1, 1, 1}
    Public SerialFlow As Byte = &H2B
    Public SerialBasic As Byte = &H48
    ''' <summary>Every text command heard, in order: the log a run is read back from.</summary>
    Public ReadOnly Commands As New List(Of String)

    Private tcp As TcpListener
    Private search As UdpClient
    Private setup As UdpClient
    Private ReadOnly clients As New List(Of TcpClient)
    Private ReadOnly latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Sub New(ByVal name As String)
        Me.Name = name
    End Sub

    Public Sub Start()
        tcp = New TcpListener(IPAddress.Loopback, 5000)
        tcp.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        tcp.Start()
        search = New UdpClient(New IPEndPoint(IPAddress.Any, 25122))
        setup = New UdpClient(New IPEndPoint(IPAddress.Any, 25124))
        Background(AddressOf AcceptClients)
        Background(Sub() Listen(search, AddressOf SearchReply))
        Background(Sub() Listen(setup, AddressOf SetupReply))
    End Sub

    Public Sub [Stop]()
        tcp.Stop()
        search.Close()
        setup.Close()
        SyncLock clients
            For Each c In clients
                c.Close()
            Next
        End SyncLock
    End Sub

    Private Shared Sub Background(ByVal work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim client As TcpClient = tcp.AcceptTcpClient()
                SyncLock clients
                    clients.Add(client)
                End SyncLock
                Log("TCP client " & client.Client.RemoteEndPoint.ToString())
                Background(Sub() Serve(client))
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    ''' <summary>Reads commands, each ending in ';' (the EDID mode frame in its 16th byte), and
    ''' answers each with one reply.</summary>
    Private Sub Serve(ByVal client As TcpClient)
        Dim pending As String = ""
        Dim buffer(1023) As Byte
        Try
            Dim stream As NetworkStream = client.GetStream()
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do
                pending &= latin1.GetString(buffer, 0, count)
                Do
                    Dim length As Integer
                    If pending.StartsWith("SBPRDEDIDMODE") Then
                        If pending.Length < 16 Then Exit Do
                        length = 16
                    Else
                        length = pending.IndexOf(";"c) + 1
                        If length = 0 Then Exit Do
                    End If
                    Dim command As String = pending.Substring(0, length)
                    pending = pending.Substring(length)
                    Dim reply As String = Answer(command)
                    SyncLock Commands
                        Commands.Add(command)
                    End SyncLock
                    Log("<- " & command & "   -> " & reply)
                    Dim bytes() As Byte = latin1.GetBytes(reply)
                    stream.Write(bytes, 0, bytes.Length)
                Loop
            Loop
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException
        End Try
        client.Close()
    End Sub

    ''' <summary>The reply to one command, from the state it reads or changes.</summary>
    Public Function Answer(ByVal command As String) As String
        Dim ok As String = Name & " 00;"
        Dim refused As String = Name & " 01;"
        Dim m As Match
        SyncLock Me
            If command.Length = 16 AndAlso command.StartsWith("SBPRDEDIDMODE") Then
                Dim sum As Integer = 0
                For Each c As Char In command.Substring(0, 15)
                    sum += AscW(c)
                Next
                If (sum And &HFF) <> AscW(command(15)) Then Return "SBPEDIDMODENG"
                Return "SBPEDIDMODE" & Edid.ToString("00") & "OK"
            End If
            Dim text As String = command.TrimEnd(";"c)
            Select Case text
                Case "Link 01" : Return ok
                Case "Link ?" : Return refused
                Case "Power ?" : Return "Power " & OnOff(Power) & ";"
                Case "Lock ?" : Return "Lock " & OnOff(Locked) & ";"
                Case "OutputAll ?" : Return "OutputAll " & Digits(Routes) & ";"
                Case "ActiveSource ?"
                    Return "ActiveSource " & String.Concat(Signals.Select(Function(s) OnOff(s))) & ";"
                Case "EDID ?" : Return "EDID 0" & Edid.ToString("00") & ";"
            End Select
            m = Regex.Match(text, "^(Power|Lock) 0([01])$")
            If m.Success Then
                If m.Groups(1).Value = "Power" Then Power = (m.Groups(2).Value = "1") Else Locked = (m.Groups(2).Value = "1")
                Return ok
            End If
            m = Regex.Match(text, "^Output0([1-8]) 0([0-8])$")
            If m.Success Then
                Routes(CInt(m.Groups(1).Value) - 1) = CInt(m.Groups(2).Value)
                Return ok
            End If
            m = Regex.Match(text, "^OutputAll 0([0-8])$")
            If m.Success Then
                For i = 0 To 7
                    Routes(i) = CInt(m.Groups(1).Value)
                Next
                Return ok
            End If
            m = Regex.Match(text, "^(Recall|Memory)( ?)(0[0-9A-F])( \?)?$")
            If m.Success Then
                Dim slot As Integer = Convert.ToInt32(m.Groups(3).Value, 16)
                If m.Groups(1).Value = "Recall" AndAlso m.Groups(2).Value = "" AndAlso m.Groups(4).Success Then
                    Dim preset(7) As Integer
                    For i = 0 To 7
                        preset(i) = Presets(slot, i)
                    Next
                    Return "Recall" & m.Groups(3).Value & " " & Digits(preset) & ";"
                End If
                If m.Groups(2).Value = " " AndAlso Not m.Groups(4).Success Then
                    For i = 0 To 7
                        If m.Groups(1).Value = "Recall" Then Routes(i) = Presets(slot, i) Else Presets(slot, i) = Routes(i)
                    Next
                    Return ok
                End If
            End If
            m = Regex.Match(text, "^EDID(\d\d)$")
            If m.Success Then
                Edid = CInt(m.Groups(1).Value)
                Return ok
            End If
            m = Regex.Match(text, "^Learn(\d\d) ((\d\d)*)$")
            If m.Success Then
                Learned(CInt(m.Groups(1).Value)) = m.Groups(2).Value
                Return ok
            End If
            m = Regex.Match(text, "^(HDBaseT|AUX|ARC|LRNM2)(0[1-8]) (\?|00|01)$")
            If m.Success Then
                Dim table() As Boolean = Channels(m.Groups(1).Value)
                Dim channel As Integer = CInt(m.Groups(2).Value) - 1
                If m.Groups(3).Value = "?" Then
                    Return m.Groups(1).Value & m.Groups(2).Value & " " & OnOff(table(channel)) & ";"
                End If
                table(channel) = (m.Groups(3).Value = "01")
                Return ok
            End If
        End SyncLock
        Return refused
    End Function

    Private Shared Function OnOff(ByVal value As Boolean) As String
        Return If(value, "01", "00")
    End Function

    Private Shared Function Digits(ByVal values() As Integer) As String
        Return String.Concat(values.Select(Function(v) v.ToString("00")))
    End Function

    Private Sub Listen(ByVal socket As UdpClient, ByVal reply As Func(Of Byte(), Byte()))
        Try
            Do
                Dim from As IPEndPoint = Nothing
                Dim data() As Byte = socket.Receive(from)
                If data.Length < 8 OrElse latin1.GetString(data, 0, 8) <> "ASIXXISA" Then Continue Do
                Dim answer() As Byte = reply(data)
                Log("UDP " & CType(socket.Client.LocalEndPoint, IPEndPoint).Port & " from " & from.ToString() & ": " & data.Length & " bytes, answered " & answer.Length)
                socket.Send(answer, answer.Length, from)
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    ''' <summary>The search reply: the device's identity, address and settings at the offsets the
    ''' program reads.</summary>
    Private Function SearchReply(ByVal request() As Byte) As Byte()
        Dim packet(71) As Byte
        SyncLock Me
            latin1.GetBytes("ASIXXISA").CopyTo(packet, 0)
            packet(8) = &H1
            packet(9) = &H1
            latin1.GetBytes(Name.PadRight(8).Substring(0, 8)).CopyTo(packet, 10)
            Mac.CopyTo(packet, 26)
            packet(32) = Dhcp
            IPAddress.Loopback.GetAddressBytes().CopyTo(packet, 34)
            StaticIP.CopyTo(packet, 38)
            Mask.CopyTo(packet, 54)
            Gateway.CopyTo(packet, 58)
            packet(66) = SerialFlow
            packet(67) = SerialBasic
        End SyncLock
        Return packet
    End Function

    ''' <summary>Takes the DHCP flag, static address, mask, gateway and serial bytes of a set-up
    ''' packet.</summary>
    Private Function SetupReply(ByVal packet() As Byte) As Byte()
        If packet.Length < 68 Then Return latin1.GetBytes("ASIXXISA NG")
        SyncLock Me
            Dhcp = packet(32)
            StaticIP = packet.Skip(38).Take(4).ToArray()
            Mask = packet.Skip(54).Take(4).ToArray()
            Gateway = packet.Skip(58).Take(4).ToArray()
            SerialFlow = packet(66)
            SerialBasic = packet(67)
            Log("set up: DHCP " & Hex(Dhcp) & ", IP " & String.Join(".", StaticIP) & ", mask " & String.Join(".", Mask) &
                ", gateway " & String.Join(".", Gateway) & ", serial " & Hex(SerialFlow) & " " & Hex(SerialBasic))
        End SyncLock
        Return latin1.GetBytes("ASIXXISA OK")
    End Function

    Private Shared Sub Log(ByVal line As String)
        Console.WriteLine(line)
    End Sub
End Class

Module Program
    Sub Main(ByVal args() As String)
        Dim device As New Switch(If(args.Length > 0, args(0), "SB5688"))
        device.Start()
        Console.WriteLine(device.Name & " stand-in on TCP 127.0.0.1:5000, UDP 25122 and 25124")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
