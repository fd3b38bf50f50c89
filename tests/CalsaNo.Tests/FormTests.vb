''' <summary>
''' Drives the real forms as the program joins them: events are raised on the real controls, and
''' the VarDef fields are reset before each test.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The gather writes its archive to Zip, and Zip is deleted both here and in Dispose. Each test
    ''' therefore starts without an archive, and one left by an earlier test can't satisfy its
    ''' assertions.
    ''' </summary>
    Private ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    Private ReadOnly Zip As String = Path.Combine(Desktop, "CalsaNo.zip")
    ''' <summary>
    ''' PATH is kept for each instance so that Dispose can undo the folders that RecordOnPath puts
    ''' in front of it.
    ''' </summary>
    Private ReadOnly SavedPath As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these resets run before every test. Without
    ''' them, the shared module fields would carry the language, step, error text and OS data over
    ''' from the previous test.
    ''' </summary>
    Public Sub New()
        Lang = 0
        Step_Index = 1
        Proc_State = 0
        Err_Text = " " & vbCrLf
        Err_Exists = False
        OS = 0
        Array.Clear(OS_DATA, 0, OS_DATA.Length)
        adminTest = Nothing
        Directory.CreateDirectory(Desktop)
        File.Delete(Zip)
        ' Walks up from the test output folder until an ancestor holds stubs, then points
        ' SystemRoot there, so the code under test looks for its System32 tools under stubs. If no
        ' ancestor has stubs, Root.Parent ends as Nothing and the loop throws.
        Dim Root As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(Root.FullName, "stubs"))
            Root = Root.Parent
        Loop
        Environment.SetEnvironmentVariable("SystemRoot", Path.Combine(Root.FullName, "stubs"))
    End Sub

    ''' <summary>
    ''' SystemRoot is not restored here because the next test's constructor sets it again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PATH", SavedPath)
        File.Delete(Zip)
    End Sub

    ''' <summary>
    ''' Calls the protected On* method by reflection, so the control's real handlers run without a
    ''' message loop. EventArgs.Empty is passed when e is omitted. An unknown method name makes
    ''' GetMethod return Nothing, and the call then throws.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' A mouse click as Windows reports it: Click, then MouseClick.
    ''' </summary>
    Private Shared Sub ClickOn(ByVal c As Control)
        Raise(c, "OnClick")
        ' Left button, one click, at point (5, 5), with no wheel delta.
        Raise(c, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Clicks a flag on the shown start window and hands the frm_F1 that it opens to inDialog while
    ''' ShowDialog runs; inDialog must close it. The closed dialog is then disposed, so that its
    ''' timer stops.
    ''' </summary>
    Private Shared Sub ClickFlag(ByVal start As frm_Start, ByVal flag As String, ByVal inDialog As Action(Of frm_F1))
        ' ShowDialog blocks inside the click handler, so the test can't act after ClickOn returns.
        ' Application.Idle fires from the modal loop once the dialog is up. The handler removes
        ' itself before calling inDialog, so idle events raised while inDialog runs don't enter it
        ' again.
        Dim Opened As frm_F1 = Nothing
        Dim Handler As EventHandler = Nothing
        Handler = Sub(s, e)
                      Opened = Application.OpenForms.OfType(Of frm_F1)().FirstOrDefault()
                      If Opened IsNot Nothing AndAlso Opened.Visible Then
                          RemoveHandler Application.Idle, Handler
                          inDialog(Opened)
                      End If
                  End Sub
        AddHandler Application.Idle, Handler
        ClickOn(start.Controls.Find(flag, True)(0))
        ' Removed again in case no visible frm_F1 was ever found. In that case Opened may still be
        ' Nothing, and the Dispose below throws.
        RemoveHandler Application.Idle, Handler
        Opened.Dispose()
    End Sub

    ''' <summary>
    ''' Intro, Accept, then the worker and one tick of Timer1.
    ''' </summary>
    Private Shared Sub Gather(ByVal f1 As frm_F1)
        ' The first click moves from the intro to the privacy text, and the second accepts and
        ' starts the worker. Join waits for the worker, and the tick then lets the form see on its
        ' UI thread that the worker has finished.
        ClickOn(f1.Button1)
        ClickOn(f1.Button1)
        f1.Gather_Thread.Join()
        Raise(f1.Timer1, "OnTick")
    End Sub

    ''' <summary>
    ''' Puts a script named program first on PATH that records its arguments; returns their file.
    ''' </summary>
    Private Shared Function RecordOnPath(ByVal program As String) As String
        ' A unique folder per call keeps repeated calls from colliding. The script writes all its
        ' arguments, joined by spaces, to program.args beside itself. printf '%s' adds no newline,
        ' so the test can compare exact strings.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "calsano-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim Script As String = Path.Combine(Folder, program)
        File.WriteAllText(Script, "#!/bin/sh" & vbLf & "printf '%s' ""$*"" > """ & Script & ".args""" & vbLf)
        ' WaitForExit makes sure the script is executable before anything can launch it.
        Process.Start("chmod", "+x " & Script).WaitForExit()
        ' Prepending makes this script win over any real program of the same name.
        Environment.SetEnvironmentVariable("PATH", Folder & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Return Script & ".args"
    End Function

    Private Shared Function Recorded(ByVal argsFile As String) As String
        ' The program under test launches the script without waiting, so this polls up to 100
        ' times at 100 ms, about ten seconds. Requiring a length above zero skips the moment
        ' between the shell creating the file and printf writing to it. Nothing is returned on
        ' timeout, and the caller's Assert.Equal then fails.
        For Try_ As Integer = 1 To 100
            If File.Exists(argsFile) AndAlso New FileInfo(argsFile).Length > 0 Then Return File.ReadAllText(argsFile)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Start_opens_the_start_window_with_the_German_prompt_and_six_flags()
        ' Goes through the application's own OnCreateMainForm, so the test checks the form the
        ' program really starts with.
        Dim App As New Global.CalsaNo.My.MyApplication()
        App.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(App, Nothing)
        Dim Main As Object = App.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(App)

        Dim Start As frm_Start = Assert.IsType(Of frm_Start)(Main)
        Assert.Equal("Bitte wählen Sie Ihre Landessprache", Start.Label1.Text)
        Dim Flags As PictureBox() = Start.Panel1.Controls.OfType(Of PictureBox)().ToArray()
        Assert.Equal(6, Flags.Length)
        Assert.All(Flags, Sub(flag) Assert.NotNull(flag.Image))
        Start.Dispose()
    End Sub

    <Fact>
    Public Sub Pointing_at_a_flag_shows_the_prompt_in_its_language()
        Using Start As New frm_Start()
            ' Each tuple pairs a flag's control name with its prompt. Each hover must overwrite
            ' the text left by the previous one.
            For Each Flag In {("ital", ChoseLang_2), ("german", ChoseLang_1), ("french", ChoseLang_3), _
                              ("uk", ChoseLang_4), ("us", ChoseLang_5), ("spain", ChoseLang_6)}
                Raise(Start.Controls.Find(Flag.Item1, True)(0), "OnMouseEnter")
                Assert.Equal(Flag.Item2, Start.Label1.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Clicking_a_flag_opens_the_intro_in_its_language()
        ' Each tuple holds the control name, Lang, intro text, Button1 text and Button2 text. uk
        ' and us expect the same _5 texts but a different Lang (4 against 5). DS is expected
        ' visible only for us, and KM for every other flag.
        For Each Flag In {("german", 1, F1_1, F1_Button_1, F2_Button2_1), ("ital", 2, F1_2, F1_Button_2, F2_Button2_2), _
                          ("french", 3, F1_3, F1_Button_3, F2_Button2_3), ("uk", 4, F1_5, F1_Button_5, F2_Button2_5), _
                          ("us", 5, F1_5, F1_Button_5, F2_Button2_5), ("spain", 6, F1_6, F1_Button_6, F2_Button2_6)}
            Dim Seen As String = Nothing
            Dim Start As New frm_Start()
            Start.Show()
            ClickFlag(Start, Flag.Item1, Sub(f1)
                                             ' Read while the dialog is open, because ClickFlag
                                             ' disposes it afterwards. Start.Visible shows whether
                                             ' the start window hides while the intro is up.
                                             Seen = String.Join("|", Lang, Start.Visible, f1.Label1.Text, f1.Button1.Text, f1.Button2.Text, f1.DS.Visible, f1.KM.Visible)
                                             f1.Close()
                                         End Sub)
            Assert.Equal(String.Join("|", Flag.Item2, False, Flag.Item3, Flag.Item4, Flag.Item5, Flag.Item1 = "us", Flag.Item1 <> "us"), Seen)
        Next
    End Sub

    <Fact>
    Public Sub Button1_on_the_intro_moves_on_to_the_privacy_text()
        ' Setting Lang directly skips the start window, and the French texts follow from Lang 3.
        Lang = 3
        Using F1 As New frm_F1()
            F1.Show()
            ClickOn(F1.Button1)
            Assert.Equal(F2_3, F1.Label1.Text)
            Assert.Equal("Accepter", F1.Button1.Text)
            Assert.Equal("Annuler", F1.Button2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_closes_the_intro_and_the_start_window()
        Dim Start As New frm_Start()
        Start.Show()
        ' Button2 is the intro's cancel, and it must also dispose the start window behind it.
        ClickFlag(Start, "spain", Sub(f1) ClickOn(f1.Button2))
        Assert.True(Start.IsDisposed)
    End Sub

    <Fact>
    Public Sub Accept_gathers_the_reports_into_CalsaNo_zip_on_the_desktop()
        Lang = 2
        Using F1 As New frm_F1()
            F1.Show()
            ClickOn(F1.Button1)
            ClickOn(F1.Button1)
            ' These are checked right after Accept and before the worker is joined, so the waiting
            ' state is seen first.
            Assert.True(F1.Wait_Text.Visible AndAlso F1.Label3.Visible AndAlso Not F1.Button1.Visible)
            Assert.Equal(F3_2, F1.Wait_Text.Text)
            F1.Gather_Thread.Join()
            Raise(F1.Timer1, "OnTick")

            Assert.True(F1.OK_Icon.Visible AndAlso Not F1.Wait_Text.Visible)
            Assert.Equal(F4_2, F1.Label1.Text)
            Assert.Equal("Vedi CalsaNo", F1.Button1.Text)
            Assert.Equal("Esci", F1.Button2.Text)
        End Using
        ' The temporary CalsaNo folder must be gone once the archive is written.
        Assert.False(Directory.Exists(Path.Combine(Path.GetTempPath(), "CalsaNo")))
        Using Archive As ZipArchive = ZipFile.OpenRead(Zip)
            Assert.Equal({"CalsaNo.txt", "DxDiag.txt", "MSInfo.txt"}, Archive.Entries.Select(Function(entry) entry.Name).OrderBy(Function(name) name))
            Assert.All(Archive.Entries, Sub(entry) Assert.True(entry.Length > 0))
            Dim Text As String = New StreamReader(Archive.GetEntry("CalsaNo.txt").Open()).ReadToEnd()
            Dim OSVersion As OperatingSystem = Environment.OSVersion
            ' The OS line is Platform, Major, Minor and ServicePack joined by slashes.
            Assert.Contains(String.Join("/", OSVersion.Platform, OSVersion.Version.Major, OSVersion.Version.Minor, OSVersion.ServicePack), Text)
            ' Only a non-blank install date is required; its format is not checked here.
            Assert.Matches("Install date: \S+", Text)
            Assert.Matches("Admin rights: (True|False)", Text)
            Assert.Contains("UAC: False", Text)
        End Using
    End Sub

    <Fact>
    Public Sub Missing_tools_are_named_and_the_gather_still_succeeds()
        ' An empty SystemRoot folder has no System32 tools. The gather must still finish, with
        ' only CalsaNo.txt, a not-found line for each tool, and Err_Exists set.
        Dim Empty As String = Path.Combine(Path.GetTempPath(), "calsano-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Empty)
        Environment.SetEnvironmentVariable("SystemRoot", Empty)
        Lang = 1
        Using F1 As New frm_F1()
            F1.Show()
            Gather(F1)
            Assert.True(F1.OK_Icon.Visible)
            Assert.Equal(F4_1, F1.Label1.Text)
        End Using
        Using Archive As ZipArchive = ZipFile.OpenRead(Zip)
            Assert.Equal({"CalsaNo.txt"}, Archive.Entries.Select(Function(entry) entry.Name))
            Dim Text As String = New StreamReader(Archive.Entries(0).Open()).ReadToEnd()
            Assert.Contains(Path.Combine(Empty, "System32", "dxdiag.exe") & " not found", Text)
            Assert.Contains(Path.Combine(Empty, "System32", "msinfo32.exe") & " not found", Text)
        End Using
        Assert.True(Err_Exists)
    End Sub

    <Fact>
    Public Sub View_opens_CalsaNo_zip_in_Explorer()
        Dim Args As String = RecordOnPath("explorer")
        Lang = 5
        Using F1 As New frm_F1()
            F1.Show()
            Gather(F1)
            ClickOn(F1.Button1)
        End Using
        ' The expected argument uses a backslash and upper-case ZIP, so it is the exact string the
        ' form passes, not Zip. The archive must also still exist after viewing.
        Assert.Equal(Desktop & "\CalsaNo.ZIP", Recorded(Args))
        Assert.True(File.Exists(Zip))
    End Sub

    <Fact>
    Public Sub The_vendor_logo_lights_up_and_opens_the_vendor_site()
        ' A script named IExplore.exe on PATH records the address that the logo click launches.
        Dim Args As String = RecordOnPath("IExplore.exe")
        Using F1 As New frm_F1()
            F1.Show()
            Raise(F1.PictureBox2, "OnMouseHover")
            Assert.Equal(Color.LightSkyBlue, F1.PictureBox2.BackColor)
            Raise(F1.PictureBox2, "OnMouseLeave")
            Assert.Equal(Color.White, F1.PictureBox2.BackColor)
            ClickOn(F1.PictureBox2)
        End Using
        Assert.Equal("http://www.vendor-site.example", Recorded(Args))
    End Sub

    <Fact>
    Public Sub Hidden_keys_toggle_the_OS_line_and_show_PP2_until_the_next_key()
        Using F1 As New frm_F1()
            F1.Show()
            Gather(F1)
            ' Ctrl+Alt+K toggles Label4, which shows the first four OS_DATA entries joined by
            ' slashes. Gather runs first because the worker fills OS_DATA, and OS_DATA(1) must
            ' hold the major version.
            Raise(F1, "OnKeyDown", New KeyEventArgs(Keys.K Or Keys.Control Or Keys.Alt))
            Assert.True(F1.Label4.Visible)
            Assert.Equal(String.Join("/", OS_DATA.Take(4)), F1.Label4.Text)
            Assert.Equal(CStr(Environment.OSVersion.Version.Major), OS_DATA(1))
            Raise(F1, "OnKeyDown", New KeyEventArgs(Keys.K Or Keys.Control Or Keys.Alt))
            Assert.False(F1.Label4.Visible)

            ' Ctrl+Alt+F8 shows PP2, and any next key, here a plain A, hides it.
            Raise(F1, "OnKeyDown", New KeyEventArgs(Keys.F8 Or Keys.Control Or Keys.Alt))
            Assert.True(F1.PP2.Visible)
            Raise(F1, "OnKeyDown", New KeyEventArgs(Keys.A))
            Assert.False(F1.PP2.Visible)
        End Using
    End Sub
End Class
