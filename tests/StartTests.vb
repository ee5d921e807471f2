''' <summary>
''' Opens the main form after unlocking and checks its four menus, its eight toolbar buttons (two of
''' them with empty text), its three columns, and that the list is empty when no data file exists.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormOpensWithItsMenuToolbarAndColumns()
        Run(Sub()
                Dim form As Info_Locker.Form1 = Unlocked()
                Assert.True(form.Visible)
                Assert.Equal({"&File", "&Edit", "&Options", "&Help"}, form.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
                Assert.Equal({"New", "Remove", "Save", "", "Support", "", "Upgrade!", "Like us!"}, form.ToolBar1.Buttons.Cast(Of ToolBarButton)().Select(Function(b) b.Text))
                Assert.Equal({"Name", "Value", "Description"}, form.ListViewEx1.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
                Assert.Empty(form.ListViewEx1.Items)
                form.Dispose()
            End Sub)
    End Sub
End Class
