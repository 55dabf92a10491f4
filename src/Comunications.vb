''' <summary>
''' Discovers and configures network devices over UDP, keeping the socket, the selected device and
''' the command buffers in module-wide shared state. Each command builds an ASCII packet: a single
''' letter such as "X", "B", "L" or "O", or a three-letter code such as "SPW". SendPacket sends it
''' to port TXPort, either by broadcast or to one IP, and ReceivePacket then returns a reply whose
''' first byte is compared with the ReplyCode constants. SetSockUDP must create Listener and GroupEp
''' before any send, and CloseSocket/ResetSocket recreate them. CercaDisp broadcasts a search and
''' loads each reply into the main form's tblEth table, which FormatGrid lays out. SetParameters()
''' fills ParamStr, which FNSendParameters then sends one entry at a time.
''' </summary>
Module Comunications
    Public MF As New frmMain
    Public FSetup As New frmSetup

    ''' <summary>
    ''' One discovered or selected device; CercaDisp fills a local copy per reply, and
    ''' SetParameters() reads the module-wide DS when building its commands.
    ''' </summary>
    Structure DevStru
        Public MACAddress As String
        Public IndirizzoIP As String
        Public Port As Integer
        Public Proprietario As String
        Public NomeDisp As String
        Public Password As String
    End Structure

    Structure Paramet
        Dim Owner() As Byte
        Dim DevName() As Byte
        Dim DHCP As Byte
        Dim Port As Integer
        Dim STP0 As Byte
        Dim SBU1 As Byte
        Dim SIB0 As Byte
        Dim SDL0 As Byte
        Dim SCT5 As Byte
        Dim SRM1 As Byte
        Dim SCM1 As Byte
        Dim Broadcast_add() As Byte
        Dim Port2 As Byte
        Dim Gateway() As Byte
        Dim NetMask() As Byte
        Dim SND1 As Byte
        Dim Password() As Byte
        Dim MaxLenght() As Byte

        Dim SSI0 As Byte
        Dim SFC0 As Byte
        Dim SDT0 As Byte
        Dim SBR3 As Byte
        Dim SPR0 As Byte
        Dim SBB1 As Byte
        Dim SSE0 As Byte
        Dim SRC0 As Byte
        Dim SOP0 As Byte
        Dim SNB0 As Byte
        Dim SML255 As Byte
        Dim SMD2 As Byte
        Dim SSA1 As Byte
        Dim SF10 As Byte
        Dim SS11 As Byte
        Dim SU11 As Byte
        Dim SE13 As Byte
        Dim SP10 As Byte

    End Structure

