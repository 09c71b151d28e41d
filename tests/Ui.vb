Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test on one thread with a message loop, the thread whose My.Forms default instances
''' the program's forms use, and answers the message boxes, input boxes and file dialogs that
''' they open there. The program folder is Application.StartupPath, also the working directory.
''' </summary>
Public NotInheritable Class Ui
    Implements IDisposable

    Private Shared ReadOnly Answers As New Queue(Of String)
    Public Shared ReadOnly Shown As New List(Of String)
    Private Shared marshal As Control
    Public Shared ReadOnly AppDir As String = Application.StartupPath
    Private Shared ReadOnly Servers As New List(Of Process)

    Public Sub New()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim loopThread As New Thread(
            Sub()
                Try
                    marshal = New Control()
                    marshal.CreateControl()
                    Dim answering As New Windows.Forms.Timer With {.Interval = 100}
                    AddHandler answering.Tick, AddressOf AnswerDialogs
                    answering.Start()
                Catch ex As Exception
                    failure = ex
                End Try
                ready.Set()
                If failure Is Nothing Then Application.Run()
            End Sub) With {.IsBackground = True}
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New InvalidOperationException("No display for the forms (DISPLAY)", failure)
        Environment.CurrentDirectory = AppDir
        DirectExplore.My.MySettings.Default("cnf_UpdtUrl") = Serve(Path.Combine(Repo, "stubs", "update"))
    End Sub

    ''' <summary>The program's default instances, as its own code reaches them.</summary>
    Friend Shared ReadOnly Property Forms As DirectExplore.My.MyProject.MyForms
        Get
            Return DirectExplore.My.MyProject.Forms
        End Get
    End Property

    Public Shared ReadOnly Property Repo As String
        Get
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(folder, "stubs"))
                folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
            Loop
            Return folder
        End Get
    End Property

    ''' <summary>Serves a folder with Python's http.server, as the README starts the update stand-in.</summary>
    Public Shared Function Serve(folder As String) As String
        Dim port As Integer = 18000 + Servers.Count
        Servers.Add(Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & folder) With {.UseShellExecute = False, .RedirectStandardError = True}))
        Dim url As String = "http://127.0.0.1:" & port & "/updt_directexplore.html"
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do
            Try
                Using client As New Net.WebClient()
                    client.DownloadString(url)
                End Using
                Return url
            Catch ex As Net.WebException When watch.ElapsedMilliseconds < 10000
                Thread.Sleep(100)
            End Try
        Loop
    End Function

    ''' <summary>A new folder under the temporary folder, holding files whose text is their name.</summary>
    Public Shared Function NewFolder(ParamArray files As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "de-" & Guid.NewGuid().ToString("N").Substring(0, 8), "data")
        Directory.CreateDirectory(folder)
        For Each name As String In files
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    ''' <summary>The names a list box shows, in order.</summary>
    Public Shared Function Listed(list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(i) i.ToString()).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>Clicks a menu item of the shown main window and returns the child window it opens.</summary>
    Public Shared Function NewChild(item As ToolStripMenuItem) As Form
        Dim main = Forms.Main_Frm
        main.Show()
        Dim before = main.MdiChildren
        item.PerformClick()
        Return main.MdiChildren.Except(before).Single()
    End Function

    ''' <summary>New Window > File Directory, the folder typed in its box, then Open.</summary>
    Friend Shared Function OpenFolder(folder As String) As DirectExplore.NewDirectories_Frm
        Dim window = CType(NewChild(Forms.Main_Frm.NewDirLOCAL_Mnu), DirectExplore.NewDirectories_Frm)
        window.URLdirectories_Txt.Text = folder
        window.SelectNewDirectories_Btn.PerformClick()
        Return window
    End Function

    ''' <summary>Raises a control's event as a click, double-click or pointer move of the user does.</summary>
    Public Shared Sub Raise(target As Object, handler As String, Optional args As EventArgs = Nothing)
        If args Is Nothing Then args = If(handler = "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0), EventArgs.Empty)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Runs a test body on the forms' thread; a failure there fails the test.</summary>
    Public Shared Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        SyncLock Answers
            Answers.Clear()
            Shown.Clear()
        End SyncLock
        marshal.Invoke(Sub()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ExceptionDispatchInfo.Capture(ex)
                           End Try
                       End Sub)
        failure?.Throw()
    End Sub

    ''' <summary>Queues the answer to the next dialog: a button's DialogResult name, a typed text or a file path.</summary>
    Public Shared Sub Answer(ParamArray replies As String())
        SyncLock Answers
            For Each reply As String In replies
                Answers.Enqueue(reply)
            Next
        End SyncLock
    End Sub

    ''' <summary>Lets the forms' thread work until the condition holds, for at most 20 seconds.</summary>
    Public Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > 20000 Then Throw New TimeoutException("Condition not met; dialogs seen: " & String.Join(" | ", Shown))
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Lets the forms' thread work for a while, to see that nothing happens.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Visible OrElse Not box.Modal Then Continue For
            Dim reply As String = ""
            SyncLock Answers
                If Answers.Count > 0 Then reply = Answers.Dequeue()
            End SyncLock
            Select Case box.GetType().Name
                Case "MessageBoxForm"
                    Shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.DialogResult = If(reply = "", DialogResult.OK, [Enum].Parse(GetType(DialogResult), reply))
                Case "DialogForm"
                    Dim owner As Object = box.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                    If TypeOf owner Is FolderBrowserDialog Then GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(owner, reply)
                    Dim fileName As ComboBox = Every(box).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                    If fileName IsNot Nothing AndAlso reply <> "" Then fileName.Text = reply
                    Every(box).OfType(Of Button).First(Function(b) {"Open", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                Case Else
                    box.Controls.OfType(Of TextBox).First().Text = reply
                    box.DialogResult = If(reply = "", DialogResult.Cancel, DialogResult.OK)
            End Select
        Next
    End Sub

    Private Shared Function Every(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Every(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server As Process In Servers
            server.Kill()
        Next
        For Each made As String In {"backup", "Conftp"}
            If Directory.Exists(Path.Combine(AppDir, made)) Then Directory.Delete(Path.Combine(AppDir, made), True)
        Next
        For Each made As String In Directory.GetFiles(AppDir, "*.ica").Concat({"project.log", "errorFile.log"})
            File.Delete(Path.Combine(AppDir, made))
        Next
    End Sub
End Class

<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of Ui)
End Class
