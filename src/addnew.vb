''' <summary>
''' Takes the Name, Value and Description of a new entry and adds it as a row of Form1's list.
''' </summary>
Public Class addnew
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim item As New ListViewItem(TextBox1.Text)
        item.SubItems.Add(TextBox2.Text)
        item.SubItems.Add(TextBox3.Text)
        Form1.ListViewEx1.Items.Add(item)
        If Not Form1.Text.EndsWith("*") Then
            Form1.Text = Form1.Text & "*"
        End If
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