#Region "Socket and network paramentes properties"
    ''' <summary>
    ''' Read from settings and parsed as an IP by SetSockUDP and SendPacket, so it must be valid
    ''' dotted text; SendPacket also compares destination strings against it to decide on broadcast.
    ''' </summary>
    Public BrodcastAddress As String = My.Settings.BrodcastAddress
    ''' <summary>
    ''' Destination port of every command packet, while IPPort is the local port the UdpClient binds
    ''' to.
    ''' </summary>
    Private Const TXPort As Integer = 65535
    Public IPPort As Integer = My.Settings.IPPort
    Public StrIndirizzoIP As String
    Public StrMACAddress As String
    Public DS As DevStru
    Public CommandType As Integer
    Public NumSearch As Integer = 0
    Public d(75) As Byte
    ''' <summary>
    ''' FNSendParameters replaces this array with freshly encoded bytes, so the declared 31 elements
    ''' are not a size limit.
    ''' </summary>
    Public Param(30) As Byte
    ''' <summary>
    ''' Starts as the broadcast address, so parameter packets go to broadcast until a device IP is
    ''' stored here.
    ''' </summary>
    Public SelectedIP As String = BrodcastAddress
    Public SelectedMAC As String = "000.000.000.000.000.000"

    Public EndP As System.Net.IPEndPoint
    Public Listener As System.Net.Sockets.UdpClient
    ''' <summary>
    ''' Shared by send and receive: SendPacket overwrites its address and port, and ReceivePacket
    ''' overwrites it with each datagram's sender, so its value after a reply is the replying
    ''' device.
    ''' </summary>
    Public GroupEp As System.Net.IPEndPoint

    Public SEth As Net.Sockets.Socket
#End Region

#Region "Command typed by user properties"
    Public IndirizzoIP As String
    Public MACAddress As String
    Public Password As String
    Public MaxLenght As String

#End Region

#Region "Command constants and devce parameters"
    ''' <summary>
    ''' The first byte of every reply is compared with these ASCII letters; Unknown_Error is also
    ''' produced locally when a send fails or no datagram is waiting.
    ''' </summary>
    Public Const ReplyCode_OK As Byte = Asc("A")
    Public Const ReplyCode_Error As Byte = Asc("C")
    Public Const ReplyCode_Reject As Byte = Asc("R")
    Public Const ReplyCode_Denied As Byte = Asc("D")
    Public Const ReplyCode_Faild As Byte = Asc("F")
    Public Const Unknown_Error As Byte = Asc("U")
    Public ascii As System.Text.Encoding = System.Text.Encoding.ASCII
    Public ParamCount As Integer = 0
    ''' <summary>
    ''' Indices 0 to 34; SetParameters() assigns every slot, with slot 34 set out of order after
    ''' slot 8.
    ''' </summary>
    Public ParamStr(34) As String
    Public GParamStr(8) As String
    Public P_Gateway As String
    Public P_DHCP As String = "0"
    Public P_NetMask As String = "255.255.255.0"
#End Region

    Public LogInDevice As Boolean = False
    Public SelectedPass As String = ""

    Public SendingCommand As Boolean

    Public NewIndirizzoIP As String
    Public NewPassword As String = ""

    Public LoginErr As Boolean = False
    Private Parametri As Paramet
    Public ParamSent As Boolean = False
    Public Counter As Integer = 0
    Public ParamModify As Boolean = False
    Public ClientServer As Boolean = False
    Public SendLogIn As Boolean = True
    Public TCPMode As Boolean = False
    Public IPAddr As String = ""
    Public MaxLen As String = "255"

    ''' <summary>
    ''' Clears tblEth, broadcasts one search, then calls ReceiveSearch repeatedly. Each OK reply
    ''' becomes a row, and each other result counts as a failure. Because ReceivePacket sleeps 100
    ''' ms and then only reads what is already queued, a network with no devices returns False after
    ''' about five such waits, roughly half a second.
    ''' </summary>
    Public Function CercaDisp() As Boolean

        'questa funzione cerca

        Dim rc As Byte
        Dim DevFound As DevStru
        Dim numfail As Integer = 0
        Dim numDev As Integer = 0

        'inizializzo il database
        MF.objDSet1.tblEth.Clear()

        'invio a tutti il comando per cercare. Non mando nessun parametro aggiuntivo come il MAC

        rc = SendSearchCommand()
        ' A failed broadcast leaves the table empty and skips the receive loop.
        If rc <> ReplyCode_OK Then Return False

        Dim newRow As DataRow

        Do
            'inizializzo la stringa
            DevFound.MACAddress = ""
            DevFound.IndirizzoIP = ""
            DevFound.NomeDisp = ""
            DevFound.Port = 0
            DevFound.Proprietario = ""
            rc = ReceiveSearch(DevFound.IndirizzoIP, DevFound.MACAddress, DevFound.Port, DevFound.Proprietario, DevFound.NomeDisp)

            If rc = ReplyCode_OK Then
                newRow = MF.objDSet1.tblEth.NewRow
                ' Columns are written by position: 0 MAC, 1 sender IP, 2 port, 3 owner, 4 name.
                newRow.Item(0) = DevFound.MACAddress
                newRow.Item(1) = DevFound.IndirizzoIP
                newRow.Item(2) = DevFound.Port
                ' Only these three exact owner strings are replaced by labels; any other owner
                ' text is stored as received.
                If DevFound.Proprietario = "01234567" Then DevFound.Proprietario = "INPUT"
                If DevFound.Proprietario = "12345678" Then DevFound.Proprietario = "OUTPUT"
                If DevFound.Proprietario = "23456789" Then DevFound.Proprietario = "COMMAND"
                newRow.Item(3) = DevFound.Proprietario
                newRow.Item(4) = DevFound.NomeDisp
                MF.objDSet1.tblEth.Rows.Add(newRow)
                numDev += 1
            Else
                numfail += 1
                ' numfail is never reset after a success, so five failed reads in total end the
                ' search, even with devices found between them; the result is True when at least
                ' one row was added.
                If numfail >= 5 Then Return numDev > 0    'non esce più nessuno
            End If
        Loop
    End Function

    ''' <summary>
    ''' Disables the four device-action buttons on the main form.
    ''' </summary>
    Public Sub ResetAll()
        MF.cmdBuzz.Enabled = False
        MF.cmdChangIP.Enabled = False
        MF.cmdSetup.Enabled = False
        MF.cmdChangePass.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads the nine "G" read codes into GParamStr and returns True; if an assignment raises, the
    ''' handler returns False instead.
    ''' </summary>
    Public Function GetParameters() As Boolean
        On Error GoTo Parametri
        ParamCount = 0

        GParamStr(0) = "GON"
        GParamStr(1) = "GDN"
        GParamStr(2) = "GDH"
        GParamStr(3) = "GPN"
        GParamStr(4) = "GDI"
        GParamStr(5) = "GGI"
        GParamStr(6) = "GNM"
        GParamStr(7) = "GRM"
        GParamStr(8) = "GTP"
        Return True
