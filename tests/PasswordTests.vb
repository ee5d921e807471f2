Imports System.Security.Cryptography

''' <summary>
''' Covers the password at the first start, the unlock dialog, the Encrypt menu item, and how the
''' start reads an encrypted or a plain data file.
''' </summary>
Public Class PasswordTests
    <Fact>
    Public Sub FirstStartStoresTwoEqualEntriesAndRefusesOthers()
        Run(Sub()
                ' With no password stored, the start opens newpass. A mismatched pair and an empty
                ' pair each bring a message box and then newpass again, and only the equal pair
                ' lets the form show.
                Dim form As Info_Locker.Form1 = Started(
                    ("newpass", Sub(f) Choose(f, "pw", "other")),
                    Closed("MessageBoxForm"),
                    ("newpass", Sub(f) Choose(f, "", "")),
                    Closed("MessageBoxForm"),
                    ("newpass", Sub(f) Choose(f, "pw", "pw")))
                Assert.True(form.Visible)
                ' Reload reads the settings back from disk, which shows that Save stored the
                ' password; the language keeps its default.
                Settings.Reload()
                Assert.Equal("pw", Settings.password)
                Assert.Equal("English (Default)", Settings.language)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowCharactersUnmasksBothBoxes()
        Run(Sub()
                Dim dialog As New Info_Locker.newpass()
                dialog.CheckBox1.Checked = True
                Assert.False(dialog.TextBox1.UseSystemPasswordChar Or dialog.TextBox2.UseSystemPasswordChar)
                dialog.CheckBox1.Checked = False
                Assert.True(dialog.TextBox1.UseSystemPasswordChar And dialog.TextBox2.UseSystemPasswordChar)
            End Sub)
    End Sub

    <Fact>
    Public Sub EncryptAsksForAPasswordOnlyWhileNoneIsSet()
        Run(Sub()
                ' Cancelling newpass at the start still opens the form, and the password stays
                ' empty.
                Dim form As Info_Locker.Form1 = Started(("newpass", Sub(f As Info_Locker.newpass) f.Cancel_Button.PerformClick()))
                Assert.Equal("", Settings.password)
                Answered(Sub() form.MenuItem7.PerformClick(), ("newpass", Sub(f) Choose(f, "pw", "pw")))
                Assert.Equal("pw", Settings.password)
                ' Once a password is set, MenuItem7 shows a message box instead of newpass and
                ' keeps the password.
                Answered(Sub() form.MenuItem7.PerformClick(), Closed("MessageBoxForm"))
                Assert.Equal("pw", Settings.password)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub UnlockRefusesAWrongPasswordAndAsksAgain()
        Run(Sub()
                Settings.password = "pw"
                ' The wrong entry brings a message box, clears the box and leaves confirmation
                ' open; the right entry closes it with OK.
                Dim form As Info_Locker.Form1 = Started(
                    ("confirmation", Sub(f) Unlock(f, "wrong")),
                    Closed("MessageBoxForm"),
                    ("confirmation", Sub(f) Unlock(f, "pw")))
                Assert.True(form.Visible)
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub StartLoadsTheEncryptedEntriesOrElseThePlainFile()
        Run(Sub()
                File.WriteAllLines(DataFile, {"mail#secret#my mail", "bank#1234#pin"})
                ' The stale data.txt shows that the start prefers data_sec.dat, decrypting it in
                ' place of the plain file and deleting data.txt afterwards.
                Info_Locker.CryptoStuff.EncryptFile("pw", DataFile, SecureFile)
                File.WriteAllText(DataFile, "stale#old#entry")
                Dim form As Info_Locker.Form1 = Unlocked()
                Assert.Equal({"mail secret my mail", "bank 1234 pin"}, Rows(form))
                Assert.False(File.Exists(DataFile))
                form.Dispose()
            End Sub)
        ' Run has deleted data_sec.dat, so this start reads the plain data.txt and keeps it. "name
        ' only" has no "#", so it gets two empty fields and its joined row ends in two spaces.
        Run(Sub()
                File.WriteAllLines(DataFile, {"plain#value#read as it is", "name only"})
                Dim form As Info_Locker.Form1 = Unlocked()
                Assert.Equal({"plain value read as it is", "name only  "}, Rows(form))
                Assert.True(File.Exists(DataFile))
                form.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub AnotherPasswordDoesNotDecrypt()
        ' This test runs outside Run, so its Finally deletes the two files itself.
        File.WriteAllText(DataFile, "mail#secret#my mail")
        Try
            Info_Locker.CryptoStuff.EncryptFile("pw", DataFile, SecureFile)
            Assert.DoesNotContain("secret", File.ReadAllText(SecureFile))
            File.Delete(DataFile)
            ' Either outcome passes: a CryptographicException from the padding check is caught, or
            ' the decrypted text differs from the original.
            Info_Locker.CryptoStuff.DecryptFile("wrong", SecureFile, DataFile)
            Assert.NotEqual("mail#secret#my mail", File.ReadAllText(DataFile))
        Catch ex As CryptographicException
        Finally
            File.Delete(DataFile)
            File.Delete(SecureFile)
        End Try
    End Sub

    Private Shared Sub Choose(ByVal dialog As Info_Locker.newpass, ByVal password As String, ByVal again As String)
        dialog.TextBox1.Text = password
        dialog.TextBox2.Text = again
        ' OK either stores the password and closes the dialog, or shows the mismatch message box
        ' and leaves it open.
        dialog.OK_Button.PerformClick()
    End Sub
End Class
