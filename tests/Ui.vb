'Runs the program's forms on one thread, as the program does (My.Forms keeps one set a thread),
'closes the message boxes they show and keeps their text, and resets the stand-ins between tests.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Public ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public ReadOnly Site As String = Root & "/run/site/"
    Public ReadOnly GameLog As String = Root & "/run/game.log"
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function FindRoot(ByVal folder As String) As String
        Do Until IO.File.Exists(IO.Path.Combine(folder, "stubs/site.sh"))
            folder = IO.Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    Private Function StartWorker() As Thread
        Dim t As New Thread(
            Sub()
                Dim closer As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler closer.Tick, AddressOf CloseMessageBoxes
                closer.Start()
                For Each job As Action In Work.GetConsumingEnumerable()
                    job()
                Next
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.Close()
            End If
        Next
    End Sub

    'Runs body on the forms' thread and hands on what it throws.
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The forms' thread hangs.")
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    'Lets the forms work (timers, message boxes) until condition holds or the time is up.
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    'No forms open, the seed on the site, no game running.
    Public Sub Reset()
        MyProject.Forms.mailform = Nothing
        MyProject.Forms.Options = Nothing
        MyProject.Forms.Popout = Nothing
        MyProject.Forms.Upload = Nothing
        MyProject.Forms.Warning = Nothing
        MyProject.Forms.FrmMain = Nothing
        Messages.Clear()
        EndGames()
        IO.File.Delete(GameLog)
        For Each seed As String In IO.Directory.GetFiles(Root & "/stubs/site", "*", IO.SearchOption.AllDirectories)
            IO.File.Copy(seed, Site & seed.Substring(Root.Length + "/stubs/site/".Length), True)
        Next
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        IO.File.Delete("Data/ServerData/ServerList.txt") 'as the last run's closing does
    End Sub

    'Returns the main window of a fresh start, shown as the program shows it.
    Public Function Start() As Renegade_Connector.FrmMain
        Reset()
        Dim main As Renegade_Connector.FrmMain = MyProject.Forms.FrmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Public Sub EndGames()
        Process.Start("pkill", "-x game.exe").WaitForExit()
    End Sub

    'The game stand-in's runs so far, one command line each.
    Public Function GameRuns() As String()
        If Not IO.File.Exists(GameLog) Then Return New String() {}
        Return IO.File.ReadAllLines(GameLog)
    End Function

    Public Sub SetSaved(ByVal name As String, ByVal value As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", name, value)
    End Sub

    Public Function Saved(ByVal name As String) As String
        Return CStr(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", name, Nothing))
    End Function
End Module