Parametri:
        Return False
    End Function

    ''' <summary>
    ''' Encodes ParamStr(num) as ASCII into Param and sends it to SelectedIP, returning True only
    ''' for an "A" reply. SetParameters() must have filled the slot first. Example: num 7 with
    ''' TCPMode False sends the 4 bytes "STP0".
    ''' </summary>
    Public Function FNSendParameters(ByVal num As Integer) As Boolean
        Dim str As String

        str = ParamStr(num)
        Param = ascii.GetBytes(str)

        Return SetParameters(SelectedIP, Param, str.Length) = ReplyCode_OK

    End Function

    ''' <summary>
    ''' Builds all 35 set commands as "S" plus a two-letter code plus a value. The values come from
    ''' DS, P_DHCP, P_Gateway, P_NetMask, TCPMode, ClientServer, IPAddr and MaxLen, and numbers are
    ''' written in decimal. Example: DS.Port 5000 gives both "SPN5000" and "SDP5000".
    ''' </summary>
    Public Function SetParameters() As Boolean

        On Error GoTo Errore

        ParamCount = 0

        ParamStr(0) = "SON" + DS.Proprietario
        ParamStr(1) = "SDN" + DS.NomeDisp
        ParamStr(2) = "SDH" + P_DHCP
        ParamStr(3) = "SPN" + CStr(DS.Port)
        ParamStr(4) = "SGI" + P_Gateway
        ParamStr(5) = "SNM" + P_NetMask

        ParamStr(6) = "SCT5"
        ' TCPMode controls two entries: STP1/STP0 here, and further down whether SDI carries
        ' IPAddr or 255.255.255.255.
        If TCPMode = True Then ParamStr(7) = "STP1" Else ParamStr(7) = "STP0"
        ParamStr(8) = "SBU1"
        ParamStr(34) = "STL0"

        ParamStr(9) = "SIB0"

        ParamStr(10) = "SDL0"

        ' ClientServer chooses between SRM1 and SRM0.
        If ClientServer = True Then ParamStr(11) = "SRM1" Else ParamStr(11) = "SRM0"

        ParamStr(12) = "SCM1"
        If TCPMode = False Then
            ParamStr(13) = "SDI" + "255.255.255.255"
        Else
            ParamStr(13) = "SDI" + IPAddr
        End If

        ParamStr(14) = "SDP" + CStr(DS.Port)
        ParamStr(15) = "SND1"
        ParamStr(16) = "SSI0"
        ParamStr(17) = "SFC0"
        ParamStr(18) = "SDT0"
        ParamStr(19) = "SBR3"
        ParamStr(20) = "SPR0"
        ParamStr(21) = "SBB1"
        ParamStr(22) = "SSE0"
        ParamStr(23) = "SRC0"
        ParamStr(24) = "SOP0"
        ParamStr(25) = "SNB0"
        ' With the default MaxLen of "255" this entry is "SML255".
        ParamStr(26) = "SML" + MaxLen
        ParamStr(27) = "SMD2"
        ParamStr(28) = "SSA0"
        ParamStr(29) = "SF11"
        ParamStr(30) = "SS11"
        ParamStr(31) = "SU11"
        ParamStr(32) = "SE13"
        ParamStr(33) = "SP10"


        Return True

