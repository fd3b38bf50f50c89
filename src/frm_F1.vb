' Runs a diagnostic wizard whose stage is held in the shared Step_Index. Button1 moves through the
' stages, and at stage 2 it starts Gather_info on a background thread. That thread runs DxDiag and
' MSInfo, writes a summary file and zips the results to CalsaNo.zip on the desktop. The worker
' reports only through shared fields, which Timer1_Tick polls on the UI thread to update the
' labels and to show the finished screen. All visible texts come from shared strings chosen by
' Lang.
Imports System.IO
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Public Class frm_F1
    ''' <summary>
    ''' Created with the form and started once from Button1 at stage 2; a Thread object cannot be
    ''' started twice, so a second Start would throw ThreadStateException.
    ''' </summary>
    Public Gather_Thread As New Threading.Thread(AddressOf Gather_info)




    ''' <summary>
    ''' Ctrl+Alt+K toggles Label4, which Timer1_Tick fills with the raw OS data; Ctrl+Alt+F8 shows
    ''' PP2.
    ''' </summary>
    Private Sub frm_F1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True And e.Control = True And e.KeyCode = Keys.K Then
            If Label4.Visible = False Then
                Label4.Visible = True
            Else
                Label4.Visible = False
            End If
        End If

        ' Because of the Else, PP2 stays visible only until the next key press that is not
        ' Ctrl+Alt+F8.
        If e.Alt = True And e.Control = True And e.KeyCode = Keys.F8 Then
            PP2.Visible = True
        Else
            PP2.Visible = False
        End If

    End Sub


    Private Sub frm_F1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Indexes match the OS code Gather_info derives from the Windows version; for example,
        ' version 6.1 gives OS 9 and so "Windows7" in CalsaNo.txt. Index 0, which is used for
        ' unlisted versions, is not filled here.
        OS_Name(1) = "Win89"
        OS_Name(2) = "WinME"
        OS_Name(3) = "WinNT4"
        OS_Name(4) = "Win2000"
        OS_Name(5) = "WinXP"
        OS_Name(6) = "Win2003 Server"
        OS_Name(7) = "Win-VISTA"
        OS_Name(8) = "Vista64"
        OS_Name(9) = "Windows7"


        ' Sets the first screen's texts; a Lang outside 1 to 6 leaves the designer texts
        ' unchanged.
        Select Case Lang
            Case 1
                Label1.Text = F1_1
                Button1.Text = F1_Button_1
                Button2.Text = F2_Button2_1
            Case 2
                Label1.Text = F1_2
                Button1.Text = F1_Button_2
                Button2.Text = F2_Button2_2
            Case 3
                Label1.Text = F1_3
                Button1.Text = F1_Button_3
                Button2.Text = F2_Button2_3
            Case 4
                Label1.Text = F1_5
                Button1.Text = F1_Button_5
                Button2.Text = F2_Button2_5
            Case 5
                Label1.Text = F1_5
                Button1.Text = F1_Button_5
                Button2.Text = F2_Button2_5
            Case 6
                Label1.Text = F1_6
                Button1.Text = F1_Button_6
                Button2.Text = F2_Button2_6
        End Select

        ' Only language 5 shows DS instead of KM.
        If Lang = 5 then
            KM.Visible = False
            DS.Visible = True
        Else
            KM.Visible = True
            DS.Visible = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click




        ' Stage 1 shows the second screen and stage 2 starts gathering. Stages 3 and 4 are set by
        ' the worker and Timer1_Tick, and stage 5 opens the result; any other value makes the
        ' click do nothing.
        If Step_Index = 1 Then

            Select Case Lang
                Case 1
                    Label1.Text = F2_1
                    Button1.Text = F2_Button_1
                    Button2.Text = F2_Button2_1
                Case 2
                    Label1.Text = F2_2
                    Button1.Text = F2_Button_2
                    Button2.Text = F2_Button2_2
                Case 3
                    Label1.Text = F2_3
                    Button1.Text = F2_Button_3
                    Button2.Text = F2_Button2_3
                Case 4
                    Label1.Text = F2_5
                    Button1.Text = F2_Button_5
                    Button2.Text = F2_Button2_5
                Case 5
                    Label1.Text = F2_5
                    Button1.Text = F2_Button_5
                    Button2.Text = F2_Button2_5
                Case 6
                    Label1.Text = F2_6
                    Button1.Text = F2_Button_6
                    Button2.Text = F2_Button2_6
            End Select
            Step_Index = Step_Index + 1

        ElseIf Step_Index = 2 Then
            Select Case Lang
                Case 1
                    Wait_Text.Text = F3_1
                Case 2
                    Wait_Text.Text = F3_2
                Case 3
                    Wait_Text.Text = F3_3
                Case 4
                    Wait_Text.Text = F3_5
                Case 5
                    Wait_Text.Text = F3_5
                Case 6
                    Wait_Text.Text = F3_6
            End Select
            ' Swaps the text screen for the wait screen; Button1 stays hidden until Timer1_Tick
            ' restores it, so Gather_Thread.Start cannot be reached a second time.
            Label1.Visible = False
            Button1.Visible = False
            Wait_icon.Visible = True
            Wait_Text.Visible = True
            Label3.Visible = True
            Button2.Visible = False

            ' Step_Index stays 2 here; only the worker moves it on, to 3, once the zip exists.
            Gather_Thread.Start()


        ElseIf Step_Index = 5 Then
            ' Reached after Timer1_Tick has taken Step_Index from 3 to 5; Explorer opens the zip
            ' written by Gather_info.
            Shell("explorer " & Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & "CalsaNo.ZIP", AppWinStyle.NormalFocus)
        End If

    End Sub


    ''' <summary>
    ''' Converts the WMI datetime text to DateTime. With several results the last one wins, and with
    ''' none the default DateTime is formatted. Any exception yields an empty string, and ShortDate
    ''' False returns date and time through CStr.
    ''' </summary>
    Private Function OperatingSystem_GetInstallDate(Optional ByVal ShortDate As Boolean = True) As String
        'lade die Betriebssystemeigenschaft InstallDate

        Dim InstallDate As DateTime
        Dim objWMI As New ManagementObjectSearcher("Select * from Win32_OperatingSystem")

        Try
            For Each oReturn As ManagementObject In objWMI.Get()
                InstallDate = ManagementDateTimeConverter.ToDateTime(oReturn("InstallDate"))
            Next
            If (ShortDate) Then
                Return InstallDate.ToShortDateString()
            Else
                Return CStr(InstallDate)
            End If

        Catch ex As Exception
            Return String.Empty
        End Try
        
    End Function

    ''' <summary>
    ''' Runs on Gather_Thread and touches no control: it sets the VarDef fields, which
    ''' Timer1_Tick shows, and Step_Index 3 once CalsaNo.zip is on the desktop.
    ''' </summary>
    Private Sub Gather_info()
        ' Each Proc_State value marks the stage just entered; Timer1_Tick maps 1 to 9 to status
        ' texts.
        Proc_State = 1
        Dim System32 As String = Path.Combine(Environment.GetEnvironmentVariable("SystemRoot"), "System32")
        Dim DxDiag As String = Path.Combine(System32, "dxdiag.exe")
        Dim MSInfo As String = Path.Combine(System32, "msinfo32.exe")
        For Each Tool As String In New String() {DxDiag, MSInfo}
            ' A missing tool is only noted in Err_Text, which ends up in CalsaNo.txt, and its run
            ' below is skipped.
            If Not File.Exists(Tool) Then
                Err_Text = Err_Text & Tool & " not found" & vbCrLf
                Err_Exists = True
            End If
        Next

        Proc_State = 2
        ' Kept as the text "True" or "False" for the report.
        adminTest = CStr(New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent()).IsInRole(Security.Principal.WindowsBuiltInRole.Administrator))

        Proc_State = 3
        Dim UAC As Boolean = False
        Dim Policies As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
        If Policies IsNot Nothing Then
            ' A missing key or a missing EnableLUA value both count as UAC off, since the default
            ' 0 equals 0.
            UAC = CInt(Policies.GetValue("EnableLUA", 0)) <> 0
        End If

        ' Collects every report file; CreateDirectory does nothing if the folder already exists.
        Dim Work As String = Path.Combine(Path.GetTempPath(), "CalsaNo")
        Directory.CreateDirectory(Work)

        Proc_State = 4
        If File.Exists(DxDiag) Then
            ' WaitForExit blocks this worker thread rather than the UI until the tool has written
            ' its file, so the zip below includes it.
            Process.Start(DxDiag, "/t """ & Path.Combine(Work, "DxDiag.txt") & """").WaitForExit()
        End If

        Proc_State = 5
        If File.Exists(MSInfo) Then
            Process.Start(MSInfo, "/report """ & Path.Combine(Work, "MSInfo.txt") & """").WaitForExit()
        End If

        Proc_State = 6
        ' Builds "major.minor"; for example, 5 and 1 give "5.1" and OS 5, while an unlisted
        ' version such as "10.0" gives OS 0.
        Select Case Environment.OSVersion.Version.Major & "." & Environment.OSVersion.Version.Minor
            Case "4.10" : OS = 1
            Case "4.90" : OS = 2
            Case "4.0" : OS = 3
            Case "5.0" : OS = 4
            Case "5.1" : OS = 5
            Case "5.2" : OS = 6
            Case "6.0" : OS = If(Environment.Is64BitOperatingSystem, 8, 7)
            Case "6.1" : OS = 9
            Case Else : OS = 0
        End Select
        ' These four values are also shown in Label4, joined with "/".
        OS_DATA(0) = Environment.OSVersion.Platform.ToString()
        OS_DATA(1) = CStr(Environment.OSVersion.Version.Major)
        OS_DATA(2) = CStr(Environment.OSVersion.Version.Minor)
        OS_DATA(3) = Environment.OSVersion.ServicePack
        Dim InstallDate As String = OperatingSystem_GetInstallDate()

        Proc_State = 7
        ' Joins OS_DATA entries 0 to 3 with "/"; the UAC Boolean is written as its text.
        File.WriteAllText(Path.Combine(Work, "CalsaNo.txt"), _
            "OS: " & OS_Name(OS) & " " & String.Join("/", OS_DATA, 0, 4) & vbCrLf & _
            "Install date: " & InstallDate & vbCrLf & _
            "Admin rights: " & adminTest & vbCrLf & _
            "UAC: " & UAC & vbCrLf & _
            "Errors:" & Err_Text)

        Proc_State = 8
        Dim Zip As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "CalsaNo.zip")
        ' CreateFromDirectory throws if the target already exists, so any earlier zip is removed
        ' first; File.Delete does not fail when the file is absent.
        File.Delete(Zip)
        Compression.ZipFile.CreateFromDirectory(Work, Zip)
        ' The zip holds the work folder's files at its root, so the temporary folder can be
        ' removed.
        Directory.Delete(Work, True)

        Proc_State = 9
        ' Set last, so Timer1_Tick shows the finished screen only after the zip is complete.
        Step_Index = 3
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and polls what the worker sets, so every control update during
    ''' gathering happens here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Label4.Text = OS_DATA(0) & "/" & OS_DATA(1) & "/" & OS_DATA(2) & "/" & OS_DATA(3)

        ' Adds a random 0 to 87 each tick, because Rnd stays below 1 and CInt rounds; the number
        ' reflects elapsed ticks, not work done.
        Proc_Counter = Proc_Counter + CInt(Rnd() * 87)

        ' Shows the text from the previous tick, because Proc_ToShow is only updated below.
        Label3.Text = Proc_ToShow & "  {" & Proc_Counter & "}"

        Select Case Proc_State
            Case 1
                Proc_ToShow = "Looking up for MSInfo & DxDiag..."
            Case 2
                Proc_ToShow = "Checking for adminrights..."
            Case 3
                Proc_ToShow = "Checking UAC..."
            Case 4
                ' A change of text marks the first tick in this stage, so the counter restarts at
                ' 5 only once; stage 5 restarts it at 13 the same way.
                If Proc_ToShow <> "Processing DxDiag..." Then
                    Proc_Counter = 5
                End If
                Proc_ToShow = "Processing DxDiag..."
            Case 5

                If Proc_ToShow <> "Processing MSInfo..." Then
                    Proc_Counter = 13
                End If
                Proc_ToShow = "Processing MSInfo..."
            Case 6
                Proc_ToShow = "Preparing Data..."
            Case 7
                Proc_ToShow = "Writing CalsaNo-File..."
            Case 8
                Proc_ToShow = "Compressing..."
            Case 9
                Proc_ToShow = "Diag Success"
        End Select

        ' Stage 3 from the worker is consumed once here and then raised to 5 below, so Button1's
        ' next click opens the zip.
        If Step_Index = 3 Then
            Step_Index = 4
            Button2.Visible = True


            Select Case Lang
                Case 1
                    Label1.Text = F4_1
                    Button1.Text = F4_Button_1
                    Button2.Text = F4_Button2_1
                Case 2
                    Label1.Text = F4_2
                    Button1.Text = F4_Button_2
                    Button2.Text = F4_Button2_2
                Case 3
                    Label1.Text = F4_3
                    Button1.Text = F4_Button_3
                    Button2.Text = F4_Button2_3
                Case 4
                    Label1.Text = F4_5
                    Button1.Text = F4_Button_5
                    Button2.Text = F4_Button2_5
                Case 5
                    Label1.Text = F4_5
                    Button1.Text = F4_Button_5
                    Button2.Text = F4_Button2_5
                Case 6
                    Label1.Text = F4_6
                    Button1.Text = F4_Button_6
                    Button2.Text = F4_Button2_6
            End Select

            Step_Index = Step_Index + 1
            Label1.Visible = True
            Button1.Visible = True
            Wait_icon.Visible = False
            OK_Icon.Visible = True
            Wait_Text.Visible = False
            Label3.Visible = False

        End If

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Opens a fixed web address in Internet Explorer.
        System.Diagnostics.Process.Start("IExplore.exe", "http://www.vendor-site.example")
    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover
        ' Highlight while hovered; MouseLeave restores white.
        PictureBox2.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.BackColor = Color.White
    End Sub
End Class
