''' <summary>
''' Drives the main window against the two devices that DeviceTest launches, at Plain and Locked,
''' through search, buzz, settings, IP change and password change. It checks the grid rows, the
''' dialog fields, the message texts and the lines the device process prints. Each test picks a row
''' with SelectDevice and starts a click with Begin, because the click opens a modal window. It then
''' waits for that window with Dialog or CloseMessage, fills it through OnUi, and calls EndInvoke
''' only after the window is closed. The program is started once and keeps state such as
''' SelectedPass across tests, while the devices are launched afresh for each test.
''' </summary>
Public Class DeviceTests
    Inherits DeviceTest

    <Fact>
    Public Sub Search_ListsBothDevices()
        OnUi(AddressOf MF.cmdCerca.PerformClick)

        ' Each row is joined with "|" and the list is sorted, so the order in which the replies
        ' arrive does not matter; the test expects owner codes 01234567 and 12345678 to show as
        ' INPUT and OUTPUT.
        Dim found = Rows().Select(Function(r) String.Join("|", r.ItemArray)).OrderBy(Function(s) s).ToList()
        Assert.Equal({"000.080.194.000.000.001|127.0.0.2|1001|INPUT|DEV1",
                      "000.080.194.000.000.002|127.0.0.3|1002|OUTPUT|DEV2"}, found)

        ' After a reset of the socket a search still finds them, and says so.
        OnUi(Sub() ResetSocket(IPPort))
        ' CercaDisp runs on the UI thread through Invoke, which returns an Object, hence CBool;
        ' True is expected once the devices answer again.
        Assert.True(CBool(MF.Invoke(Function() CercaDisp())))
        Assert.Equal(2, Rows().Count)
    End Sub

    <Fact>
    Public Sub Buzz_IsAnsweredByTheSelectedDevice()
        SelectDevice(Locked)

        OnUi(AddressOf MF.cmdBuzz.PerformClick)

        Assert.Contains("127.0.0.3 <- B   -> A", Printed())
    End Sub

    <Fact>
    Public Sub DeviceSettings_RefusesAWrongPasswordAndOpensWithTheRightOne()
        SelectDevice(Locked)
        ' Begin instead of OnUi, since Invoke would block until the modal password prompt closes.
        Dim click As IAsyncResult = Begin(AddressOf MF.cmdSetup.PerformClick)
        AnswerPrompt("wrong")
        Assert.StartsWith("Impossible to login", CloseMessage())
        ' The click handler returns only after the message box is closed, so EndInvoke comes after
        ' CloseMessage.
        MF.EndInvoke(click)

        click = Begin(AddressOf MF.cmdSetup.PerformClick)
        AnswerPrompt("pass2")
        Dim settings As frmSetup = Dialog(Of frmSetup)()
        Assert.Equal("DEV2", settings.txtDevName.Text)
        OnUi(AddressOf settings.cmdClose.PerformClick)
        MF.EndInvoke(click)
        ' SelectedPass keeps the last password typed in the prompt, which here is the one that
        ' worked.
        Assert.Equal("pass2", SelectedPass)
    End Sub

    <Fact>
    Public Sub DeviceSettings_ShowsTheDeviceValuesAndSendLeavesTheEditedOnesOnIt()
        SelectDevice(Plain)
        Dim click As IAsyncResult = Begin(AddressOf MF.cmdSetup.PerformClick)
        Dim settings As frmSetup = Dialog(Of frmSetup)()
        ' These are device 1's initial values DN, PN, ON, GI and NM, read into the dialog.
        Assert.Equal({"DEV1", "1001", "01234567", "127.0.0.1", "255.0.0.0"},
                     {settings.txtDevName.Text, settings.txtPortNum.Text, settings.txtOwnerName.Text, settings.txtGatewayadd.Text, settings.txtNetMask.Text})
        Assert.True(settings.rbINPUT.Checked)
        Assert.True(settings.rbUDP.Checked)

        OnUi(Sub()
                 ' The default button is pressed first so that the net mask typed after it
                 ' overrides the default one; name and gateway keep the defaults.
                 settings.CmdQuasarIPDoorwayDefault.PerformClick()
                 settings.txtNetMask.Text = "255.255.0.0"
                 settings.cmdSend.PerformClick()
             End Sub)
        ' The program reboots the device, waits 40 s and searches again.
        MF.EndInvoke(click)

        ' After the reboot and search, only the row of Plain is checked, and it now carries the
        ' new name.
        Assert.Equal({"000.080.194.000.000.001|127.0.0.2|1001|INPUT|DOORWAY"},
                     Rows().Select(Function(r) String.Join("|", r.ItemArray)).Where(Function(s) s.Contains(Plain)))
        Assert.Contains("127.0.0.2 <- E   -> A", Printed())
        SelectDevice(Plain)
        click = Begin(AddressOf MF.cmdSetup.PerformClick)
        settings = Dialog(Of frmSetup)()
        ' A second opening reads the values back from the device, proving that Send stored them
        ' there.
        Assert.Equal({"DOORWAY", "192.168.0.251", "255.255.0.0"}, {settings.txtDevName.Text, settings.txtGatewayadd.Text, settings.txtNetMask.Text})
        ' A parameter sent again on its own reports that the device took it.
        Assert.True(CBool(MF.Invoke(Function() FNSendParameters(1))))
        OnUi(AddressOf settings.cmdClose.PerformClick)
        MF.EndInvoke(click)
    End Sub

    <Fact>
    Public Sub ChangeIP_ChecksTheAddressThenMovesTheDevice()
        SelectDevice(Locked)
        Dim click As IAsyncResult = Begin(AddressOf MF.cmdChangIP.PerformClick)
        AnswerPrompt("pass2")
        Dim change As frmChangeIP = Dialog(Of frmChangeIP)()
        ' Ok shows a message box modally, so it is started with Begin and CloseMessage closes the
        ' box; an empty box gives the first message, and 256 is outside 0 to 255, which gives the
        ' second.
        Begin(AddressOf change.btnOk.PerformClick)
        Assert.Equal("Insert a new IP Number", CloseMessage())
        OnUi(Sub() change.txtAddress.Text = "127.0.0.256")
        Begin(AddressOf change.btnOk.PerformClick)
        Assert.StartsWith("Invalid IP Address!", CloseMessage())
        OnUi(Sub() change.txtAddress.Text = "127.0.0.7")
        Begin(AddressOf change.btnOk.PerformClick)
        Assert.Equal("Command Sent", CloseMessage())
        MF.EndInvoke(click)

        Assert.Equal({"127.0.0.2", "127.0.0.7"}, Rows().Select(Function(r) CStr(r("IP Address"))).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub Password_TakesTheOldPasswordAndSetsTheNewOne()
        SelectDevice(Locked)

        ' The mismatching confirmation leaves the password at pass2, which the next call then
        ' gives as the old one.
        Assert.Equal("The new password and the confirm password do not match", ChangePassword("pass2", "newpw", "other"))
        Assert.Equal("New Password Set", ChangePassword("pass2", "newpw", "newpw"))
        Assert.Equal("New Password Set", ChangePassword("newpw", "third", "third"))

        ' Only the last password logs in, and the one before it is now refused.
        Assert.Equal(ReplyCode_OK, LogIn(Locked, "third", 5))
        Assert.Equal(ReplyCode_Denied, LogIn(Locked, "newpw", 5))
    End Sub

    ''' <summary>Clicks Password, fills the dialog, clicks Ok and returns the message it ends in.</summary>
    Private Function ChangePassword(ByVal oldPass As String, ByVal newPass As String, ByVal confPass As String) As String
        Dim click As IAsyncResult = Begin(AddressOf MF.cmdChangePass.PerformClick)
        Dim passwords As frmChangePass = Dialog(Of frmChangePass)()
        OnUi(Sub()
                 passwords.txtOldPass.Text = oldPass
                 passwords.txtNewPass.Text = newPass
                 passwords.txtConfPass.Text = confPass
             End Sub)
        Begin(AddressOf passwords.btnOk.PerformClick)
        Dim message As String = CloseMessage()
        ' The dialog can still be open after its message, as after a mismatch; Cancel closes it so
        ' that EndInvoke can return.
        If passwords.Visible Then OnUi(AddressOf passwords.btnCancel.PerformClick)
        MF.EndInvoke(click)
        Return message
    End Function

    ''' <summary>Waits for the password prompt, which opens empty, types the password and clicks Ok.</summary>
    Private Sub AnswerPrompt(ByVal password As String)
        Dim prompt As frmLogInDev = Dialog(Of frmLogInDev)()
        Assert.Equal("", prompt.txtPass.Text)
        OnUi(Sub()
                 ' Text and click happen in one Invoke, so Ok reads the typed password.
                 prompt.txtPass.Text = password
                 prompt.btnOk.PerformClick()
             End Sub)
    End Sub

End Class
