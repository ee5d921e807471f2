Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own forms: each body runs on a new STA thread, so My.Forms makes fresh
''' forms for it, and starts from no password, no settings and no data files, and leaves none.
''' </summary>
Friend Module Program
    Friend ReadOnly Home As String = Redirected()
    Friend ReadOnly Settings As Info_Locker.My.MySettings = Info_Locker.My.MySettings.Default

    ''' <summary>data.txt, in a folder that is made anew when it is asked for.</summary>
    Friend ReadOnly Property DataFile As String
        Get
            Return FileIO.SpecialDirectories.CurrentUserApplicationData & "\data.txt"
        End Get
    End Property
    Friend ReadOnly SecureFile As String = FileIO.SpecialDirectories.AllUsersApplicationData & "\data_sec.dat"

    Friend Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        Try
            thread.Start()
            If Not thread.Join(60000) Then failure = New TimeoutException("A dialog was left open.")
        Finally
            File.Delete(SecureFile)
            If Directory.Exists(Home) Then Directory.Delete(Home, True)
            Settings.Reload()
        End Try
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Points Mono's folders for data.txt and the settings file at a folder that each run removes.</summary>
    Private Function Redirected() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "InfoLocker.Tests")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        Return folder
    End Function

    ''' <summary>Makes Form1 as My.Application does at the start and opens it, answering its dialogs.</summary>
    Friend Function Started(ParamArray steps() As (String, Action(Of Object))) As Info_Locker.Form1
        Dim app As New Info_Locker.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Info_Locker.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As Info_Locker.Form1 = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app)
        Answered(Sub() form.Show(), steps)
        Return form
    End Function

    Friend Function Unlocked() As Info_Locker.Form1
        Settings.password = "pw"
        Return Started(("confirmation", Sub(f) Unlock(f, "pw")))
    End Function

    Friend Sub Unlock(ByVal dialog As Info_Locker.confirmation, ByVal password As String)
        dialog.TextBox1.Text = password
        dialog.OK_Button.PerformClick()
    End Sub

    ''' <summary>Does what a user does, answering the dialogs it opens; fails if one of them did not open.</summary>
    Friend Sub Answered(ByVal action As Action, ParamArray steps() As (String, Action(Of Object)))
        Dim answers As New Answers(steps)
        action()
        answers.Dispose()
        Assert.Equal(0, answers.Left)
    End Sub

    Friend Function Closed(ByVal dialog As String) As (String, Action(Of Object))
        Return (dialog, Sub(f) f.Close())
    End Function

    Friend Function Rows(ByVal form As Info_Locker.Form1) As String()
        Return form.ListViewEx1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    Friend Sub Click(ByVal form As Info_Locker.Form1, ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub
End Module

''' <summary>
''' Answers the dialogs as they open, in turn: each step waits until the newest open dialog is
''' of the type it names. Left tells how many steps no dialog came for.
''' </summary>
Friend Class Answers
    Implements IDisposable
    Private ReadOnly steps As Queue(Of (Name As String, Act As Action(Of Object)))
    Private WithEvents Timer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Friend Sub New(ByVal steps() As (String, Action(Of Object)))
        Me.steps = New Queue(Of (Name As String, Act As Action(Of Object)))(steps)
    End Sub

    Friend ReadOnly Property Left As Integer
        Get
            Return steps.Count
        End Get
    End Property

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible And f.Modal)
        If steps.Count > 0 AndAlso top IsNot Nothing AndAlso top.GetType().Name = steps.Peek().Name Then
            top.BeginInvoke(steps.Dequeue().Act, top)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
