Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The tests of a run share one HOME, registry and display: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test needs: one UI thread for the forms, answers for modal windows, the stand-in
''' log (stubs/bin) and registry keys. Shared by TorsaNix.Tests and Uninstall.Tests.
''' </summary>
Public Module Ui
    Private ReadOnly Jobs As New BlockingCollection(Of Action)
    Private ReadOnly Answers As New Queue(Of String)
    Private ReadOnly Typed As New Queue(Of String)
    Private UiThread As Thread
    Private Unanswered As String
    Private Waited As Integer
    ''' <summary>"Caption: text" of each modal window answered in this test so far.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    ''' <summary>
    ''' Runs a test's body on the run's one UI thread, where every form lives (My.Forms keeps a
    ''' default instance per thread), and throws here what it threw there. A modal window left
    ''' open 5 s with no answer queued is closed and fails the test.
    ''' </summary>
    Public Sub OnUi(ByVal body As Action)
        SyncLock Jobs
            If UiThread Is Nothing Then
                UiThread = New Thread(AddressOf RunJobs) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Jobs.Add(Sub()
                         Unanswered = Nothing
                         Answers.Clear()
                         Typed.Clear()
                         Dialogs.Clear()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         If Unanswered IsNot Nothing Then failure = New Exception("Modal window left unanswered: " & Unanswered, failure)
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub RunJobs()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf AnswerModal
        timer.Start()
        For Each job As Action In Jobs.GetConsumingEnumerable()
            job()
        Next
    End Sub

    ''' <summary>Answers the next modal window (MessageBox, ShowDialog, InputBox) by clicking its button with this caption ("OK", "Yes", ...), after typing text into its text box when one is given; call it inside OnUi.</summary>
    Public Sub AnswerNext(ByVal button As String, Optional ByVal text As String = Nothing)
        Answers.Enqueue(button)
        Typed.Enqueue(text)
    End Sub

    ''' <summary>Answers the next file dialog as a user would: types the name, clicks Open; call it inside OnUi.</summary>
    Public Sub PickFile(ByVal name As String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
                                   CType(dialog.AcceptButton, Button).PerformClick()
                               End Sub
        timer.Start()
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then Waited = 0 : Return
        ' A MessageBox's text is a field of Mono's MessageBoxForm.
        Dim text As Object = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(dialog)
        If Answers.Count = 0 Then
            Waited += 1
            If Waited < 50 Then Return
            Unanswered = dialog.Text & ": " & text
            Waited = 0
            dialog.DialogResult = DialogResult.Cancel
            Return
        End If
        Dim answer As String = Answers.Dequeue()
        Dim typing As String = Typed.Dequeue()
        If typing IsNot Nothing Then All(dialog).OfType(Of TextBox)().First().Text = typing
        Dim button As Button = All(dialog).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
        If button Is Nothing Then Unanswered = dialog.Text & ": " & text & " (no " & answer & " button)" : dialog.DialogResult = DialogResult.Cancel : Return
        Dialogs.Add(dialog.Text & ": " & text)
        button.PerformClick()
    End Sub

    Private Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(c).Concat({c}))
    End Function

    ''' <summary>The control of that Name on the form (the designer's controls are Friend to the program).</summary>
    Public Function Ctl(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The program's default instance of the form (My.Forms), shown as the program shows it.</summary>
    Public Function DefaultForm(Of T As Form)() As T
        Dim project As Type = GetType(T).Assembly.GetType(GetType(T).Namespace & ".My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Dim form As T = forms.GetType().GetProperty(GetType(T).Name).GetValue(forms)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>The lines the stand-ins in stubs/bin logged since the last call (waits up to 3 s for one), emptying the log.</summary>
    Public Function StubLog() As String()
        Dim log As String = If(Environment.GetEnvironmentVariable("STUB_LOG"), Environment.GetEnvironmentVariable("HOME") & "/stub.log")
        Dim until As Date = Date.Now.AddSeconds(3)
        Do Until IO.File.Exists(log) OrElse Date.Now > until
            Thread.Sleep(50)
        Loop
        If Not IO.File.Exists(log) Then Return New String() {}
        Thread.Sleep(100)
        Dim lines As String() = IO.File.ReadAllLines(log)
        IO.File.Delete(log)
        Return lines
    End Function

    ''' <summary>Deletes a key such as "HKEY_CURRENT_USER\Software\X" with everything under it, if it is there.</summary>
    Public Sub ClearKey(ByVal name As String)
        Dim root As RegistryKey = If(name.StartsWith("HKEY_LOCAL_MACHINE"), Registry.LocalMachine, If(name.StartsWith("HKEY_CLASSES_ROOT"), Registry.ClassesRoot, Registry.CurrentUser))
        root.DeleteSubKeyTree(name.Substring(name.IndexOf("\"c) + 1), False)
    End Sub
End Module
