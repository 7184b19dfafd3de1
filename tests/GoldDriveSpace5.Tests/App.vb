Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Gold_DriveSpace_5

''' <summary>
''' Starts the program's windows as My.Application joins them (the My.Forms default instances),
''' on set.ini and FSize.ini written by the test, with the update server stand-in behind the proxy.
''' </summary>
Friend Module App
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Private ReadOnly serverPort As Integer = StartUpdateServer()

    Public ReadOnly Property Forms As Gold_DriveSpace_5.My.MyProject.MyForms
        Get
            Return Gold_DriveSpace_5.My.MyProject.Forms
        End Get
    End Property

    Public Function SetIni() As workIni.IniReader
        Return New workIni.IniReader(Path.Combine(Folder, "set.ini"))
    End Function

    Public Function FSizeIni() As workIni.IniReader
        Return New workIni.IniReader(Path.Combine(Folder, "FSize.ini"))
    End Function

    Public Function Ini(ByVal ParamArray lines As String()) As String
        Return String.Join(vbLf, lines)
    End Function

    ''' <summary>
    ''' Starts the main window afresh and lets it run its update and activation check and its quick
    ''' overview. A setIni of Nothing keeps set.ini as it is.
    ''' </summary>
    Public Function StartMain(Optional ByVal setIniText As String = "", Optional ByVal fsizeIniText As String = "",
                              Optional ByVal updateServer As Boolean = True, Optional ByVal prepare As Action(Of Form1) = Nothing) As Form1
        Forms.Form1 = Nothing
        Forms.form2 = Nothing
        Forms.ProgramForm = Nothing
        Ui.Messages.Clear()
        If setIniText IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "set.ini"), setIniText)
        File.WriteAllText(Path.Combine(Folder, "FSize.ini"), fsizeIniText)
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", If(updateServer, serverPort, FreePort()))
        Dim main As Form1 = Forms.Form1
        If prepare IsNot Nothing Then prepare(main)
        main.Show()
        Ui.WaitFor(Function() Not main.timGetSize.Enabled AndAlso (main.HbtnAktualizace.Visible OrElse main.HbtnAktualNelze.Visible))
        Return main
    End Function

    ''' <summary>Lets the unactivated countdown run its ticks at once instead of one a second.</summary>
    Public Sub EndCountdown(ByVal main As Form1)
        main.timNeaktivováno.Interval = 1
        Ui.WaitFor(Function() main.HbtnAktivace.Visible)
    End Sub

    ''' <summary>Clicks open a modal window, hands it to look, then closes it.</summary>
    Public Sub InWindow(Of T As Form)(ByVal click As Action, ByVal look As Action(Of T))
        Ui.WhenShown(Sub(window)
                         look(CType(window, T))
                         window.Close()
                     End Sub)
        click()
    End Sub

    ''' <summary>A new folder holding one file of the given size.</summary>
    Public Function NewFolder(ByVal bytes As Integer) As String
        Dim created As String = Path.Combine(Path.GetTempPath(), "gds-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(created, "sub"))
        File.WriteAllBytes(Path.Combine(created, "sub", "data.bin"), New Byte(bytes - 1) {})
        Return created
    End Function

    Private Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function

    Private Function StartUpdateServer() As Integer
        Dim port As Integer = FreePort()
        Dim server As New Threading.Thread(Sub() UpdateServer.Program.Main({port.ToString()})) With {.IsBackground = True}
        server.Start()
        For attempt As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                    Exit For
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(50)
            End Try
        Next
        Return port
    End Function
End Module
