Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WindowsApplication1
Imports Xunit

''' <summary>
''' Drives Form1 under X (xvfb-run). Its message boxes and the open-file dialog are forms of their own
''' under Mono: a WinForms Timer answers them while the form waits on them.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, so tests never share the strings
    ''' file or its "_new" copy; Dispose deletes the folder and its contents.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly localeFile As String = Path.Combine(folder, "strings.xml")
    Private ReadOnly form As New Form1
    ''' <summary>
    ''' Seeded with the forms open before form.Show, so OnForms handlers see only forms that open
    ''' later; the shown Form1 is not in it, so handlers skip it by reference.
    ''' </summary>
    Private ReadOnly handled As New List(Of Form)
    Private ReadOnly timers As New List(Of Timer)
    ''' <summary>
    ''' Texts of the answered message boxes in order of appearance; AnswerMessages uses the count to
    ''' pick the next button.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    Private service As Process

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' StartService blocks until the service prints its first line, so the port is listening
        ' before any test clicks Translate.
        StartService()
        handled.AddRange(Application.OpenForms.Cast(Of Form))
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Timers go first so no tick runs while the form is closing.
        timers.ForEach(Sub(t) t.Dispose())
        form.Close()
        ' UnreachableServiceRetriesThenAborts kills the process itself, so it is killed here only
        ' if still running.
        If Not service.HasExited Then service.Kill()
        Directory.Delete(folder, True)
    End Sub

    ' The stand-in translation service, on the port that the program's App.config names.
    Private Sub StartService()
        ' The service listens on the same port as the translateUrl setting; a URL with port 8080
        ' gives "TranslateService.exe 8080".
        Dim port As Integer = New Uri(ConfigurationManager.AppSettings("translateUrl")).Port
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TranslateService.exe")
        ' Run through mono with the path quoted, so a base directory with spaces still works;
        ' output is redirected so its first line can be read.
        service = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Waits for the "Listening on port" line, which the service writes only after
        ' listener.Start.
        service.StandardOutput.ReadLine()
    End Sub

    ' Every 100 ms, hands each open form not seen before to handler.
    Private Sub OnForms(ByVal handler As Action(Of Form))
        ' A WinForms Timer ticks from the UI message loop, so it keeps firing while the form waits
        ' in a modal dialog or message box.
        Dim clicker As New Timer With {.Interval = 100}
        AddHandler clicker.Tick, Sub()
                                     ' Copied with ToList because handlers close forms, which
                                     ' changes OpenForms during the loop.
                                     For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         ' Marking the form before calling the handler stops a
                                         ' later tick from handling it again while it is still
                                         ' open.
                                         If Not handled.Contains(open) Then handled.Add(open) : handler(open)
                                     Next
                                 End Sub
        timers.Add(clicker)
        clicker.Start()
    End Sub

    ' Answers the message boxes in turn with the given buttons, and keeps their texts.
    Private Sub AnswerMessages(ByVal ParamArray buttons() As String)
        OnForms(Sub(open)
                    ' Other new forms are marked handled but left untouched.
                    If open.GetType().Name <> "MessageBoxForm" Then Return
                    ' Mono keeps the box text in its non-public msgbox_text field, read here by
                    ' reflection.
                    messages.Add(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                    ' The nth box gets the nth button: AnswerMessages("Retry", "Cancel", "OK")
                    ' clicks Retry, then Cancel, then OK.
                    ClickButton(open, buttons(messages.Count - 1))
                End Sub)
    End Sub

    Private Shared Sub ClickButton(ByVal open As Form, ByVal text As String)
        ' First throws if no button has exactly this text.
        open.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>
    ''' The service puts "[en&gt;it] " in front of each text sent with this language pair.
    ''' </summary>
    Private Sub Translate(ByVal content As String)
        File.WriteAllText(localeFile, content)
        form.filePath.Text = localeFile
        form.sourceLanguage.SelectedItem = "en English"
        form.destLanguage.SelectedItem = "it Italian"
        form.trans.PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsForm1Ready()
        Dim status As String = Nothing
        Dim languages As Integer
        OnForms(Sub(open)
                    If open Is form Then Return
                    Dim main = TryCast(open, Form1)
                    If main IsNot Nothing Then
                        status = main.status.Text
                        languages = Math.Min(main.sourceLanguage.Items.Count, main.destLanguage.Items.Count)
                    End If
                    open.Close()
                End Sub)
        ' Runs the program's entry point with no arguments; the tick handler records the new
        ' Form1's status and smaller language count, then closes each new form.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Assert.Equal("Ready!", status)
        Assert.True(languages > 100)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFileInFilePath()
        File.WriteAllText(localeFile, "")
        OnForms(Sub(open)
                    If open Is form Then Return
                    ' The file dialog's combo box is found by its text "OpenFileDialog1"; setting
                    ' it to the path and clicking Open chooses the file.
                    open.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "OpenFileDialog1").Text = localeFile
                    ClickButton(open, "Open")
                End Sub)
        form.browse.PerformClick()
        Assert.Equal(localeFile, form.filePath.Text)
    End Sub

    <Fact>
    Public Sub TranslateWritesTheTranslatedCopy()
        ' A second click on Translate while the first run is going must start no second run and box.
        AnswerMessages("OK", "OK")
        ' Queues a second Translate click to run from the message loop while the first run is
        ' under way.
        form.BeginInvoke(New Action(AddressOf form.trans.PerformClick))
        ' Quotes, an ampersand, a backslash and a non-ASCII letter must come through unchanged in
        ' the copy.
        Translate("<Strings>" & vbLf & "  <String id=""a"">Hello</String>" & vbLf & _
                  "  <String id=""b"">Say ""café"" & C:\dir</String>" & vbLf & "</Strings>")
        ' Single fails if the queued click produced a second box.
        Assert.StartsWith("File saved", messages.Single())
        Assert.Equal("<Strings>" & vbLf & "  <String id=""a"">[en>it] Hello</String>" & vbLf & _
                     "  <String id=""b"">[en>it] Say ""café"" & C:\dir</String>" & vbLf & "</Strings>",
                     File.ReadAllText(localeFile & "_new"))
        Assert.Equal("Ready!", form.status.Text)
        Assert.True(form.trans.Enabled)
    End Sub

    <Fact>
    Public Sub TranslateAsksForLanguagesThenFile()
        ' The first click has no languages, the second has languages but no file, so each shows a
        ' different box.
        AnswerMessages("OK", "OK")
        form.trans.PerformClick()
        form.sourceLanguage.SelectedItem = "en English"
        form.destLanguage.SelectedItem = "it Italian"
        form.trans.PerformClick()
        Assert.Equal({"First select source and dest language", "Start selecting the file to translate"}, messages)
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub MissingStopTagWritesNothing()
        ' The second String has no closing tag.
        Translate("<String id=""a"">Hello</String><String id=""b"">Bye")
        Assert.StartsWith("May be tag was not found", form.status.Text)
        Assert.False(File.Exists(localeFile & "_new"))
    End Sub

    <Fact>
    Public Sub UnreachableServiceRetriesThenAborts()
        service.Kill()
        ' Waiting for exit makes sure the port is closed before Translate runs.
        service.WaitForExit()
        ' Retry answers the first failure, Cancel the second, and OK the abort notice.
        AnswerMessages("Retry", "Cancel", "OK")
        Translate("<String id=""a"">Hello</String>")
        Assert.Equal(3, messages.Count)
        Assert.Equal("process aborted by user", messages(2))
        Assert.False(File.Exists(localeFile & "_new"))
    End Sub

End Class
