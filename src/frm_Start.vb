''' <summary>
''' Start screen where the user picks a language by clicking a flag. Moving the pointer onto a flag
''' puts that language's prompt in Label1; clicking stores the code in the shared Lang field, hides
''' this form, shows frm_F1 modally and closes this form once that dialog returns. Lang is assigned
''' before frm_F1 is constructed, so the new form already sees the choice.
''' </summary>
Public Class frm_Start

    Private Sub frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

Private Sub ital_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ital.MouseClick
    ' Italian is code 2; every flag's click handler repeats these four steps with only the code
    ' changing.
    Lang = 2
    Dim frm_newForm1 As New frm_F1
    ' Hiding first keeps the start screen out of sight while frm_F1 runs; ShowDialog blocks until
    ' frm_F1 closes, and only then does Me.Close run.
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()

End Sub


Private Sub ital_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ital.MouseEnter
    Label1.Text = ChoseLang_2
End Sub

''' <summary>
''' Also wired to ital's MouseEnter, so it runs on the same event as ital_MouseEnter; both write the
''' same text, so their order does not change the result.
''' </summary>
Private Sub ital_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ital.MouseEnter
    Label1.Text = ChoseLang_2
End Sub

Private Sub german_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles german.MouseClick
    Lang = 1
    Dim frm_newForm1 As New frm_F1
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()

End Sub

Private Sub german_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles german.MouseEnter
    Label1.Text = ChoseLang_1
End Sub

Private Sub french_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles french.MouseClick
    Lang = 3
    Dim frm_newForm1 As New frm_F1
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()
End Sub

Private Sub french_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles french.MouseEnter
    Label1.Text = ChoseLang_3
End Sub


Private Sub uk_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles uk.MouseEnter
Label1.Text = ChoseLang_4
End Sub

Private Sub us_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles us.MouseEnter
Label1.Text = ChoseLang_5
End Sub

Private Sub spain_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles spain.MouseEnter
Label1.Text = ChoseLang_6
End Sub
 

Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Me.Close()
End Sub

Private Sub us_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles us.Click
    ' us and uk both stand for English but keep separate codes, 5 and 4.
    Lang = 5
    Dim frm_newForm1 As New frm_F1
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()
End Sub

Private Sub uk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uk.Click
    Lang = 4
    Dim frm_newForm1 As New frm_F1
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()
End Sub

Private Sub spain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spain.Click
    Lang = 6
    Dim frm_newForm1 As New frm_F1
    Me.Visible = False
    frm_newForm1.ShowDialog()
    Me.Close()
End Sub
End Class
