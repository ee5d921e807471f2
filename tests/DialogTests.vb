''' <summary>
''' Checks the two information dialogs that the main form opens: the About menu item shows the
''' product name and version, and the Upgrade toolbar button shows the free-version offer. Each step
''' reads the dialog's label and then presses OK, so the click that opened it can return.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub AboutShowsTheNameAndVersionAndUpgradeShowsTheOffer()
        Run(Sub()
                Dim form As Info_Locker.Form1 = Unlocked()
                Dim about As String = Nothing
                Answered(Sub() form.MenuItem6.PerformClick(), ("abt", Sub(f As Info_Locker.abt)
                                                                          about = f.Label1.Text
                                                                          f.OK_Button.PerformClick()
                                                                      End Sub))
                Assert.Equal("Info Locker" & vbCrLf & "Version 1.0.0.0", about)
                Dim offer As String = Nothing
                ' A ToolBarButton has no PerformClick, so Click raises the toolbar's button-click
                ' handling by reflection.
                Answered(Sub() Click(form, form.ToolBarButton12), ("upgrade", Sub(f As Info_Locker.upgrade)
                                                                                  offer = f.Label1.Text
                                                                                  f.OK_Button.PerformClick()
                                                                              End Sub))
                Assert.Contains("free version", offer)
                form.Dispose()
            End Sub)
    End Sub
End Class
