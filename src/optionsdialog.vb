''' <summary>
''' Options dialog that lets the user pick an interface language, a font for Form1's list and
''' whether that list shows checkboxes, applying each choice straight onto the default instances of
''' Form1, addnew and newpass and storing it in My.Settings. On load the language list is
''' preselected from the stored setting. OK stores the chosen language, relabels the other forms,
''' saves and closes, while Cancel only closes. Font and checkbox choices are applied and saved the
''' moment they are made, so Cancel does not undo them.
''' </summary>
Public Class optionsdialog
    ''' <summary>
    ''' Takes every caption from the My.Resources.sinLang resource. It touches the same controls as
    ''' seten, so switching in either direction relabels the whole set.
    ''' </summary>
    Private Sub setsinh()
        Form1.MenuItem1.Text = My.Resources.sinLang.filemenuitem
        Form1.MenuItem2.Text = My.Resources.sinLang.newmenuitem
        Form1.MenuItem8.Text = My.Resources.sinLang.removefileitem
        Form1.MenuItem9.Text = My.Resources.sinLang.savetoolbar
        Form1.MenuItem14.Text = My.Resources.sinLang.exitflieitem
        Form1.MenuItem3.Text = My.Resources.sinLang.editfileitem
        Form1.MenuItem15.Text = My.Resources.sinLang.moveupfileitem
        Form1.MenuItem16.Text = My.Resources.sinLang.movedownfileitem
        Form1.MenuItem4.Text = My.Resources.sinLang.optionsfileitem
        Form1.MenuItem7.Text = My.Resources.sinLang.encryptfileitem
        Form1.MenuItem18.Text = My.Resources.sinLang.settingsfileitem
        Form1.MenuItem5.Text = My.Resources.sinLang.helpfileitem
        Form1.MenuItem14.Text = My.Resources.sinLang.exitflieitem
        Form1.MenuItem19.Text = My.Resources.sinLang.supportfileitem
        Form1.MenuItem20.Text = My.Resources.sinLang.visitwebfileitem
        Form1.MenuItem6.Text = My.Resources.sinLang.aboutfileitem
        Form1.ToolBarButton1.Text = My.Resources.sinLang.newtoolbar
        Form1.ToolBarButton2.Text = My.Resources.sinLang.removetoolbar
        Form1.ToolBarButton3.Text = My.Resources.sinLang.savetoolbar
        Form1.ToolBarButton9.Text = My.Resources.sinLang.supporttoolbar
        Form1.ToolBarButton10.Text = My.Resources.sinLang.likeustoolbar
        Form1.ColumnHeader2.Text = My.Resources.sinLang.namecolumnheader2
        Form1.ColumnHeader3.Text = My.Resources.sinLang.valuecolumnheader3
        Form1.ColumnHeader4.Text = My.Resources.sinLang.descolumn
        addnew.Label1.Text = My.Resources.sinLang.namecolumnheader2
        addnew.Label2.Text = My.Resources.sinLang.valuecolumnheader3
        addnew.Label3.Text = My.Resources.sinLang.descolumn
        addnew.Button1.Text = My.Resources.sinLang.OKbutton
        addnew.Button2.Text = My.Resources.sinLang.Cancelbutton
        newpass.Label1.Text = My.Resources.sinLang.newpassttile
        newpass.Label2.Text = My.Resources.sinLang.typepasstxt
        newpass.Label3.Text = My.Resources.sinLang.againtxt
        newpass.CheckBox1.Text = My.Resources.sinLang.showcharstxt
        newpass.OK_Button.Text = My.Resources.sinLang.OKbutton
        newpass.Cancel_Button.Text = My.Resources.sinLang.Cancelbutton

    End Sub
    ''' <summary>
    ''' Hard-coded English captions. In menu text the ampersand marks the access key, so "&amp;File"
    ''' shows an underlined F and Alt+F opens that menu. The toolbar buttons, column headers and the
    ''' other forms' labels carry no ampersand.
    ''' </summary>
    Private Sub seten()
        Form1.MenuItem1.Text = "&File"
        Form1.MenuItem2.Text = "&New"
        Form1.MenuItem8.Text = "&Remove"
        Form1.MenuItem9.Text = "&Save"
        Form1.MenuItem14.Text = "&Exit"
        Form1.MenuItem3.Text = "&Edit"
        Form1.MenuItem15.Text = "Move &Up"
        Form1.MenuItem16.Text = "Move &Down"
        Form1.MenuItem4.Text = "&Options"
        Form1.MenuItem7.Text = "&Encrypt"
        Form1.MenuItem18.Text = "&Settings"
        Form1.MenuItem5.Text = "&Help"
        Form1.MenuItem19.Text = "&Support"
        Form1.MenuItem20.Text = "&Visit Web"
        Form1.MenuItem6.Text = "&About"
        Form1.ToolBarButton1.Text = "New"
        Form1.ToolBarButton2.Text = "Remove"
        Form1.ToolBarButton3.Text = "Save"
        Form1.ToolBarButton9.Text = "Support"
        Form1.ToolBarButton10.Text = "Like us!"
        Form1.ColumnHeader2.Text = "Name"
        Form1.ColumnHeader3.Text = "Value"
        Form1.ColumnHeader4.Text = "Description"
        addnew.Label1.Text = "Name"
        addnew.Label2.Text = "Value"
        addnew.Label3.Text = "Description"
        addnew.Button1.Text = "OK"
        addnew.Button2.Text = "Cancel"
        newpass.Label1.Text = "Setup new password"
        newpass.Label2.Text = "Type password:"
        newpass.Label3.Text = "Type again:"
        newpass.CheckBox1.Text = "Show characters"
        newpass.OK_Button.Text = "OK"
        newpass.Cancel_Button.Text = "Cancel"
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' SelectedItem is compared as text, so these strings must match the list box items
        ' exactly. If neither matches, no branch runs and the language is left alone, yet settings
        ' are still saved and the dialog still returns OK.
        If ListBox1.SelectedItem = "Sinhala" Then
            My.Settings.language = "Sinhala"
            setsinh()
        ElseIf ListBox1.SelectedItem = "English (Default)" Then

            My.Settings.language = "English (Default)"
            seten()
        End If
        ' Persists the language so it outlasts this session. The relabelling above acts only on
        ' the form instances that exist now.
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub optionsdialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the exact default string selects English. Any other stored value preselects
        ' Sinhala. Choosing an item here changes no captions, since relabelling happens only in
        ' OK_Button_Click.
        If My.Settings.language = "English (Default)" Then
            ListBox1.SelectedItem = "English (Default)"
        Else
            ListBox1.SelectedItem = "Sinhala"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Passing Me makes the font dialog owned by and modal to this dialog. Nothing is changed
        ' unless the user confirms with OK.
        If FontDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' The text box shows only the font's family name. The full Font, with its size and
            ' style, goes to the list view and to the listfron setting.
            TextBox1.Text = FontDialog1.Font.Name
            Form1.ListViewEx1.Font = FontDialog1.Font
            My.Settings.listfron = FontDialog1.Font
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it. Setting
    ''' CheckBox1.Checked programmatically therefore also toggles the list view's checkboxes and
    ''' writes the ischecked setting.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Form1.ListViewEx1.CheckBoxes = True
            My.Settings.ischecked = True
            My.Settings.Save()
        ElseIf CheckBox1.Checked = False Then
            Form1.ListViewEx1.CheckBoxes = False
            My.Settings.ischecked = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
