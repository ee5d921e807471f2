''' <summary>
''' Checks editing the entry list of an unlocked main form: adding through addnew, removing, saving
''' to data.txt and moving rows. Each change appends "*" to the title, and a save takes it off
''' again. Most tests start from WithRows, which writes data.txt before the form opens, so the
''' form's own load fills the list.
''' </summary>
Public Class EntryTests
    <Fact>
    Public Sub NewAddsTheEntryAndMarksTheTitle()
        Run(Sub()
                Dim form As Info_Locker.Form1 = Unlocked()
                ' Button2 closes without adding anything and leaves the title unmarked.
                Answered(Sub() form.MenuItem2.PerformClick(), ("addnew", Sub(f As Info_Locker.addnew) f.Button2.PerformClick()))
                Assert.Empty(form.ListViewEx1.Items)
                Assert.Equal("Info Locker", form.Text)
                Answered(Sub() form.MenuItem2.PerformClick(), ("addnew", Sub(f) Add(f, "mail", "secret", "my mail")))
                ' Rows joins Name, Value and Description with spaces.
                Assert.Equal({"mail secret my mail"}, Rows(form))
                Assert.Equal("Info Locker*", form.Text)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveFromTheMenuTakesTheSelectedRowsAndTheToolbarTakesNone()
        Run(Sub()
                Dim form As Info_Locker.Form1 = WithRows("a", "b", "c")
                form.ListViewEx1.Items(0).Selected = True
                form.ListViewEx1.Items(2).Selected = True
                ' The toolbar Remove only answers with a message box and then the upgrade dialog,
                ' and it removes no row even though two rows are selected.
                Answered(Sub() Click(form, form.ToolBarButton2), Closed("MessageBoxForm"), Closed("upgrade"))
                Assert.Equal({"a", "b", "c"}, Names(form))
                Assert.Equal("Info Locker", form.Text)
                ' The menu item removes both selected rows, 0 and 2, which leaves "b". The upgrade
                ' dialog still follows.
                Answered(Sub() form.MenuItem8.PerformClick(), Closed("upgrade"))
                Assert.Equal({"b"}, Names(form))
                Assert.Equal("Info Locker*", form.Text)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesEveryRowToDataTxtAndClearsTheMark()
        Run(Sub()
                Dim form As Info_Locker.Form1 = WithRows("a", "b")
                ' In data.txt "#" separates the fields, so the save writes "%" as "%25" and "#" as
                ' "%23": "50% of #1" becomes "50%25 of %231".
                form.ListViewEx1.Items(1).SubItems(1).Text = "50% of #1"
                Answered(Sub() form.MenuItem9.PerformClick(), Closed("upgrade"))
                Assert.Equal({"a#a value#a description", "b#50%25 of %231#b description"}, File.ReadAllLines(DataFile))
                Assert.Equal("Info Locker", form.Text)
                form.Dispose()
                ' Reopening reads the saved file back and decodes the value, which proves the
                ' round trip.
                form = Unlocked()
                Assert.Equal({"a a value a description", "b 50% of #1 b description"}, Rows(form))
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub MoveUpAndDownGoOnePlaceAndStopAtTheEnds()
        Run(Sub()
                Dim form As Info_Locker.Form1 = WithRows("a", "b", "c")
                form.ListViewEx1.Items(1).Selected = True
                ' MenuItem15 moves the selected row up one place, from b at index 1 to index 0,
                ' and the selection stays on it.
                form.MenuItem15.PerformClick()
                Assert.Equal({"b", "a", "c"}, Names(form))
                Assert.Equal("Info Locker*", form.Text)
                form.MenuItem15.PerformClick()
                Assert.Equal({"b", "a", "c"}, Names(form))
                ' Two moves down take b from the top to the bottom: b,a,c becomes a,b,c and then
                ' a,c,b. A further press at either end changes nothing.
                form.MenuItem16.PerformClick()
                form.MenuItem16.PerformClick()
                Assert.Equal({"a", "c", "b"}, Names(form))
                form.MenuItem16.PerformClick()
                Assert.Equal({"a", "c", "b"}, Names(form))
                form.Dispose()
            End Sub)
    End Sub

    ''' <summary>Form1 opened on entries named so, each with "name value" and "name description".</summary>
    Private Shared Function WithRows(ParamArray names() As String) As Info_Locker.Form1
        ' Each name n gives the line "n#n value#n description", for example "a#a value#a
        ' description".
        File.WriteAllLines(DataFile, names.Select(Function(n) n & "#" & n & " value#" & n & " description"))
        Dim form As Info_Locker.Form1 = Unlocked()
        ' Makes sure the load took every line before the test goes on.
        Assert.Equal(names.Length, form.ListViewEx1.Items.Count)
        Return form
    End Function

    Private Shared Function Names(ByVal form As Info_Locker.Form1) As String()
        Return form.ListViewEx1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Sub Add(ByVal dialog As Info_Locker.addnew, ByVal name As String, ByVal value As String, ByVal description As String)
        dialog.TextBox1.Text = name
        dialog.TextBox2.Text = value
        dialog.TextBox3.Text = description
        ' Button1 adds the row and closes the dialog, which ends the Answered step.
        dialog.Button1.PerformClick()
    End Sub
End Class
