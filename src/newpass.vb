''' <summary>
''' Asks for a new password twice and stores it in My.Settings.password when both entries match.
''' </summary>
Public Class newpass
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An empty first box is refused even when both boxes are empty, and the dialog stays open
        ' for another try.
        If TextBox1.Text = "" Or TextBox1.Text <> TextBox2.Text Then
            MsgBox("The passwords are empty or do not match. Please type them again.", MsgBoxStyle.Exclamation, "Info Locker")
        Else
            My.Settings.password = TextBox1.Text
            ' Saving makes the password last to the next start, where confirmation compares
            ' against it.
            My.Settings.Save()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box shows the characters in both boxes, and unchecking masks them again.
        TextBox1.UseSystemPasswordChar = Not CheckBox1.Checked
        TextBox2.UseSystemPasswordChar = Not CheckBox1.Checked
    End Sub
End Class
