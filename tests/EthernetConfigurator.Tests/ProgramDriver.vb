Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its Sub Main does, on a thread of its own, and acts on its forms through
''' Invoke, as a user's clicks would. Every message box is closed here, so none waits for a click.
''' </summary>
Friend Module ProgramDriver

    Private started As Boolean

    ''' <summary>
    ''' Starts the program once; each test class calls it first, before its tests touch the program.
    ''' Under Mono the settings provider reads no config of a test host, so the loopback settings
    ''' of stubs/ (this assembly's config) are handed to My.Settings before Comunications reads them.
    ''' </summary>
    Public Sub StartProgram()
        If started Then Return
        Dim settings As EthernetConfigurator.My.MySettings = EthernetConfigurator.My.MySettings.Default
        Dim section = CType(ConfigurationManager.GetSection("applicationSettings/EthernetConfigurator.My.MySettings"), ClientSettingsSection)
        For Each setting As SettingElement In section.Settings
            settings(setting.Name) = Convert.ChangeType(setting.Value.ValueXml.InnerText, settings.Properties(setting.Name).PropertyType)
        Next
        CheckLoopback()
        started = True
        Dim ui As New Thread(AddressOf frmMain.Main)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        WaitFor(Function() MF.IsHandleCreated AndAlso MF.Visible)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Sub CheckLoopback()
        If Not BrodcastAddress.StartsWith("127.") Then
            Throw New InvalidOperationException("The tests run only with the loopback settings of stubs/.")
        End If
    End Sub

    Public Sub OnUi(ByVal action As Action)
        MF.Invoke(action)
    End Sub

    ''' <summary>Starts a click that opens a modal dialog; EndInvoke waits for its end.</summary>
    Public Function Begin(ByVal click As Action) As IAsyncResult
        Return MF.BeginInvoke(click)
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        Do Until condition()
            If Now > limit Then Throw New TimeoutException("waited 20 s in vain")
            Thread.Sleep(20)
        Loop
    End Sub

    Public Function OpenForm(ByVal match As Func(Of Form, Boolean)) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = CType(MF.Invoke(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))), Form)
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    Public Function Dialog(Of T As Form)() As T
        Return CType(OpenForm(Function(f) TypeOf f Is T), T)
    End Function

    ''' <summary>Waits for the message box, closes it and returns its text.</summary>
    Public Function CloseMessage() As String
        Dim box As Form = OpenForm(Function(f) f.GetType().Name = "MessageBoxForm")
        Dim text As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
        OnUi(AddressOf box.Close)
        Return text
    End Function

    ''' <summary>Searches, then clicks the grid's row of the device at that address.</summary>
    Public Sub SelectDevice(ByVal address As String)
        OnUi(AddressOf MF.cmdCerca.PerformClick)
        OnUi(Sub()
                 ' Mono 6.8's DataGrid throws inside itself on the first row added to an empty grid
                 ' and then ignores every change of row; this undoes the flag it leaves set.
                 GetType(DataGrid).GetField("setting_current_cell", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(MF.dgEth, False)
                 MF.dgEth.CurrentRowIndex = Rows().FindIndex(Function(r) CStr(r("IP Address")) = address)
                 GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(MF.dgEth, {EventArgs.Empty})
             End Sub)
        Assert.Equal(address, SelectedIP)
    End Sub

    Public Function Rows() As List(Of DataRow)
        Return MF.objDSet1.tblEth.Rows.Cast(Of DataRow)().ToList()
    End Function

End Module

''' <summary>
''' A test against the device stand-in of stubs/, started for each test on two loopback addresses.
''' </summary>
Public MustInherit Class DeviceTest
    Implements IDisposable

    Public Const Plain As String = "127.0.0.2"    ' owner INPUT, no password
    Public Const Locked As String = "127.0.0.3"   ' owner OUTPUT, password "pass2"
    Private ReadOnly host As Process
    Private ReadOnly output As New Text.StringBuilder

    Protected Sub New()
        StartProgram()
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe") & """ " & Plain & " " & Locked)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        host = Process.Start(start)
        host.StandardOutput.ReadLine()
        Dim reader As New Thread(Sub()
                                     Do
                                         Dim line As String = host.StandardOutput.ReadLine()
                                         If line Is Nothing Then Return
                                         SyncLock output
                                             output.AppendLine(line)
                                         End SyncLock
                                     Loop
                                 End Sub)
        reader.IsBackground = True
        reader.Start()
    End Sub

    ''' <summary>What the stand-in has printed so far.</summary>
    Protected Function Printed() As String
        SyncLock output
            Return output.ToString()
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Kill()
        host.WaitForExit()
    End Sub

End Class