Errore:
        Return False
    End Function

    Public Function AnalizRisp(ByVal RC As String) As Boolean
        Select Case RC
            Case ReplyCode_OK

            Case ReplyCode_Error

            Case ReplyCode_Reject

            Case ReplyCode_Denied

            Case ReplyCode_Faild
                Return False

            Case Else

        End Select
    End Function

    ''' <summary>
    ''' Builds one table style for the grid, mapped to the table named tblEth, with five text
    ''' columns bound by column name: MAC, IP, Port, DeviceOwner and DeviceName. The style only
    ''' takes effect when the grid shows a table with that name.
    ''' </summary>
    Public Sub FormatGrid()

        Dim myTableStyle As New DataGridTableStyle
        With myTableStyle
            .MappingName = "tblEth"
        End With

        Dim MacCol As New DataGridTextBoxColumn
        Dim IPCol As New DataGridTextBoxColumn
        Dim PortCol As New DataGridTextBoxColumn
        Dim DevOwnCol As New DataGridTextBoxColumn
        Dim DevNameCol As New DataGridTextBoxColumn

        With MacCol
            .MappingName = "MAC"
            .HeaderText = "MAC"
            .Width = 150
            .Alignment = HorizontalAlignment.Center
            .TextBox.Enabled = True
        End With

        With IPCol
            .MappingName = "IP"
            .HeaderText = "IP"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            ' Cells holding DBNull display "-" instead of blank text.
            .NullText = "-"
            .TextBox.Enabled = True
        End With

        With PortCol
            .MappingName = "Port"
            .HeaderText = "Port"
            .Width = 75
            .Alignment = HorizontalAlignment.Left
            .NullText = "-"
            .TextBox.Enabled = True
        End With

        With DevOwnCol
            .MappingName = "DeviceOwner"
            .HeaderText = "Device Owner"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = "-"
            .TextBox.Enabled = True
        End With

        With DevNameCol
            .MappingName = "DeviceName"
            .HeaderText = "Device Name"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = "-"
            .TextBox.Enabled = True
        End With

        'aggiungo le colonne alla table style
        With myTableStyle.GridColumnStyles
            .Add(MacCol)
            .Add(IPCol)
            .Add(PortCol)
            .Add(DevOwnCol)
            .Add(DevNameCol)
        End With

        'infine aggiungo la table style alla grid
        MF.dgEth.TableStyles.Add(myTableStyle)

    End Sub


    Public Function InizializzaComunicazione() As Boolean
        ReDim Parametri.Owner(10)
        ReDim Parametri.DevName(10)
        ReDim Parametri.Broadcast_add(15)
        ReDim Parametri.Gateway(15)
        ReDim Parametri.NetMask(15)
        ReDim Parametri.Password(10)
        ReDim Parametri.MaxLenght(4)



    End Function

    ''' <summary>
    ''' Delegates to SetSockUDP, which does nothing while Listener already exists; use ResetSocket
    ''' to rebind to a different port.
    ''' </summary>
    Public Sub OpenSocket(ByVal IPPort As Integer)
        SetSockUDP(IPPort)
    End Sub

    Public Sub CloseSocket()
        ' Errors are ignored so the sub also runs when Listener is already Nothing; setting it to
        ' Nothing lets SetSockUDP create a new client.
        On Error Resume Next
        Listener.Close()
        Listener = Nothing
    End Sub

    Public Sub ResetSocket(ByVal IPPort As Integer)
        CloseSocket()
        OpenSocket(IPPort)
    End Sub


#Region "UDP Function"

    ''' <summary>
    ''' Points GroupEp at the broadcast address, binds a UdpClient to local port IPPort and enables
    ''' broadcast. The same port number is only GroupEp's initial port, since SendPacket always
    ''' replaces it.
    ''' </summary>
    Public Sub SetSockUDP(ByVal IPPort As Integer)

        Dim gi As System.Net.IPAddress = System.Net.IPAddress.Parse(BrodcastAddress)

        If Listener Is Nothing Then
            GroupEp = New System.Net.IPEndPoint(gi, IPPort)
            ' From here on, errors are skipped, so a failed bind leaves Listener as Nothing and
            ' later sends raise at the call site.
            On Error Resume Next
            Listener = New System.Net.Sockets.UdpClient(IPPort)
            Listener.EnableBroadcast = True
        End If


    End Sub

    ''' <summary>
    ''' Chooses the destination: broadcast when IpAd equals BrodcastAddress or is empty, otherwise
    ''' IpAd parsed as an IP. It then sends the first DataLen bytes of TxBuff and returns the count
    ''' reported sent. Example: the search sends 1 byte to broadcast on TXPort.
    ''' </summary>
    Public Function SendPacket(ByVal TxBuff() As Byte, ByVal IpAd As String, ByVal IPPort As Integer, ByVal DataLen As Integer) As Integer
        Dim BytesSent As Integer = 0
        If IpAd = BrodcastAddress Or IpAd = "" Then
            GroupEp.Address = System.Net.IPAddress.Parse(BrodcastAddress)
        Else
            GroupEp.Address = System.Net.IPAddress.Parse(IpAd)
        End If
        GroupEp.Port = IPPort

        BytesSent = Listener.Send(TxBuff, DataLen, GroupEp)
        Return BytesSent

    End Function

    ''' <summary>
    ''' Sleeps Timeout ms once, then reads only datagrams already queued and never blocks
    ''' afterwards. With VerAsw False it returns the first datagram and sets IpAd to its sender.
    ''' With VerAsw True it discards datagrams from other addresses until one from IpAd arrives or
    ''' the queue empties, and an empty queue yields Unknown_Error in byte 0.
    ''' </summary>
    Public Function ReceivePacket(ByVal Timeout As Integer, ByRef IpAd As String, ByVal VerAsw As Boolean, ByRef DLen As Integer) As Byte()

        Dim PktLen As Integer
        Dim DataOut As String = ""
        Dim RxBuff(512) As Byte


        System.Threading.Thread.Sleep(Timeout)

        Array.Clear(RxBuff, 0, RxBuff.Length)

        Dim i As Integer = 0

        Do

            If Listener.Available > 0 Then
                RxBuff = Listener.Receive(GroupEp)
                ' A zero-length datagram is skipped and the next one is examined.
                If RxBuff.Length = 0 Then Continue Do
                PktLen = RxBuff.Length
                DLen = PktLen
                DataOut = GroupEp.Address.ToString
                If VerAsw Then
                    If IpAd = DataOut Then
                        Exit Do
                    Else
                        ' A reply from another address is blanked before the loop reads on, so its
                        ' bytes are not returned as if they came from IpAd.
                        For i = 0 To (DLen - 1)
                            RxBuff(i) = 0
                        Next
                    End If
                Else    'mi basta che risponda chi voglia
                    IpAd = GroupEp.Address.ToString
                    Return RxBuff
                End If
            Else
                ' A zero-length array at this point is resized so that index 0 can carry the error
                ' code.
                If RxBuff.Length <= 0 Then
                    Array.Resize(RxBuff, 512)
                    DLen = 0
                End If

                ' Callers read only byte 0, so this marks "no reply within the wait" without a
                ' separate flag.
                RxBuff(0) = Unknown_Error
                IpAd = GroupEp.Address.ToString
                Return RxBuff
            End If
        Loop

        IpAd = GroupEp.Address.ToString
        Return RxBuff

    End Function

    ''' <summary>
    ''' Reads and discards every datagram currently queued, so stale replies are not taken as
    ''' answers to the next command.
    ''' </summary>
    Public Sub FreeBuff()
        Dim vet(65532) As Byte
        While Listener.Available <> 0
            vet = Listener.Receive(EndP)
        End While
    End Sub

#End Region

#Region "Comandi Usati"


#Region "1 Comandi per accendere spegnere buzz"
    ''' <summary>
    ''' Sends the single byte "B" to IpAd and returns byte 0 of a reply from that same address, or
    ''' Unknown_Error.
    ''' </summary>
    Public Function SendBuzzCommand(ByRef IpAd As String) As Byte
        Dim dbuff(2) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100

        dbuff(0) = Asc("B")
        PktLen = 1

        PktLen = SendPacket(dbuff, IpAd, TXPort, PktLen)
        If PktLen <= 0 Then Return Unknown_Error

        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "2 Comandi per l assegnamento dell indirizzo ip"
    ''' <summary>
    ''' Builds "A" + MAC + "/" + password + "/" + IP and always broadcasts it, whatever IpAd holds;
    ''' only a reply coming from IpAd is accepted. Example: lengths 17, 4 and 11 fill bytes 0 to 34,
    ''' so PktLen is 35. dbuff has 65 bytes, so the three lengths must total at most 62.
    ''' </summary>
    Public Function SetIndirizzoIP(ByVal IpAd As String, ByVal MACAddress As String, ByVal Password As String, ByVal IPLen As Integer, ByVal MACLen As Integer, ByVal PassLen As Integer) As Byte
        Dim dbuff(64) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100
        Dim pos, i As Integer

        'Accedo con le password alla gestione del dispositivo
        dbuff(0) = Asc("A")
        pos = 0
        ' After a VB For loop, i equals the loop count (MACLen, or 0 when empty), which is why pos
        ' = pos + i moves past the copied characters.
        For i = 0 To (MACLen - 1)
            ' Storing AscW in a Byte overflows for any character code above 255.
            dbuff(i + pos + 1) = AscW(MACAddress.Chars(i))
        Next
        pos = pos + i
        dbuff(pos + 1) = Asc("/")
        pos = pos + 1
        For i = 0 To (PassLen - 1)
            dbuff(i + pos + 1) = AscW(Password.Chars(i))
        Next
        pos = pos + i
        dbuff(pos + 1) = Asc("/")
        pos = pos + 1
        For i = 0 To (IPLen - 1)
            dbuff(i + pos + 1) = AscW(IpAd.Chars(i))
        Next
        pos = pos + i
        PktLen = pos + 1

        PktLen = SendPacket(dbuff, BrodcastAddress, TXPort, PktLen)
        If PktLen <= 0 Then Return Unknown_Error

        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "3 Comando di ricerca e eventuale ricezione del MAC del dispisitivo"
    ''' <summary>
    ''' Broadcasts the single byte "X" and returns OK once it is sent; the replies are read
    ''' afterwards by ReceiveSearch.
    ''' </summary>
    Public Function SendSearchCommand() As Byte
        Dim dbuff(2) As Byte
        Dim PktLen As Integer

        'search = (88(ascii) + [Mac 12/17 char][max 12/17 char]).string
        dbuff(0) = Asc("X")
        PktLen = 1

        'send 
        PktLen = SendPacket(dbuff, BrodcastAddress, TXPort, PktLen)
        If PktLen <= 0 Then Return Unknown_Error


        Return ReplyCode_OK
    End Function

    ''' <summary>
    ''' Accepts a reply from any sender and sets IpAd to that sender. The reply is "A", then
    ''' '/'-separated fields: MAC, port in hex, two skipped fields, owner, and the name running to
    ''' the end. A missing '/' after MAC or port returns ReplyCode_Error, while a reply cut short
    ''' later still returns OK with the remaining fields empty.
    ''' </summary>
    Public Function ReceiveSearch(ByRef IpAd As String, ByRef MACAddress As String, ByRef Port As String, ByRef Owner As String, ByRef Name As String) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim timeout As Integer = 100
        Dim i As Integer

        i = 0

        'read and check AknowCode[i]
        DbuffRx = ReceivePacket(timeout, IpAd, False, PktLen)

        If DbuffRx(0) <> ReplyCode_OK Then Return DbuffRx(0)
        i += 1
        'read and check MAC
        Do Until i < PktLen AndAlso DbuffRx(i) = Asc("/")
            If i >= PktLen Then Return ReplyCode_Error
            MACAddress = MACAddress + Chr(DbuffRx(i))
            i += 1
        Loop
        i += 1
        'read and check Indirizzo Port hex
        Do Until i < PktLen AndAlso DbuffRx(i) = Asc("/")
            If i >= PktLen Then Return ReplyCode_Error
            Port = Port + Chr(DbuffRx(i))
            i += 1
        Loop
        ' Reads the port text as hexadecimal, for example "1388" gives 5000; text that is not hex
        ' makes CInt raise.
        Port = CInt("&H" & Port)
        i += 1

        'read and check Indirizzo IP Reset
        Do Until i < PktLen AndAlso DbuffRx(i) = Asc("/")
            ' Ending here is accepted: only MAC and port are required.
            If i >= PktLen Then Return ReplyCode_OK
            i += 1
        Loop
        i += 1

        'read and check Indirizzo Netmask
        Do Until i < PktLen AndAlso DbuffRx(i) = Asc("/")
            If i >= PktLen Then Return ReplyCode_OK
            i += 1
        Loop
        i += 1

        'read and check nome proprietario
        Do Until i < PktLen AndAlso DbuffRx(i) = Asc("/")
            If i >= PktLen Then Return ReplyCode_OK
            Owner = Owner + Chr(DbuffRx(i))
            i += 1
        Loop
        i += 1

        'read and check nome device
        Do While (i < PktLen)
            If i >= PktLen Then Return ReplyCode_OK
            Name = Name + Chr(DbuffRx(i))
            i += 1
        Loop

        Return ReplyCode_OK
    End Function

