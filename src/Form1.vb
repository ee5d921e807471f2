Imports System.IO
Imports System.Security.Cryptography
Public Class Form1
    ''' <summary>
    ''' Working plain-text copy of the list, in the current user's application data folder.
    ''' Form1_Load deletes it right after reading it, and closing encrypts it into encryptedDataFile
    ''' and deletes it again, so it exists on disk only between a save and the close.
    ''' </summary>
    Dim dataFile As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\data.txt"
    ''' <summary>
    ''' Encrypted store in the all-users application data folder. Form1_Load reads it with
    ''' My.Settings.password, and FormClosing rewrites it from dataFile.
    ''' </summary>
    Dim encryptedDataFile As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\data_sec.dat"


    ''' <summary>
    ''' Applies the Sinhala resource strings to this form's menus, toolbar buttons and column
    ''' headers. It also sets the labels of the addnew and newpass dialogs through their default
    ''' instances, so they show the same language when opened later.
    ''' </summary>
    Private Sub setsinh()
        MenuItem1.Text = My.Resources.sinLang.filemenuitem

        MenuItem2.Text = My.Resources.sinLang.newmenuitem
        MenuItem8.Text = My.Resources.sinLang.removefileitem
        MenuItem9.Text = My.Resources.sinLang.savetoolbar
        MenuItem14.Text = My.Resources.sinLang.exitflieitem

        MenuItem3.Text = My.Resources.sinLang.editfileitem

        MenuItem15.Text = My.Resources.sinLang.moveupfileitem
        MenuItem16.Text = My.Resources.sinLang.movedownfileitem
        MenuItem4.Text = My.Resources.sinLang.optionsfileitem
        MenuItem7.Text = My.Resources.sinLang.encryptfileitem

        MenuItem18.Text = My.Resources.sinLang.settingsfileitem

        MenuItem5.Text = My.Resources.sinLang.helpfileitem
        MenuItem14.Text = My.Resources.sinLang.exitflieitem

        MenuItem19.Text = My.Resources.sinLang.supportfileitem
        MenuItem20.Text = My.Resources.sinLang.visitwebfileitem
        MenuItem6.Text = My.Resources.sinLang.aboutfileitem

        ToolBarButton1.Text = My.Resources.sinLang.newtoolbar
        ToolBarButton2.Text = My.Resources.sinLang.removetoolbar
        ToolBarButton3.Text = My.Resources.sinLang.savetoolbar
        ToolBarButton9.Text = My.Resources.sinLang.supporttoolbar
        ToolBarButton10.Text = My.Resources.sinLang.likeustoolbar

        ColumnHeader2.Text = My.Resources.sinLang.namecolumnheader2
        ColumnHeader3.Text = My.Resources.sinLang.valuecolumnheader3
        ColumnHeader4.Text = My.Resources.sinLang.descolumn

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
    ''' Sets the same controls as setsinh to fixed English text. Form1_Load calls it when the
    ''' language setting is "English (Default)".
    ''' </summary>
    Private Sub seten()
        MenuItem1.Text = "&File"

        MenuItem2.Text = "&New"
        MenuItem8.Text = "&Remove"
        MenuItem9.Text = "&Save"
        MenuItem14.Text = "&Exit"

        MenuItem3.Text = "&Edit"

        MenuItem15.Text = "Move &Up"
        MenuItem16.Text = "Move &Down"
        MenuItem4.Text = "&Options"
        MenuItem7.Text = "&Encrypt"

        MenuItem18.Text = "&Settings"

        MenuItem5.Text = "&Help"
        MenuItem19.Text = "&Support"
        MenuItem20.Text = "&Visit Web"
        MenuItem6.Text = "&About"

        ToolBarButton1.Text = "New"
        ToolBarButton2.Text = "Remove"
        ToolBarButton3.Text = "Save"
        ToolBarButton9.Text = "Support"
        ToolBarButton10.Text = "Like us!"

        ColumnHeader2.Text = "Name"
        ColumnHeader3.Text = "Value"
        ColumnHeader4.Text = "Description"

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
    ''' <summary>
    ''' Dispatches on the clicked button's Name rather than its index, so reordering the toolbar
    ''' does not change which action runs.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case e.Button.Name
            Case "ToolBarButton1"
                addnew.ShowDialog(Me)
            Case "ToolBarButton2"
                MsgBox("Please upgrade this to use this feature", MsgBoxStyle.Information, "Info Locker")
                upgrade.ShowDialog(Me)
            Case "ToolBarButton3"
                ' The StreamWriter overwrites dataFile. Each row becomes one line of three escaped
                ' fields joined by "#", in the layout that Form1_Load splits back apart.
                Dim writer As StreamWriter = New StreamWriter(dataFile)
                For Each item As ListViewItem In ListViewEx1.Items()
                    writer.WriteLine(Escaped(item.Text) & "#" & Escaped(item.SubItems.Item(1).Text) & "#" & Escaped(item.SubItems.Item(2).Text))
                Next
                writer.Close()

                upgrade.ShowDialog(Me)
                ' A trailing "*" in the title marks unsaved changes. Restoring the plain title
                ' tells FormClosing and MenuItem14_Click that there is nothing to ask about.
                If Me.Text.EndsWith("*") Then
                    Me.Text = "Info Locker"
                End If
            Case "ToolBarButton9"
                ' Process.Start with a URL hands it to the system's default browser.
                System.Diagnostics.Process.Start("http://vendor.example/support/IL_en.html")
            Case "ToolBarButton10"
                System.Diagnostics.Process.Start("http://facebook.com/ExampleVendorPage")
            Case "ToolBarButton12"
                upgrade.ShowDialog(Me)
        End Select

        
    End Sub

    ''' <summary>
    ''' Any close, including Me.Close from MenuItem14_Click, comes through here. The saved list is
    ''' re-encrypted and the plain file removed before the process ends.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Text.EndsWith("*") Then
            ' The close is cancelled first, so choosing Cancel in the prompt simply leaves the
            ' form open with its changes.
            e.Cancel = True
            Dim answer As MsgBoxResult = MsgBox("Do you want to save changes?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Info Locker")
            If answer = MsgBoxResult.Yes Then
                Dim writer As StreamWriter = New StreamWriter(dataFile)
                For Each item As ListViewItem In ListViewEx1.Items()
                    writer.WriteLine(Escaped(item.Text) & "#" & Escaped(item.SubItems.Item(1).Text) & "#" & Escaped(item.SubItems.Item(2).Text))
                Next
                writer.Close()
                
                upgrade.ShowDialog(Me)
                ' The plain file written just above is encrypted with the stored password into
                ' encryptedDataFile and then deleted. End then stops the process at once, so the
                ' cancelled close is never resumed.
                CryptoStuff.EncryptFile(My.Settings.password, dataFile, encryptedDataFile)
                Kill(dataFile)
                If Me.Text.EndsWith("*") Then
                    Me.Text = "Info Locker"
                End If
                End
            ElseIf answer = MsgBoxResult.No Then

                upgrade.ShowDialog(Me)
                ' Nothing is written here, so only a plain file left by an earlier save in this
                ' session is encrypted. Otherwise the existing encrypted store stays as it was.
                If File.Exists(dataFile) Then
                    CryptoStuff.EncryptFile(My.Settings.password, dataFile, encryptedDataFile)
                    Kill(dataFile)
                End If
                End
            ElseIf answer = MsgBoxResult.Cancel Then

            End If
            
        Else
            ' No unsaved changes. An earlier save's plain file, if any, is still encrypted and
            ' removed before ending.
            If File.Exists(dataFile) Then
                CryptoStuff.EncryptFile(My.Settings.password, dataFile, encryptedDataFile)
                Kill(dataFile)
            End If
            End
        End If
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' An empty password setting means first run, so a new password is set up. Otherwise the
        ' confirmation dialog is shown. Both run before any data is decrypted.
        If My.Settings.password = "" Then
            newpass.ShowDialog()

        Else
            confirmation.ShowDialog()
        End If

        If File.Exists(encryptedDataFile) Then
            ' Decrypts into dataFile, reads every line into memory and deletes the plain file
            ' straight away. From then on the list exists only in the ListView until it is saved.
            CryptoStuff.DecryptFile(My.Settings.password, encryptedDataFile, dataFile)
            ListViewEx1.Items.Clear()
            Dim lines() As String = IO.File.ReadAllLines(dataFile)
            Kill(dataFile)
            For Each line As String In lines
                Dim fields() As String = line.Split("#")
                ' Resizes the split result to exactly three elements, so indexes 1 and 2 always
                ' exist and fields beyond the third are dropped. For example, "a#b" becomes "a",
                ' "b" and an empty third slot.
                ReDim Preserve fields(2)
                Dim item As New ListViewItem(Unescaped(fields(0)))
                item.SubItems.Add(Unescaped(fields(1)))
                item.SubItems.Add(Unescaped(fields(2)))
                ListViewEx1.Items.Add(item)
            Next
        Else
            ListViewEx1.Items.Clear()
            ' No encrypted store exists, so a plain file, if present, is loaded in the same format
            ' without decrypting. It is left on disk.
            If File.Exists(dataFile) Then
                Dim lines() As String = IO.File.ReadAllLines(dataFile)
                For Each line As String In lines
                    Dim fields() As String = line.Split("#")
                    ReDim Preserve fields(2)
                    Dim item As New ListViewItem(Unescaped(fields(0)))
                    item.SubItems.Add(Unescaped(fields(1)))
                    item.SubItems.Add(Unescaped(fields(2)))
                    ListViewEx1.Items.Add(item)
                Next
            End If
        End If

        ' Restores the list font and checkbox mode from settings and mirrors both into
        ' optionsdialog, so the dialog opens showing the current values.
        ListViewEx1.Font = My.Settings.listfron
        optionsdialog.TextBox1.Text = My.Settings.listfron.Name
        If My.Settings.ischecked = True Then
            ListViewEx1.CheckBoxes = True
            optionsdialog.CheckBox1.Checked = True
        ElseIf My.Settings.ischecked = False Then
            ListViewEx1.CheckBoxes = False
            optionsdialog.CheckBox1.Checked = False
        End If


        ' Only these two language values change any text. Any other value keeps the designer's
        ' captions.
        If My.Settings.language = "Sinhala" Then
            setsinh()
        ElseIf My.Settings.language = "English (Default)" Then
            seten()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Opens password setup only while no password is stored. Once one exists, changing it is left
    ''' to the settings dialog.
    ''' </summary>
    Private Sub MenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem7.Click
        If My.Settings.password = "" Then
            newpass.ShowDialog(Me)
        Else
            MsgBox("Already encrypted! Check settings to change encryption settings.", MsgBoxStyle.Information, "Info Locker")
        End If

    End Sub

    Private Sub MenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem2.Click
        addnew.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Removes every selected row and then marks the form as changed with a trailing "*".
    ''' </summary>
    Private Sub MenuItem8_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem8.Click
        For Each item As ListViewItem In ListViewEx1.SelectedItems()
            ListViewEx1.Items.Remove(item)
        Next
        upgrade.ShowDialog(Me)
        If Not Me.Text.EndsWith("*") Then
            Me.Text = Me.Text & "*"
        End If
    End Sub

    ''' <summary>
    ''' Same save as the toolbar Save button. It writes only the plain dataFile; encryption happens
    ''' when the form closes.
    ''' </summary>
    Private Sub MenuItem9_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem9.Click
        Dim writer As StreamWriter = New StreamWriter(dataFile)
        For Each item As ListViewItem In ListViewEx1.Items()
            writer.WriteLine(Escaped(item.Text) & "#" & Escaped(item.SubItems.Item(1).Text) & "#" & Escaped(item.SubItems.Item(2).Text))
        Next
        writer.Close()
        
        upgrade.ShowDialog(Me)
        If Me.Text.EndsWith("*") Then
            Me.Text = "Info Locker"
        End If
    End Sub

    
    ''' <summary>
    ''' Exit asks about unsaved changes itself and then calls Me.Close, which goes through
    ''' FormClosing.
    ''' </summary>
    Private Sub MenuItem14_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem14.Click
        If Me.Text.EndsWith("*") Then
            Dim answer As MsgBoxResult = MsgBox("Do you want to save changes?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Info Locker")
            If answer = MsgBoxResult.Yes Then
                Dim writer As StreamWriter = New StreamWriter(dataFile)
                For Each item As ListViewItem In ListViewEx1.Items()
                    writer.WriteLine(Escaped(item.Text) & "#" & Escaped(item.SubItems.Item(1).Text) & "#" & Escaped(item.SubItems.Item(2).Text))
                Next
                writer.Close()
                ' Clearing the "*" before Me.Close makes FormClosing take its no-changes branch,
                ' which encrypts the file just written and ends the process without asking again.
                If Me.Text.EndsWith("*") Then
                    Me.Text = "Info Locker"
                End If
                Me.Close()
            ElseIf answer = MsgBoxResult.No Then
                ' Dropping the "*" without saving keeps FormClosing from asking the same question
                ' a second time.
                Me.Text = "Info Locker"
                Me.Close()
            ElseIf answer = MsgBoxResult.Cancel Then

            End If

        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selection up one place. The title is marked changed even when the move is refused
    ''' at the top.
    ''' </summary>
    Private Sub MenuItem15_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem15.Click
        MoveItemsInListView(Me.ListViewEx1, True)
         If Not Me.Text.EndsWith("*") Then
            Me.Text = Me.Text & "*"
         End If
    End Sub

    Private Sub MenuItem16_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem16.Click
        MoveItemsInListView(Me.ListViewEx1, False)
        If Not Me.Text.EndsWith("*") Then
            Me.Text = Me.Text & "*"
        End If

    End Sub

    ''' <summary>
    ''' Moves every selected item one position up or down, or none of them if any selected item
    ''' already sits at the boundary (index 0 for up, the last index for down). Errors are traced
    ''' and swallowed, and focus always returns to the list.
    ''' </summary>
    Private Sub MoveItemsInListView(ByRef lvwListView As ListView, ByVal blnMoveUp As Boolean)
        Try
            Dim intNewIndex As Integer = lvwListView.Items.Count - 1


            If blnMoveUp Then
                intNewIndex = 0
            End If

            Dim intSelected As New List(Of Integer)

            ' Collects the selected indexes and stops before moving anything if one of them is the
            ' boundary index. This way a block at the top or bottom never gets partly shifted.
            For Each item As ListViewItem In lvwListView.SelectedItems
                intSelected.Add(item.Index)
                If item.Index = intNewIndex Then
                    Exit Sub
                End If
            Next

            ' Moving down handles the lowest item first, so each item moves into a space that its
            ' selected neighbour below has already vacated.
            If Not blnMoveUp Then
                intSelected.Reverse()
            End If

            ' Each item is cloned, removed and the clone inserted one index away, then reselected.
            ' With A,B,C,D and B,C selected, moving up gives B,A,C,D and then B,C,A,D.
            For Each intIndex As Integer In intSelected
                Dim lviItem As ListViewItem =
                    CType(lvwListView.Items(intIndex).Clone, ListViewItem)
                lvwListView.Items(intIndex).Remove()

                If blnMoveUp Then
                    lvwListView.Items.Insert(intIndex - 1, lviItem)
                Else
                    lvwListView.Items.Insert(intIndex + 1, lviItem)
                End If

                lviItem.Selected = True
            Next

        Catch ex As Exception
            Trace.WriteLine("MoveItemsInListView() has thrown an exception: " _
                             & ex.Message)
        Finally
            ' Returning focus keeps the reselected items visibly highlighted.
            lvwListView.Focus()
        End Try
    End Sub

    Private Sub MenuItem18_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem18.Click
        optionsdialog.ShowDialog(Me)
    End Sub

    Private Sub MenuItem19_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem19.Click
        System.Diagnostics.Process.Start("http://vendor.example/support/IL_en.html")
    End Sub

    Private Sub MenuItem20_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem20.Click
        System.Diagnostics.Process.Start("http://vendor.example")
    End Sub

    Private Sub MenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem6.Click
        abt.ShowDialog(Me)
    End Sub

    ' A field may hold the separator: data.txt writes % as %25 and # as %23.
    Private Function Escaped(ByVal text As String) As String
        ' "%" is replaced before "#" so that the "%" in each new "%23" is not escaped again. For
        ' example, "50%#off" becomes "50%25%23off".
        Return text.Replace("%", "%25").Replace("#", "%23")
    End Function

    Private Function Unescaped(ByVal text As String) As String
        ' Decodes in the reverse order of Escaped. A literal "%23" is stored as "%2523": replacing
        ' "%23" first leaves it unchanged, and "%25" then yields "%23". The opposite order would
        ' wrongly turn it into "#".
        Return Replace(Replace(text, "%23", "#"), "%25", "%")
    End Function

    ''' <summary>
    ''' Each tick shows the upgrade dialog modally over this form.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        upgrade.ShowDialog(Me)
    End Sub
End Class
