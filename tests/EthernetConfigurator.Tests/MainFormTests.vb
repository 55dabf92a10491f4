Imports System.Net

Public Class MainFormTests

    Public Sub New()
        StartProgram()
    End Sub

    <Fact>
    Public Sub Main_OpensTheMainWindowWithItsSocketOnTheConfiguredPort()
        Assert.Equal(EthernetConfigurator.My.MySettings.Default.IPPort, CType(Listener.Client.LocalEndPoint, IPEndPoint).Port)
        Assert.True(MF.cmdCerca.Enabled)
        Assert.NotNull(MF.imgRENDANOR.Image)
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
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "IB-ETH-CONF.chm")))
    End Sub

End Class
