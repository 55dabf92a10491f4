Imports System.Threading
Imports System.Timers

Public Class frmMain

    Public Thread1 As System.Threading.Thread

    ''' <summary>
    ''' This hides Control.CheckForIllegalCrossThreadCalls for code in this class. Reading it or
    ''' assigning it here has no effect.
    ''' </summary>
    Public Shared Shadows Property CheckForIllegalCrossThreadCalls() As Boolean
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property
    <STAThread()> _
    Public Shared Sub Main()

        Dim aTimer As New System.Timers.Timer
        ' Elapsed runs on a thread-pool thread every 200 ms, independently of the UI thread.
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        aTimer.Interval = 200
        aTimer.Enabled = True

        'vocazione carattere Applicazione
        Application.EnableVisualStyles()
        Application.Run(MF)
    End Sub

    'Ad ogni intervallo incrementa la variabile contatore
    Private Shared Sub OnTimedEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)
        Counter = Counter + 1
    End Sub

    'Gestione Finestra Impostazioni dell'applicazione
    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetup.Click
        'in caso di cambio IP non è detto che l'IP selezionato sia corretto quindi si reinizializza
        'ed in caso di impostazione necessita il login
        SendLogIn = True
        LogInDevice = False
        LoginErr = False
        DS.IndirizzoIP = ""
        DS.MACAddress = ""
        DS.NomeDisp = ""
        DS.Password = ""
        DS.Port = 0
        DS.Proprietario = ""
        P_Gateway = ""
        P_NetMask = ""
        P_DHCP = ""
        ' This is cleared before the settings dialog so that only a change made during this call
        ' triggers the reboot below.
        ParamModify = False
        ParamCount = 0
        Dim res As Byte

        'Login sul dispositivo selezionato
        res = LogIn(SelectedIP, DS.Password, 0)
        ' Only ReplyCode_OK counts as a successful login. Any other value falls through to the
        ' manual password dialog.
        If res = ReplyCode_OK Then
            'effettua il login correttamente -> mostra la pagina con i settaggi del dispositivo
            ParamSent = False
            FSetup.ShowDialog(Me)
        Else
            'effettura il login con errore -> richiede la password manualmente
            '---- inizio connessione -----
            frmLogInDev.ShowDialog(Me)
            'Richiede la presenza del dispositivo
            'Passo: effettua il login e lo visualizza
            ParamCount = 0
            If frmLogInDev.DialogResult = DialogResult.OK Then
                'Richiede lo status del dispositivo
                If SelectedPass <> "" Then
                    res = LogIn(SelectedIP, DS.Password, DS.Password.Length)
                Else
                    res = LogIn(SelectedIP, DS.Password, 0)
                End If
                If res <> ReplyCode_OK Then
                    'errore impossibile effettuare il login
                    MsgBox("Impossible to login, check the password and retry!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                ParamSent = False
                FSetup.ShowDialog(Me)
            ElseIf frmLogInDev.DialogResult = DialogResult.Cancel Then
                'Rinuncia alla selezione IP
                Exit Sub
            Else
                MsgBox("Login error", MsgBoxStyle.Critical) 'Neanche dovrebbe succedere
                Exit Sub
            End If
        End If

        'Il dispositivo ha subito una modifica dei parametri deve essere resettato
        If Not ParamModify Then
            ' When nothing was changed, the session is closed and the device is not rebooted.
            LogOut(SelectedIP)
            Exit Sub
        End If
        ' Counter restarts here, so after the reboot it holds the number of 200 ms ticks since the
        ' reboot was sent.
        Counter = 0
        Reboot(SelectedIP)
        'Si effettua la ricerca del Dispositivo sulla rete i minuti necessari al riavvio dipendono
        'dai parametri che sono stati modificati vds manuale Ethernet
        Cursor = Cursors.WaitCursor
        ' This blocks the UI thread for 40 s while the device restarts, then searches again. The
        ' timer thread keeps counting, so Counter reaches about 200 by the time the search starts.
        System.Threading.Thread.Sleep(40000)
        CercaDisp()
        Cursor = Cursors.Default

    End Sub
    'Pulsante di uscita dall'applicazione e forzatura 
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    'Pulsante di Invio BUZZ
    Private Sub cmdBuzz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuzz.Click
        SendBuzzCommand(SelectedIP)
    End Sub

    'Pulsante di Ricerca dei dispositivi
    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        Cursor = Cursors.WaitCursor
        CercaDisp()
        Cursor = Cursors.Arrow
    End Sub

    'Chiude l'applicazione 
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The socket is closed before the listening thread is aborted.
        CloseSocket()
        If Thread1 IsNot Nothing Then
            Thread1.Abort()
        End If
    End Sub

    'Carica la finestra: prova ad aprire una socket ed in caso di insuccesso o disabilita il pulsante di ricerca
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        OpenSocket(IPPort)

        'Controlla che la socket sia stata aperta con successo
        If Listener Is Nothing Then
            MsgBox("Impossible to open the socket, Restart the application", MsgBoxStyle.Critical)
            cmdCerca.Enabled = False
        Else

            ' The fully qualified name is required. Inside this class the bare name resolves to
            ' the shadowing property declared above, whose accessors do nothing.
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
            Thread1 = New Thread(New ThreadStart(AddressOf Thread1Proc))
            ' This is a foreground thread, so it keeps the process alive after the form closes
            ' unless FormClosing aborts it.
            Thread1.IsBackground = False
            Thread1.Priority = ThreadPriority.Normal
            Thread1.Start()

            GetParameters()
            SendLogIn = True
        End If

    End Sub

    'Pulsante di Cambiamento IP
    Private Sub cmdChangIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangIP.Click
        Dim res As Byte = 0
        SendLogIn = False
        LogInDevice = False
        LoginErr = False

        'Chiamata solo per verificare la presenza del dispositivo
        'Passo: effettua il login
        res = LogIn(SelectedIP, DS.Password, 0)
        If res <> ReplyCode_OK Then
            frmLogInDev.ShowDialog(Me)
            'Richiede la presenza del dispositivo
            'Passo: effettua il login e lo visualizza
            If frmLogInDev.DialogResult = Windows.Forms.DialogResult.OK Then
                'Richiede lo status del dispositivo
                If SelectedPass <> "" Then
                    res = LogIn(SelectedIP, DS.Password, DS.Password.Length)
                Else
                    res = LogIn(SelectedIP, DS.Password, 0)
                End If

                If res <> ReplyCode_OK Then
                    'errore impossibile effettuare il login
                    MsgBox("Impossible to login, check the password and retry!", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                frmChangeIP.ShowDialog(Me)

                If frmChangeIP.DialogResult = Windows.Forms.DialogResult.OK Then
                    'nuovo indirizzo di rete
                    cmdBuzz.Enabled = False
                    cmdSetup.Enabled = False
                    cmdChangIP.Enabled = False
                    cmdChangePass.Enabled = False
                    'cerca il  dispositivo sulla rete con il nuovo indirizzo
                    CercaDisp()
                End If
            End If
        Else
            frmChangeIP.ShowDialog(Me)
            If frmChangeIP.DialogResult = Windows.Forms.DialogResult.OK Then
                'nuovo indirizzo di rete
                cmdBuzz.Enabled = False
                cmdSetup.Enabled = False
                cmdChangIP.Enabled = False
                cmdChangePass.Enabled = False
                'cerca il  dispositivo sulla rete con il nuovo indirizzo
                CercaDisp()
            End If
        End If

    End Sub
    'Click Sulla Datagrid
    Private Sub dgEth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEth.Click
        ' Any failure reading the selection disables the device buttons, so no command runs
        ' without a valid IP. That covers an empty grid (index -1), a missing column or a DBNull
        ' value.
        On Error GoTo ErrHandler
        Dim row As DataRow
        ' The grid's CurrentRowIndex is used directly as a table row index. This holds only while
        ' the grid cannot be sorted (AllowSorting is False), so grid order matches table order.
        row = objDSet1.tblEth.Rows(dgEth.CurrentRowIndex)
        SelectedMAC = row("MAC")
        SelectedIP = row("IP Address")
        cmdBuzz.Enabled = True
        cmdSetup.Enabled = True
        cmdChangIP.Enabled = True
        cmdChangePass.Enabled = True
        Exit Sub
ErrHandler:
        cmdBuzz.Enabled = False
        cmdSetup.Enabled = False
        cmdChangIP.Enabled = False
        cmdChangePass.Enabled = False
    End Sub

    Private Sub cmdChangePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangePass.Click
        frmChangePass.ShowDialog(Me)
    End Sub

    Private Sub dgEth_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles dgEth.Navigate

    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        frmInfo.ShowDialog(Me)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHelp.Click
        Dim helpProcess As New System.Diagnostics.Process()
        Try
            ' Shell execution opens the .chm file with whatever viewer is associated with that
            ' extension. Any failure only shows a message.
            helpProcess.StartInfo.UseShellExecute = True
            helpProcess.StartInfo.FileName = Application.StartupPath & "/IB-ETH-CONF.chm"
            helpProcess.Start()
        Catch e1 As Exception
            MsgBox("impossible to open help file", MsgBoxStyle.Critical)
        End Try


    End Sub

    Private Sub DeviceOwner_HeaderTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeviceOwner.HeaderTextChanged

    End Sub

    Private Sub TblEthBindingSource1_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TblEthBindingSource1.CurrentChanged

    End Sub
End Class
