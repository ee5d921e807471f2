''' <summary>
''' Asks for the stored password at the start. Only the right password lets the start go on;
''' Cancel, or closing the dialog, ends the program.
''' </summary>
Public Class confirmation
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If TextBox1.Text = My.Settings.password Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Wrong password! Please try again.", MsgBoxStyle.Critical, "Info Locker")
            TextBox1.Clear()
        End If
    End Sub

    Private Sub confirmation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            End
        End If
    End Sub
End Class
