Imports System.Net

''' <summary>
''' Tests of the main window and its socket, run on the program that StartProgram starts once, with
''' no device process.
''' </summary>
Public Class MainFormTests

    Public Sub New()
        StartProgram()
    End Sub

    <Fact>
    Public Sub Main_OpensTheMainWindowWithItsSocketOnTheConfiguredPort()
        ' The socket the program opened at start must be bound to the IPPort setting.
        Assert.Equal(EthernetConfigurator.My.MySettings.Default.IPPort, CType(Listener.Client.LocalEndPoint, IPEndPoint).Port)
        Assert.True(MF.cmdCerca.Enabled)
        Assert.NotNull(MF.imgRENDANOR.Image)
    End Sub

    <Fact>
    Public Sub OpenSocket_LeavesListenerNothingWhenThePortIsHeld()
        ' OpenSocket replaces Listener and GroupEp, so both are saved here and restored in Finally
        ' for the later tests.
        Dim programSocket As Sockets.UdpClient = Listener
        Dim programGroup As IPEndPoint = GroupEp
        Using holder As New Sockets.Socket(Sockets.AddressFamily.InterNetwork, Sockets.SocketType.Dgram, Sockets.ProtocolType.Udp)
            ' With address reuse off and port 0, the system gives the holder a free port that it
            ' keeps for itself, so OpenSocket cannot bind there.
            holder.SetSocketOption(Sockets.SocketOptionLevel.Socket, Sockets.SocketOptionName.ReuseAddress, False)
            holder.Bind(New IPEndPoint(IPAddress.Any, 0))
            ' Cleared first, so a Nothing afterwards shows that OpenSocket set no socket.
            Listener = Nothing
            Try
                OpenSocket(CType(holder.LocalEndPoint, IPEndPoint).Port)
                Assert.Null(Listener)
            Finally
                Listener = programSocket
                GroupEp = programGroup
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Info_ShowsTitleAndVersionAndCloses()
        Dim click As IAsyncResult = Begin(AddressOf MF.btnInfo.PerformClick)

        Dim info As frmInfo = Dialog(Of frmInfo)()
        Assert.Equal("EthernetConfigurator", info.lblTitle.Text)
        Assert.Equal("Version 1.0.0.0", info.lblVersion.Text)
        OnUi(AddressOf info.btnOk.PerformClick)
        MF.EndInvoke(click)
        Assert.False(info.Visible)
    End Sub

    <Fact>
    Public Sub Build_PutsTheHelpFileBesideTheExe()
        Dim folder As String = IO.Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
        ' The help file must sit in the same folder as the program's assembly.
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "IB-ETH-CONF.chm")))
    End Sub

End Class
