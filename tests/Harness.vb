Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the application-data and settings folders of the run in a temporary
''' folder, the two stand-ins (the lyrics sites as the HTTP proxy, and the web engine), and ways to
''' drive the forms as a user does: mouse and key messages, and message boxes answered.
''' </summary>
Friend Module Harness
    Private ReadOnly Root As String = Prepare()
    Public ReadOnly FavsFolder As String = Path.Combine(Root, "config", "8thNote")
    Public ReadOnly FavsFile As String = Path.Combine(FavsFolder, "favs.txt")

    Private Function Prepare() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "8thNote-tests-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(folder, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(folder, "data"))
        Dim sites As New TcpListener(IPAddress.Loopback, 0)
        sites.Start()
        Dim songs = LyricsServer.LoadSongs(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "songs.txt"))
        Dim server As New Thread(Sub() LyricsServer.Serve(sites, songs)) With {.IsBackground = True}
        server.Start()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & CType(sites.LocalEndpoint, IPEndPoint).Port & "/")
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Return folder
    End Function

    ''' <summary>
    ''' Form1 shown as the program shows it, with these favourites in favs.txt; the forms a failed
    ''' test left open are closed first.
    ''' </summary>
    Function ShowForm(ParamArray favourites As String()) As Form1
        For Each leftOver As Form In Application.OpenForms.Cast(Of Form)().ToList()
            leftOver.Close()
        Next
        Directory.CreateDirectory(FavsFolder)
        File.WriteAllLines(FavsFile, favourites)
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub Pump(done As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(15)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Runs the action, closing each message box it shows; gives their texts.</summary>
    Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If box.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                            texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>Sends a window message to the control, as the windowing system would.</summary>
    Sub Send(control As Control, msg As Integer, Optional wParam As Integer = 0, Optional x As Integer = 5, Optional y As Integer = 5)
        Dim m As Message = Message.Create(control.Handle, msg, New IntPtr(wParam), New IntPtr((y << 16) Or x))
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {m})
    End Sub

    Public Const MouseEnter As Integer = &H401, MouseLeave As Integer = &H2A3, MouseMove As Integer = &H200
    Public Const ButtonDown As Integer = &H201, ButtonUp As Integer = &H202, DoubleClick As Integer = &H203, KeyDown As Integer = &H100

    Sub Click(control As Control)
        Send(control, ButtonDown, 1)
        Send(control, ButtonUp)
    End Sub
End Module
