Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one UI thread, since the forms' default instances live per thread,
''' from another folder than the program's, where the helper stand-ins are laid (the test
''' assembly is built there, unshadowed). While a body waits it pumps messages, and
''' it answers the program's message boxes, keeping their texts in Messages.
''' </summary>
Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public ReadOnly App As String = Path.Combine(Root, "build", "app")
    ''' <summary>The helpers' logs: in the program's folder, and beside it for the hidden helpers.</summary>
    Private ReadOnly LogFiles As String() = {Path.Combine(App, "helpers.log"), Path.Combine(Root, "build", "helpers.log")}
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    Private Function FindRoot(dir As String) As String
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    Public ReadOnly Property Settings As Global.BrateRio.My.MySettings
        Get
            Return Global.BrateRio.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The program's forms, each its default instance as the program reaches it.</summary>
    Public ReadOnly Property Forms As Global.BrateRio.My.MyProject.MyForms
        Get
            Return Global.BrateRio.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf Serve) With {.IsBackground = True}
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         Fresh()
                         body()
                         ' Messages a body leaves would end the next test's first message box.
                         Pump(200)
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Serve()
        Directory.SetCurrentDirectory(Root)
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                        box.Close()
                                    Next
                                End Sub
        answer.Start()
        For Each item In work.GetConsumingEnumerable()
            item()
        Next
    End Sub

    ''' <summary>Ends the forms and helpers an earlier test left, and clears the logs.</summary>
    Private Sub Fresh()
        With Forms
            .Form1 = Nothing
            .Form2 = Nothing
            .form4 = Nothing
            .Form7 = Nothing
            .FORM3 = Nothing
        End With
        KillHelpers()
        Pump(100)
        Messages.Clear()
        For Each logFile In LogFiles
            File.Delete(logFile)
        Next
    End Sub

    Public Sub KillHelpers()
        For Each name In {"dnsEngine", "BrateRio", "csr", "appbs:854469637", "appbs:854467557", "appbs:854466734", "bs:854466840"}
            For Each p In Process.GetProcessesByName(name)
                p.Kill()
                p.WaitForExit()
            Next
        Next
    End Sub

    ''' <summary>What the helper stand-ins wrote, both the ones in the folder and the hidden ones beside it.</summary>
    Public Function HelperLog() As String
        Dim text = ""
        For Each logFile In LogFiles
            If File.Exists(logFile) Then text &= File.ReadAllText(logFile)
        Next
        Return text
    End Function

    Public Function WaitUntil(condition As Func(Of Boolean), Optional milliseconds As Integer = 8000) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do Until condition()
            If clock.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(milliseconds As Integer)
        WaitUntil(Function() False, milliseconds)
    End Sub

    ''' <summary>Raises an event the way the control raises it, through its On... method.</summary>
    Public Sub Fire(target As Object, method As String, Optional args As EventArgs = Nothing)
        Dim found = target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).First(Function(m) m.Name = method AndAlso m.GetParameters().Length = 1)
        Try
            found.Invoke(target, {If(args, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Public Sub ClickLink(link As LinkLabel)
        Fire(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>Whether the control itself is set visible, whatever its unshown form.</summary>
    Public Function SetVisible(control As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control))
    End Function

    ''' <summary>
    ''' Logs in as a successful login does, behind the licence and expiry checks: the login
    ''' server's five-line reply is filled in and the login button clicked.
    ''' </summary>
    Public Function LogIn(first As String, Optional version As String = Nothing) As Form1
        Dim window = Forms.Form2
        window.userbox.Text = "alice"
        window.replybox.Text = String.Join(vbLf, {first, s.appver & If(version, Session.GetMyVersion()), "abcd30", "abcdKEY7", "current"})
        Fire(window.loginbutton, "OnClick")
        Return Forms.Form1
    End Function

    ''' <summary>Starts a helper stand-in under the given process name, as an outside program.</summary>
    Public Function StartNamed(name As String) As Process
        Dim dir = Path.Combine(Root, "build", "named")
        Directory.CreateDirectory(dir)
        For Each part In {"Helper.dll", "Helper.runtimeconfig.json"}
            File.Copy(Path.Combine(App, part), Path.Combine(dir, part), True)
        Next
        If Not File.Exists(Path.Combine(dir, name)) Then File.Copy(Path.Combine(App, "dnsEngine.exe"), Path.Combine(dir, name))
        Dim p = Process.Start(New ProcessStartInfo(Path.Combine(dir, name)) With {.UseShellExecute = False})
        WaitUntil(Function() Process.GetProcessesByName(name).Length > 0)
        Return p
    End Function

    ''' <summary>
    ''' Whether the click opens the address. This Mono opens an address by starting the program of
    ''' that name on PATH, so a script laid there stands in for the browser and leaves a mark.
    ''' </summary>
    Public Function Opens(address As String, click As Action) As Boolean
        Dim dir = Path.Combine(Root, "build", "browser")
        Dim script = Path.Combine(dir, address.Replace("://", ":/"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(dir) Then
            Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & script & ".opened'" & vbLf)
        Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        File.Delete(script & ".opened")
        click()
        Return WaitUntil(Function() File.Exists(script & ".opened"))
    End Function
End Module
