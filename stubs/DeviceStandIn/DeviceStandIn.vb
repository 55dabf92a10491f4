' Stand-in for the Ethernet modules that the program configures (no device can be had here).
' It answers the program's UDP commands as one device per loopback address named on its command
' line, all on port 65535, plus one socket on that port that takes the broadcasts (127.255.255.255).
' Replies go to the sender, first byte the reply code. The first device has owner code 01234567
' and no password; the n-th (n > 1) has the password "passn". Each command answered is printed.
' Start: mono DeviceStandIn.exe 127.0.0.2 127.0.0.3    Stop: Ctrl+C.
Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module DeviceStandIn

    Private Const DevicePort As Integer = 65535

    Private Class Device
        Public MAC As String
        Public Password As String
        Public Address As IPAddress
        Public Sock As Socket
        Public Values As New Dictionary(Of String, String)
    End Class

    Private ReadOnly Devices As New List(Of Device)

    Sub Main(ByVal args() As String)
        For n As Integer = 1 To args.Length
            Dim dev As New Device
            dev.MAC = "000.080.194.000.000." & n.ToString("000")
            dev.Password = If(n = 1, "", "pass" & n)
            dev.Values("ON") = {"01234567", "12345678", "23456789"}((n - 1) Mod 3)
            dev.Values("DN") = "DEV" & n
            dev.Values("DH") = "0"
            dev.Values("PN") = (1000 + n).ToString()
            dev.Values("DI") = "127.0.1." & n
            dev.Values("GI") = "127.0.0.1"
            dev.Values("NM") = "255.0.0.0"
            dev.Values("RM") = "1"
            dev.Values("TP") = "0"
            Devices.Add(dev)
            Listen(dev, IPAddress.Parse(args(n - 1)))
        Next
        Console.WriteLine("Devices at " & String.Join(", ", args) & ", port " & DevicePort)
        Serve(Bind(IPAddress.Any), Nothing)
    End Sub

    Private Function Bind(ByVal address As IPAddress) As Socket
        Dim sock As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
        sock.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        sock.Bind(New IPEndPoint(address, DevicePort))
        Return sock
    End Function

    Private Sub Listen(ByVal dev As Device, ByVal address As IPAddress)
        Dim sock As Socket = Bind(address)
        dev.Address = address
        dev.Sock = sock
        Dim t As New Thread(Sub() Serve(sock, dev))
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>
    ''' Receives on one socket until it is closed: a device's own socket, or the broadcast one (dev Nothing).
    ''' </summary>
    Private Sub Serve(ByVal sock As Socket, ByVal dev As Device)
        Dim buf(1023) As Byte
        Do
            Dim sender As EndPoint = New IPEndPoint(IPAddress.Any, 0)
            Dim len As Integer
            Try
                len = sock.ReceiveFrom(buf, sender)
            Catch ex As Exception
                Return
            End Try
            Dim cmd As String = Encoding.ASCII.GetString(buf, 0, len)
            SyncLock Devices
                If dev Is Nothing Then
                    AnswerBroadcast(cmd, sender)
                ElseIf cmd.Length > 0 Then
                    Dim reply As String = Answer(dev, cmd)
                    If reply IsNot Nothing Then Send(dev, reply, sender, cmd)
                End If
            End SyncLock
        Loop
    End Sub

    Private Sub Send(ByVal dev As Device, ByVal reply As String, ByVal dest As EndPoint, ByVal cmd As String)
        dev.Sock.SendTo(Encoding.ASCII.GetBytes(reply), dest)
        Console.WriteLine(dev.Address.ToString() & " <- " & cmd & "   -> " & reply)
    End Sub

    Private Function Answer(ByVal dev As Device, ByVal cmd As String) As String
        Select Case cmd(0)
            Case "B"c
                Console.WriteLine(dev.Address.ToString() & " (" & dev.Values("DN") & ") BUZZ")
                Return "A"
            Case "L"c
                Return If(cmd.Substring(1) = dev.Password, "A", "D")
            Case "O"c, "E"c
                Return "A"
            Case "S"c
                If cmd.Length < 3 Then Return "C"
                If cmd.Substring(1, 2) = "PW" Then
                    dev.Password = cmd.Substring(3)
                Else
                    dev.Values(cmd.Substring(1, 2)) = cmd.Substring(3)
                End If
                Return "A"
            Case "G"c
                If cmd.Length < 3 OrElse Not dev.Values.ContainsKey(cmd.Substring(1, 2)) Then Return "C"
                Return "A" & dev.Values(cmd.Substring(1, 2))
        End Select
        Return Nothing
    End Function

    Private Sub AnswerBroadcast(ByVal cmd As String, ByVal sender As EndPoint)
        If cmd = "X" Then
            For Each dev As Device In Devices
                Send(dev, "A" & dev.MAC & "/" & Hex(CInt(dev.Values("PN"))) & "/" & dev.Address.ToString() & "/" &
                     dev.Values("NM") & "/" & dev.Values("ON") & "/" & dev.Values("DN"), sender, cmd)
            Next
        ElseIf cmd.StartsWith("A") Then
            ' "A" & MAC & "/" & password & "/" & new IP: only the device with that MAC and password moves.
            Dim parts() As String = cmd.Substring(1).Split("/"c)
            Dim newAddress As IPAddress = Nothing
            If parts.Length <> 3 OrElse Not IPAddress.TryParse(parts(2), newAddress) Then Return
            For Each dev As Device In Devices
                If dev.MAC = parts(0) AndAlso dev.Password = parts(1) Then
                    Dim oldSock As Socket = dev.Sock
                    Try
                        Listen(dev, newAddress)
                    Catch ex As SocketException
                        Console.WriteLine("Can't move " & dev.MAC & " to " & parts(2) & ": " & ex.Message)
                        Return
                    End Try
                    oldSock.Close()
                    Send(dev, "A", sender, cmd)
                End If
            Next
        End If
    End Sub

End Module
