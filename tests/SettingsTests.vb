Imports Info_Locker.My.Resources

''' <summary>
''' Checks the options dialog: the language, the list font and the check boxes each change the open
''' forms and are saved.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub LanguageAppliesOnOkAndIsKeptForTheNextStart()
        Run(Sub()
                ' The language is set before the start, so the form applies Sinhala when it loads.
                Settings.language = "Sinhala"
                Dim form As Info_Locker.Form1 = Unlocked()
                Assert.Equal(sinLang.filemenuitem, form.MenuItem1.Text)
                ' OK in the options dialog switches the texts at once and saves the language.
                Answered(Sub() form.MenuItem18.PerformClick(), ("optionsdialog", Sub(f) Choose(f, "English (Default)")))
                ' The Name column header and addnew's first label both read "Name" in English.
                Assert.Equal({"&File", "Name", "Name", "Setup new password"}, Texts(form))
                Settings.Reload()
                Assert.Equal("English (Default)", Settings.language)
                Answered(Sub() form.MenuItem18.PerformClick(), ("optionsdialog", Sub(f) Choose(f, "Sinhala")))
                Assert.Equal({sinLang.filemenuitem, sinLang.namecolumnheader2, sinLang.namecolumnheader2, sinLang.newpassttile}, Texts(form))
                ' The language also reaches the toolbar and the addnew and newpass instances that
                ' My.Forms keeps.
                Assert.Equal({sinLang.newtoolbar, sinLang.Cancelbutton, sinLang.showcharstxt}, {form.ToolBarButton1.Text, Info_Locker.My.MyProject.Forms.addnew.Button2.Text, Info_Locker.My.MyProject.Forms.newpass.CheckBox1.Text})
                Settings.Reload()
                Assert.Equal("Sinhala", Settings.language)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub FontAndCheckBoxesApplyAtOnceAndAreSaved()
        Run(Sub()
                Dim form As Info_Locker.Form1 = Unlocked()
                ' Font and check box take effect without OK: the dialog is left through
                ' Cancel_Button, yet the list shows both changes and the settings keep them.
                Answered(Sub() form.MenuItem18.PerformClick(), ("optionsdialog", Sub(f As Info_Locker.optionsdialog)
                                                                                      f.FontDialog1.Font = New Drawing.Font(f.Font.FontFamily, 14)
                                                                                      ' Button1 opens a font dialog, and pressing its
                                                                                      ' accept button takes the font already set in
                                                                                      ' FontDialog1.
                                                                                      Answered(Sub() f.Button1.PerformClick(), ("DialogForm", Sub(d) d.AcceptButton.PerformClick()))
                                                                                      f.CheckBox1.Checked = True
                                                                                      f.Cancel_Button.PerformClick()
                                                                                  End Sub))
                Assert.Equal(14, form.ListViewEx1.Font.Size)
                Assert.True(form.ListViewEx1.CheckBoxes)
                Settings.Reload()
                ' Settings.listfron holds the list font, and Settings.ischecked holds the
                ' check-box flag.
                Assert.Equal(14, Settings.listfron.Size)
                Assert.True(Settings.ischecked)
                form.Dispose()
            End Sub)
    End Sub

    Private Shared Sub Choose(ByVal dialog As Info_Locker.optionsdialog, ByVal language As String)
        ' SelectedItem must equal an item's text exactly, or nothing is selected.
        dialog.ListBox1.SelectedItem = language
        dialog.OK_Button.PerformClick()
    End Sub

    ''' <summary>The File menu, the Name column and the first labels of addnew and newpass.</summary>
    Private Shared Function Texts(ByVal form As Info_Locker.Form1) As String()
        ' The labels are read from the My.Forms instances, the same ones the language change
        ' updates.
        Return {form.MenuItem1.Text, form.ColumnHeader2.Text, Info_Locker.My.MyProject.Forms.addnew.Label1.Text, Info_Locker.My.MyProject.Forms.newpass.Label1.Text}
    End Function
End Class
