''' <summary>
''' Shows the program's name and version.
''' </summary>
Public Class abt
    Private Sub abt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
