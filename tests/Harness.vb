' Test harness. The program keeps its default form instances per thread, so every test body runs
' on one long-lived UI thread (Ui.Run). The message boxes and modal dialogs the program opens are
' answered there, in order, by the handlers a test queues (Ui.Answer, Ui.OnDialog); their texts
' are kept in Ui.Seen. A modal window nobody expected is cancelled after a few seconds (one a
' handler already had, after a minute) and noted in Ui.Unexpected. A handler that opens another
' modal window does so with BeginInvoke (the timer does not tick inside its own Tick).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Threading.Thread
    Private ReadOnly handlers As New Queue(Of Func(Of Form, Boolean))
    Private waited As Integer
    Private lastBox As Form
    Private lastTop As Form
    Private ReadOnly handled As New HashSet(Of Form)
    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly Unexpected As New List(Of String)

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Threading.Thread(AddressOf Pump)
            uiThread.SetApartmentState(Threading.ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Run(AddressOf DisposeForms)
        End If
        Dim done As New Threading.ManualResetEventSlim()
        Dim failure As Exception = Nothing
        work.Add(Sub()
                     Try
                         handlers.Clear() : Seen.Clear() : Unexpected.Clear() : handled.Clear()
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(5)) Then Throw New TimeoutException("UI thread busy")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Answers the next message box with result.</summary>
    Public Sub Answer(result As DialogResult)
        handlers.Enqueue(Function(f)
                             If Not IsMessageBox(f) Then Return False
                             f.DialogResult = result
                             Return True
                         End Function)
    End Sub

    ''' <summary>Hands the next modal T to act (which closes it, e.g. with PerformClick).</summary>
    Public Sub OnDialog(Of T As Form)(act As Action(Of T))
        handlers.Enqueue(Function(f)
                             If Not TypeOf f Is T Then Return False
                             act(DirectCast(f, T))
                             Return True
                         End Function)
    End Sub

    ' Disposes the program's forms at the end of the run, here on their thread: left to the
    ' finalizer, Mono lays out an owner form whose fonts are already gone and the run fails.
    Private Sub DisposeForms()
        For Each fi In Forms.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim f = TryCast(fi.GetValue(Forms), Form)
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub

    Private Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Sub Pump()
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        For Each a In work.GetConsumingEnumerable()
            a()
        Next
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim top As Form = Nothing
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If f.Modal AndAlso f.Visible Then top = f
        Next
        If top Is Nothing Then waited = 0 : Return
        ' A form is handled from its second tick on, after its Shown handlers have run (Mono raises
        ' Shown later than that at times).
        If top IsNot lastTop Then lastTop = top : Return
        If Not CBool(GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(top)) Then Return
        If IsMessageBox(top) AndAlso top IsNot lastBox Then
            lastBox = top
            Seen.Add(CStr(top.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(top)))
        End If
        If handlers.Count > 0 AndAlso handlers.Peek()(top) Then
            handlers.Dequeue()
            handled.Add(top)
            waited = 0
        Else
            waited += 1
            If waited > If(handled.Contains(top), 600, 30) Then
                Unexpected.Add(top.GetType().Name & ": " & top.Text & " " & String.Join("|", Seen))
                top.DialogResult = DialogResult.Cancel
                waited = 0
            End If
        End If
    End Sub
End Module

' Starts the program as the start command does (Form17's Load and Shown, with the lab server
' stand-in up), once per run; again after a test closed it.
Public Module Program
    Private top As Form17

    Public Function Start() As Form17
        If top IsNot Nothing AndAlso Not top.IsDisposed Then Return top
        top = Forms.Form17
        ShowAndWait(top)
        Return top
    End Function

    ''' <summary>Shows f and pumps messages until its Shown handlers have run.</summary>
    Public Sub ShowAndWait(f As Form)
        Dim shown As Boolean = False
        AddHandler f.Shown, Sub() shown = True
        f.Show()
        Dim until = Now.AddSeconds(60)
        Do Until shown OrElse f.IsDisposed OrElse Now > until
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>The lab server stand-in's files (LABROOT), as a local path.</summary>
    Public Function Lab(path As String) As String
        Return IO.Path.Combine(Environment.GetEnvironmentVariable("LABROOT"), "www", "site2", path)
    End Function

    Public ReadOnly Sjis As Encoding = Encoding.GetEncoding("Shift_JIS")

    ''' <summary>
    ''' Runs body and then puts the lab's files, c:\flinkneo and c:\FLINK_DATA back as they were:
    ''' new files and folders go, changed and removed files come back (unchanged files are left
    ''' alone; the program keeps some of them open).
    ''' </summary>
    Public Sub KeepFiles(body As Action)
        Directory.CreateDirectory("c:\FLINK_DATA")
        Dim roots = {Lab(""), "c:\flinkneo", "c:\FLINK_DATA"}
        Dim dirs = roots.SelectMany(Function(r) Directory.GetDirectories(r, "*", SearchOption.AllDirectories)).ToList()
        Dim files = roots.SelectMany(Function(r) Directory.GetFiles(r, "*", SearchOption.AllDirectories)).ToDictionary(Function(p) p, Function(p) File.ReadAllBytes(p))
        Try
            body()
        Finally
            For Each f In roots.SelectMany(Function(r) Directory.GetFiles(r, "*", SearchOption.AllDirectories)).Except(files.Keys).ToList()
                File.Delete(f)
            Next
            For Each d In roots.SelectMany(Function(r) Directory.GetDirectories(r, "*", SearchOption.AllDirectories)).Except(dirs).ToList()
                If Directory.Exists(d) Then Directory.Delete(d, True)
            Next
            dirs.ForEach(Sub(d) Directory.CreateDirectory(d))
            For Each f In files
                If Not File.Exists(f.Key) OrElse Not File.ReadAllBytes(f.Key).SequenceEqual(f.Value) Then File.WriteAllBytes(f.Key, f.Value)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' The PDFs the stand-in printer has written in this user's home (not HOME, which the test
    ''' command moves).
    ''' </summary>
    Public Function PrintedPdfs() As String()
        Dim home = File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Dim dir = IO.Path.Combine(home, "PDF")
        Return If(Directory.Exists(dir), Directory.GetFiles(dir), New String() {})
    End Function

    ''' <summary>How many PDFs beyond before have appeared, waiting up to 20 s for count of them.</summary>
    Public Function NewPdfs(before As String(), count As Integer) As Integer
        Dim until = Now.AddSeconds(20)
        Do Until PrintedPdfs().Except(before).Count() >= count OrElse Now > until
            Threading.Thread.Sleep(200)
        Loop
        Return PrintedPdfs().Except(before).Count()
    End Function
End Module