#End Region

#Region "4 Comandi per impostare un parametro di device"
    ''' <summary>
    ''' Sends the first ParamLen bytes of the module-level Param buffer filled by FNSendParameters,
    ''' then returns byte 0 of a reply from IpAd, or Unknown_Error.
    ''' </summary>
    Public Function SetParameters(ByRef IpAd As String, ByVal Para() As Byte, ByVal ParamLen As Integer) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100

        PktLen = SendPacket(Param, IpAd, TXPort, ParamLen)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "5 Comandi per ricevere un parametro di device"
    ''' <summary>
    ''' Sends Param, then copies the whole reply from IpAd into RetParam and sets ParamLen to its
    ''' length. Replies shorter than 2 bytes or longer than RetParam return Unknown_Error. Example:
    ''' a 10-byte reply into a 512-byte RetParam copies bytes 0 to 9 and sets ParamLen to 10.
    ''' </summary>
    Public Function GetParameters(ByRef IpAd As String, ByVal Para() As Byte, ByRef ParamLen As Integer, ByRef RetParam As Byte()) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100
        Dim i As Integer = 0

        PktLen = SendPacket(Param, IpAd, TXPort, ParamLen)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        ParamLen = PktLen
        If PktLen < 2 Then Return Unknown_Error
        If PktLen > DbuffRx.Length OrElse PktLen > RetParam.Length Then Return Unknown_Error

        For i = 0 To (PktLen - 1)
            RetParam(i) = DbuffRx(i)
        Next

        Return risp

    End Function
#End Region

#Region "6 Comando per l assegnamento di una password"
    ''' <summary>
    ''' Sends "SPW" followed by the password; dbuff has 129 bytes, so PassLen can be at most 126.
    ''' </summary>
    Public Function SetPassword(ByRef IpAd As String, ByRef Password As String, ByVal PassLen As Integer) As Byte
        Dim dbuff(128) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100
        Dim i As Integer = 0

        dbuff(0) = Asc("S")
        dbuff(1) = Asc("P")
        dbuff(2) = Asc("W")

        ' Shifts the password by 3 so it follows the "SPW" prefix: character k goes to byte k+3.
        For i = 3 To (PassLen + 2)
            dbuff(i) = Asc(Password.Chars(i - 3))
        Next

        PktLen = SendPacket(dbuff, IpAd, TXPort, PassLen + 3)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "7 Comando per accedere alla gestione dei parametri di un dispositivo"
    ''' <summary>
    ''' Sends "L" followed by the password and returns the reply code from IpAd; PassLen can be at
    ''' most 128.
    ''' </summary>
    Public Function LogIn(ByRef IpAd As String, ByRef Password As String, ByVal PassLen As Integer) As Byte
        Dim dbuff(128) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100
        Dim i As Integer = 0

        dbuff(0) = Asc("L")

        For i = 1 To PassLen
            dbuff(i) = Asc(Password.Chars(i - 1))
        Next

        PktLen = SendPacket(dbuff, IpAd, TXPort, PassLen + 1)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "8 Comando per uscire dalla gestione dei parametri di un device"
    ''' <summary>
    ''' Sends the single byte "O" to IpAd and returns byte 0 of that address's reply.
    ''' </summary>
    Public Function LogOut(ByRef IpAd As String) As Byte
        Dim dbuff(2) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100

        dbuff(0) = Asc("O")
        PktLen = 1

        PktLen = SendPacket(dbuff, IpAd, TXPort, PktLen)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function
#End Region

#Region "9 Comando per spegnere, resettare e riaccendere il dispositivo"
    ''' <summary>
    ''' Sends the single byte "E" to IpAd; a reply must already be queued when the 100 ms wait ends,
    ''' otherwise the result is Unknown_Error.
    ''' </summary>
    Public Function Reboot(ByRef IpAd As String) As Byte
        Dim dbuff(2) As Byte
        Dim DbuffRx() As Byte = New Byte(512) {}
        Dim PktLen As Integer
        Dim risp As Byte = 0
        Dim timeout As Integer = 100

        dbuff(0) = Asc("E")
        PktLen = 1

        PktLen = SendPacket(dbuff, IpAd, TXPort, PktLen)
        If PktLen <= 0 Then Return Unknown_Error

        PktLen = 0
        DbuffRx = ReceivePacket(timeout, IpAd, True, PktLen)
        risp = DbuffRx(0)

        Return risp

    End Function

#End Region

#End Region

End Module
