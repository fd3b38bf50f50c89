Imports System.IO
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Public Class frm_F1
    ''' <summary>
    ''' Created once with the form, so the worker can run only once per form instance.
    ''' </summary>
    Public DOIT As New Threading.Thread(AddressOf Gather_info)




    Private Sub frm_F1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True And e.Control = True And e.KeyCode = Keys.K Then
            If Label4.Visible = False Then
                Label4.Visible = True
            Else
                Label4.Visible = False
            End If
        End If

        ' Any other key hides PP2 again, so it stays visible only until the next key press.
        If e.Alt = True And e.Control = True And e.KeyCode = Keys.F8 Then
            PP2.Visible = True
        Else
            PP2.Visible = False
        End If

    End Sub


    Private Sub frm_F1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is never filled here, and the array needs at least 10 slots.
        OS_Name(1) = "Win89"
        OS_Name(2) = "WinME"
        OS_Name(3) = "WinNT4"
        OS_Name(4) = "Win2000"
        OS_Name(5) = "WinXP"
        OS_Name(6) = "Win2003 Server"
        OS_Name(7) = "Win-VISTA"
        OS_Name(8) = "Vista64"
        OS_Name(9) = "Windows7"


        ' Lang 4 and 5 share the _5 texts. Any value outside 1 to 6 keeps the designer texts.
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

        ' Only Lang 5 shows the DS logo; every other value shows KM.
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
            Label1.Visible = False
            Button1.Visible = False
            Wait_icon.Visible = True
            Wait_Text.Visible = True
            Label3.Visible = True
            Button2.Visible = False

            ' Start may be called only once on a Thread object. Hiding Button1 just above keeps a
            ' second click from reaching this line again.
            DOIT.Start()


        ElseIf Step_Index = 5 Then
            ' Shell returns at once without waiting for Explorer.
            Shell("explorer " & Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & "CalsaNo.ZIP", AppWinStyle.NormalFocus)
        End If

    End Sub


    ''' <summary>
    ''' Returns the date of the last instance found. With no instance the DateTime default is
    ''' formatted, and any WMI or conversion error gives an empty string.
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
                ' CStr formats with the current culture.
                Return CStr(InstallDate)
            End If

        Catch ex As Exception
            Return String.Empty
        End Try
        
    End Function

    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so this runs on the UI thread every 200 ms and can update
    ''' controls from the shared state.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Label4.Text = OS_DATA(0) & "/" & OS_DATA(1) & "/" & OS_DATA(2) & "/" & OS_DATA(3)

        ' Adds a random 0 to 87 per tick, so the number only shows activity and does not measure
        ' progress.
        Proc_Counter = Proc_Counter + CInt(Rnd() * 87)

        ' Proc_ToShow is set further down, so the label shows the previous tick's text, 200 ms
        ' behind.
        Label3.Text = Proc_ToShow & "  {" & Proc_Counter & "}"

        Select Case Proc_State
            Case 1
                Proc_ToShow = "Looking up for MSInfo & DxDiag..."
            Case 2
                Proc_ToShow = "Checking for adminrights..."
            Case 3
                Proc_ToShow = "Checking UAC..."
            Case 4
                ' Restarts the counter at 5 only on the first tick of this state, not on every
                ' tick.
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

        ' Step_Index 3 moves through 4 to 5 within this one tick, and 5 is the value Button1_Click
        ' waits for before opening the archive.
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
        System.Diagnostics.Process.Start("IExplore.exe", "http://www.vendor-site.example")
    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover
        PictureBox2.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.BackColor = Color.White
    End Sub
End Class
