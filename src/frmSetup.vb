' Lets the user view and change a device's network settings. On load it passes nine request
' strings from GParamStr, with SelectedIP, to GetParameters, decodes the bytes left in Par into DS
' and the shared P_, IPAddr, TCPMode and ClientServer values, and shows them in the controls.
' Radio buttons and the DHCP box keep the dependent fields enabled or disabled. Preset buttons
' fill the controls with fixed profiles. Send copies the controls back into the same shared
' values, then calls SetParameters, FNSendParameters and SetPassword.
Imports System.Text

Partial Public Class frmSetup
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Closing triggers frmSetup_FormClosing, which blanks the text boxes, so typed values are kept
    ''' only if Send ran first.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
    '- abilitazione dhcp
    Private Sub chkDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDHCP.CheckedChanged
        ' With DHCP checked, Send stores an empty gateway and mask, so their fields are locked
        ' while the box is checked.
        If chkDHCP.Checked = False Then
            lblGatewayadd.Enabled = True
            lblNetMask.Enabled = True
            txtGatewayadd.Enabled = True
            txtNetMask.Enabled = True
            Return
        Else
            lblGatewayadd.Enabled = False
            lblNetMask.Enabled = False
            txtGatewayadd.Enabled = False
            txtNetMask.Enabled = False
            Return
        End If
    End Sub

    ''' <summary>
    ''' Only these five boxes are cleared; the IP address field and the radio buttons keep their
    ''' state until frmSetup_Load refills them.
    ''' </summary>
    Private Sub frmSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        txtGatewayadd.Text = ""
        txtNetMask.Text = ""

        txtOwnerName.Text = ""
        txtPortNum.Text = ""
        txtDevName.Text = ""
    End Sub

    '-- invio dei parametri impostati
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' The radio buttons become the shared flags: TCP selected gives TCPMode True, and Client
        ' selected gives ClientServer True.
        If rbTCP.Checked = True Then
            TCPMode = True
        Else
            TCPMode = False
        End If
        If rbClient.Checked = True Then
            ClientServer = True
        Else
            ClientServer = False
        End If
        IPAddr = txtIPAddress.Text
        ' UDP has no server choice, so it always counts as client: UDP with Server selected still
        ' stores ClientServer True.
        If TCPMode = False Then
            ClientServer = True
        End If
        ' DHCP is stored as the character "1" or "0"; with it on, the gateway and mask are stored
        ' empty whatever the boxes hold.
        If chkDHCP.Checked = True Then
            P_DHCP = "1"
            P_Gateway = ""
            P_NetMask = ""
        Else
            P_DHCP = "0"
            P_Gateway = txtGatewayadd.Text
            P_NetMask = txtNetMask.Text
        End If
        ' Every shared value and DS field is assigned before SetParameters and FNSendParameters
        ' are called, so they see the values from this click.
        ParamModify = True

        DS.Port = txtPortNum.Text
        DS.NomeDisp = txtDevName.Text
        DS.Proprietario = txtOwnerName.Text
        Call SetParameters()
        Dim I As Integer

        ' Indices 0 through 34 are passed one at a time, 35 calls, independent of the nine
        ' requests made on load.
        For I = 0 To 34
            FNSendParameters(I)
        Next
        '-- pASSWORD MANAGEMENT --
        If DS.Password <> "" Then
            SetPassword(SelectedIP, DS.Password, DS.Password.Length)
        Else
            SetPassword(SelectedIP, DS.Password, 0)
        End If
        ' Closing right after sending runs FormClosing, which clears the boxes.
        Me.Close()


    End Sub

    '-- passo i parametri di default alle TextBox
    Private Sub cmdPortDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Fills the address, port and name fields like the preset buttons, with device name
        ' RENDANOR, but leaves the mode, DHCP and radio buttons as they are.
        txtGatewayadd.Text = "192.168.0.251"
        txtNetMask.Text = "255.255.255.0"
        txtPortNum.Text = "1001"
        txtDevName.Text = "RENDANOR"
        txtOwnerName.Text = "01234567"
    End Sub

    '-EV_ GESTIREC LE INFO RESTITUITE DALLA PORTA
    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Len is reset for each request to the request string's length, and it also bounds how
        ' many reply bytes are read from Par.
        Dim I, Len, X As Integer
        Dim Par(30) As Byte
        Dim S As String

        ' The parameterless GetParameters runs once before the loop; IPAddr is cleared so the
        ' address built in case 4 does not join an older one.
        Call GetParameters()
        IPAddr = ""
        '-EV_ CORRETTA visualizzazione di tutte le informazioni...
        For I = 0 To 8
            ' Each pass turns GParamStr(I) into bytes with ascii and hands them, with SelectedIP
            ' and the Par buffer, to GetParameters; Par is then decoded according to I.
            Param = ascii.GetBytes(GParamStr(I))
            Len = GParamStr(I).Length
            Call GetParameters(SelectedIP, Param, Len, Par)
            Select Case I '0,1,2,3,4... ecc.
                Case 0  ' Proprietario
                    ' Decoding starts at Par(1), skipping Par(0), and stops at Len - 1, the
                    ' request length; a five-character request reads Par(1) to Par(4). Text fields
                    ' are appended to whatever DS.Proprietario, DS.NomeDisp, P_DHCP, P_Gateway and
                    ' P_NetMask already hold.
                    For X = 1 To Len - 1
                        DS.Proprietario = DS.Proprietario & Chr(Par(X))
                    Next X
                Case 1  ' Nome Dispositivo
                    For X = 1 To Len - 1
                        DS.NomeDisp = DS.NomeDisp & Chr(Par(X))
                    Next X
                Case 2  ' Protocollo DHCP
                    For X = 1 To Len - 1
                        P_DHCP = P_DHCP & Chr(Par(X))
                    Next X
                Case 3  ' Numero di porta
                    ' The port is built in a fresh local S and assigned whole, unlike the other
                    ' text fields.
                    S = ""
                    For X = 1 To Len - 1
                        S = S & Chr(Par(X))
                    Next X
                    DS.Port = S
                Case 4  ' Indirizzo IP
                    For X = 1 To Len - 1
                        IPAddr = IPAddr & Chr(Par(X))
                    Next X
                Case 5  ' Gateway
                    For X = 1 To Len - 1
                        P_Gateway = P_Gateway & Chr(Par(X))
                    Next X
                Case 6  ' SubNet Mask
                    For X = 1 To Len - 1
                        P_NetMask = P_NetMask & Chr(Par(X))
                    Next X
                Case 7  ' Modo (0)Server (1)Client/Server
                    ' Only the first reply byte is checked: the character zero selects Server, and
                    ' any other byte selects Client.
                    If Par(1) = 48 Then ' 0
                        ClientServer = False
                    Else
                        ClientServer = True
                    End If
                Case 8  ' Protocolo Utilizzato (0)UDP (1)TCP
                    If Par(1) = 48 Then  ' 0
                        TCPMode = False  ' UDP Mode selected
                    Else
                        TCPMode = True  ' TCP Mode selected
                    End If
            End Select
        Next
        ' In TCP mode Server is checked first and then switched according to ClientServer; UDP
        ' always shows Server, with both role buttons disabled.
        If TCPMode = True Then
            rbTCP.Checked = True
            rbUDP.Checked = False
            rbServer.Checked = True
            rbClient.Checked = False
            rbServer.Enabled = True
            rbClient.Enabled = True
            lblIPAddress.Enabled = False
            txtIPAddress.Enabled = False
            If ClientServer = False Then
                rbClient.Checked = False
                rbServer.Checked = True
                txtIPAddress.Enabled = False
                lblIPAddress.Enabled = False
            Else
                rbClient.Checked = True
                rbServer.Checked = False
                txtIPAddress.Enabled = True
                lblIPAddress.Enabled = True
            End If
        Else
            rbTCP.Checked = False
            rbUDP.Checked = True
            rbServer.Enabled = False
            rbClient.Enabled = False
            rbServer.Checked = True
            rbClient.Checked = False

            lblIPAddress.Enabled = False
            txtIPAddress.Enabled = False
        End If
        txtIPAddress.Text = IPAddr
        txtOwnerName.Text = DS.Proprietario
        txtPortNum.Text = DS.Port
        txtNetMask.Text = P_NetMask
        txtGatewayadd.Text = P_Gateway
        txtDevName.Text = DS.NomeDisp
        ' P_DHCP holds text and is compared with the number 1, so a reply of "1" checks the box,
        ' which fires chkDHCP_CheckedChanged if the state changes.
        If P_DHCP = 1 Then
            chkDHCP.Checked = True
        Else
            chkDHCP.Checked = False
        End If
        ' The owner name doubles as a role code: 01234567, 12345678 and 23456789 select INPUT,
        ' OUTPUT and COMMAND, and any other name leaves all three unchecked.
        If txtOwnerName.Text = "01234567" Then
            rbINPUT.Checked = True
        Else
            rbINPUT.Checked = False
        End If
        If txtOwnerName.Text = "12345678" Then
            rbOUTPUT.Checked = True
        Else
            rbOUTPUT.Checked = False
        End If
        If txtOwnerName.Text = "23456789" Then
            rbCOMMAND.Checked = True
        Else
            rbCOMMAND.Checked = False
        End If

    End Sub

    '- setting della pagina PARAMETRI
    Private Sub rbTCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTCP.Click
        ' TCP defaults to Server. rbServer_CheckedChanged and rbClient_CheckedChanged run on any
        ' change of Checked, on or off, so the IP box ends in the state set by whichever of them
        ' ran last.
        rbServer.Checked = True
        rbServer.Enabled = True
        rbClient.Checked = False
        rbClient.Enabled = True
        rbUDP.Checked = False
        rbTCP.Checked = True
    End Sub

    Private Sub rbUDP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUDP.Click
        ' UDP disables both role buttons and leaves neither checked; cmdSend_Click then treats UDP
        ' as client.
        rbClient.Checked = False
        rbClient.Enabled = False
        rbServer.Checked = False
        rbServer.Enabled = False
        rbTCP.Checked = False
        rbUDP.Checked = True
        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs when Server becomes checked or unchecked, and locks the IP address field either way.
    ''' </summary>
    Private Sub rbServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbServer.CheckedChanged
        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs on any change of Client, checked or not, and unlocks the IP address field.
    ''' </summary>
    Private Sub rbClient_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbClient.CheckedChanged
        lblIPAddress.Enabled = True
        txtIPAddress.Enabled = True
    End Sub

    Private Sub rbUDP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUDP.CheckedChanged

    End Sub

    '- setting della pagina PARAMETRI
    Private Sub IBSystemRack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIBSystemRackDefault.Click
        ' Preset profile: UDP, client role, static addressing, device name FIELD IP, INPUT role
        ' and MaxLen 255. The integer 0 converts to False for the checkbox; chkDHCP_CheckedChanged
        ' fires only if the state changes, so the gateway and mask fields are enabled explicitly
        ' below.
        P_DHCP = 0
        chkDHCP.Checked = 0
        TCPMode = 0
        rbTCP.Checked = False
        rbUDP.Checked = True
        rbServer.Enabled = False
        rbClient.Enabled = False

        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
        ' ClientServer is fixed just above, so the Else branch runs and selects Client with the IP
        ' field unlocked.
        ClientServer = True
        If ClientServer = False Then
            rbClient.Checked = False
            rbServer.Checked = True
            txtIPAddress.Enabled = False
            lblIPAddress.Enabled = False
        Else
            rbClient.Checked = True
            rbServer.Checked = False
            txtIPAddress.Enabled = True
            lblIPAddress.Enabled = True
        End If
        lblGatewayadd.Enabled = True
        lblNetMask.Enabled = True
        txtGatewayadd.Enabled = True
        txtNetMask.Enabled = True
        txtGatewayadd.Text = "192.168.0.251"
        txtNetMask.Text = "255.255.255.0"
        txtPortNum.Text = "1001"
        txtDevName.Text = "FIELD IP"
        txtOwnerName.Text = "01234567"
        rbINPUT.Checked = True
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = False
        ' Presets change only controls and shared values; SetPassword and the parameter sends run
        ' only from cmdSend_Click.
        DS.Password = ""
        MaxLen = "255"
    End Sub

    '- setting della pagina PARAMETRI
    Private Sub FMCREPETH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIBSystemIPDefault.Click
        ' Same as the rack preset except TCPMode 1 with TCP checked, so the Server and Client
        ' buttons stay enabled and Client is selected.
        P_DHCP = 0
        chkDHCP.Checked = 0
        TCPMode = 1
        rbTCP.Checked = True
        rbUDP.Checked = False
        rbServer.Enabled = True
        rbClient.Enabled = True

        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
        ClientServer = True
        If ClientServer = False Then
            rbClient.Checked = False
            rbServer.Checked = True
            txtIPAddress.Enabled = False
            lblIPAddress.Enabled = False
        Else
            rbClient.Checked = True
            rbServer.Checked = False
            txtIPAddress.Enabled = True
            lblIPAddress.Enabled = True
        End If
        lblGatewayadd.Enabled = True
        lblNetMask.Enabled = True
        txtGatewayadd.Enabled = True
        txtNetMask.Enabled = True
        txtGatewayadd.Text = "192.168.0.251"
        txtNetMask.Text = "255.255.255.0"
        txtPortNum.Text = "1001"
        txtDevName.Text = "FIELD IP"
        txtOwnerName.Text = "01234567"
        rbINPUT.Checked = True
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = False
        DS.Password = ""
        MaxLen = "255"
    End Sub


    '- setting della pagina PARAMETRI
    Private Sub QuasarIPDoorway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdQuasarIPDoorwayDefault.Click
        ' Like the rack preset (UDP, client role), but with device name DOORWAY and MaxLen 2048.
        P_DHCP = 0
        chkDHCP.Checked = 0
        TCPMode = 0
        rbTCP.Checked = False
        rbUDP.Checked = True
        rbServer.Enabled = False
        rbClient.Enabled = False

        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
        ClientServer = True
        If ClientServer = False Then
            rbClient.Checked = False
            rbServer.Checked = True
            txtIPAddress.Enabled = False
            lblIPAddress.Enabled = False
        Else
            rbClient.Checked = True
            rbServer.Checked = False
            txtIPAddress.Enabled = True
            lblIPAddress.Enabled = True
        End If
        lblGatewayadd.Enabled = True
        lblNetMask.Enabled = True
        txtGatewayadd.Enabled = True
        txtNetMask.Enabled = True
        txtGatewayadd.Text = "192.168.0.251"
        txtNetMask.Text = "255.255.255.0"
        txtPortNum.Text = "1001"
        txtDevName.Text = "DOORWAY"
        txtOwnerName.Text = "01234567"
        rbINPUT.Checked = True
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = False
        DS.Password = ""
        MaxLen = "2048"
    End Sub



    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub lblGatewayadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGatewayadd.Click

    End Sub

    Private Sub lblPortNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPortNum.Click

    End Sub

    Private Sub CmdSupervisorDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSupervisorDefault.Click
        ' Server role with the TCP button checked while TCPMode is set to 0; Send recomputes
        ' TCPMode from the radio buttons, so the checked button decides what is stored.
        P_DHCP = 0
        chkDHCP.Checked = 0
        TCPMode = 0
        rbTCP.Checked = True
        rbUDP.Checked = False
        rbServer.Enabled = False
        rbClient.Enabled = False

        lblIPAddress.Enabled = False
        txtIPAddress.Enabled = False
        ClientServer = False
        If ClientServer = False Then
            rbClient.Checked = False
            rbServer.Checked = True
            txtIPAddress.Enabled = False
            lblIPAddress.Enabled = False
        Else
            rbClient.Checked = True
            rbServer.Checked = False
            txtIPAddress.Enabled = True
            lblIPAddress.Enabled = True
        End If
        lblGatewayadd.Enabled = True
        lblNetMask.Enabled = True
        txtGatewayadd.Enabled = True
        txtNetMask.Enabled = True

        txtGatewayadd.Text = "192.168.0.251"
        txtNetMask.Text = "255.255.255.0"
        txtPortNum.Text = "1001"
        txtDevName.Text = "DOORWAY"
        txtOwnerName.Text = "01234567"
        rbINPUT.Checked = True
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = False
        DS.Password = ""
        MaxLen = "2048"
    End Sub

    Private Sub rbINPUT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbINPUT.CheckedChanged

    End Sub

    ''' <summary>
    ''' Each role button writes its code into the owner name box, which Send stores in
    ''' DS.Proprietario, and unchecks the other two.
    ''' </summary>
    Private Sub rbINPUT_CheckedClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbINPUT.Click
        '-- aggiorno le variabili della RollBox
        txtOwnerName.Text = "01234567"
        rbINPUT.Checked = True
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = False
    End Sub

    Private Sub rbOUTPUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOUTPUT.Click
        txtOwnerName.Text = "12345678"
        rbINPUT.Checked = False
        rbOUTPUT.Checked = True
        rbCOMMAND.Checked = False
    End Sub

    Private Sub rbCOMMAND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCOMMAND.Click
        txtOwnerName.Text = "23456789"
        rbINPUT.Checked = False
        rbOUTPUT.Checked = False
        rbCOMMAND.Checked = True
    End Sub

    Private Sub OwnerNameBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub fParam_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fParam.Enter

    End Sub

    Private Sub lblIPAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblIPAddress.Click

    End Sub
End Class
