''' <summary>The shutdown timer and folder watch, up to the notification and its answers.</summary>
Public Class ShutdownTests

    Private Shared ReadOnly log As String = IO.Path.Combine(IO.Path.GetTempPath(), "norrodex-commands.log")

    Public Sub New()
        Environment.SetEnvironmentVariable("NORRODEX_COMMAND_LOG", log)
        ShowTab(Function() Main.SuperTabItem6)
    End Sub

    Private Shared Function Notification() As frmNotif
        WaitFor(Function() Ui(Function() Application.OpenForms.OfType(Of frmNotif)().Any(Function(f) f.ntitleText.Text = "Shutdown Pending")))
        Return Ui(Function() Application.OpenForms.OfType(Of frmNotif)().First())
    End Function

    <Fact>
    Public Sub TimerReachesNotificationAndYesShutsDown()
        Ui(Sub() Main.IntegerInput1.Value = 0)
        Fire("ButtonX6_Click")
        Assert.True(Ui(Function() Main.IntegerInput1.Visible))
        Fire("ButtonX6_Click")
        Dim notif As frmNotif = Notification()
        Assert.Equal("Set", Ui(Function() Main.ButtonX6.Text))
        IO.File.Delete(log)
        Fire("nbtnYes_Click", target:=notif)
        ' Shell starts both commands without waiting, so their lines reach the log in either order.
        WaitFor(Function() IO.File.Exists(log) AndAlso {"taskkill /F /IM explorer.exe", "shutdown -s -f -t 00"}.All(Function(line) IO.File.ReadAllText(log).Contains(line)))
        Assert.True(Ui(Function() Settings.EX))
    End Sub

    <Fact>
    Public Sub TimerCancelStopsAndResets()
        Ui(Sub() Main.IntegerInput1.Value = 5)
        Fire("ButtonX6_Click")
        Fire("ButtonX6_Click")
        Assert.Equal("Cancel", Ui(Function() Main.ButtonX6.Text))
        Assert.True(Ui(Function() Main.timerTime.Enabled))
        Fire("ButtonX6_Click")
        Assert.Equal("Set", Ui(Function() Main.ButtonX6.Text))
        Assert.False(Ui(Function() Main.timerTime.Enabled Or Main.LabelX26.Visible))
    End Sub

    <Fact>
    Public Sub DeletedFileReachesNotificationAndNoStopsWatching()
        Dim watched As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "norrodex-watched")).FullName
        Dim doomed As String = IO.Path.Combine(watched, "doomed.txt")
        IO.File.WriteAllText(doomed, "")
        Ui(Sub()
               Main.fbdpcshutdown.SelectedPath = watched
               Main.SuperTabControl1.SelectedTab = Main.SuperTabItem1
           End Sub)
        Dim browser As Form = OpenDialog(Of Form)("ButtonX5_Click")
        Ui(Sub() browser.AcceptButton.PerformClick())
        WaitFor(Function() Ui(Function() Main.ButtonX5.Text) = "Cancel")
        Assert.Equal(watched, Ui(Function() Main.fswMonitor.Path))
        Assert.Equal("Monitoring Directory...", Ui(Function() Main.LabelX45.Text))
        IO.File.Delete(doomed)
        Dim notif As frmNotif = Notification()
        Assert.Same(Main.SuperTabItem6, Ui(Function() Main.SuperTabControl1.SelectedTab))
        Fire("nbtnNo_Click", target:=notif)
        Assert.Equal("Set", Ui(Function() Main.ButtonX5.Text))
        Assert.False(Ui(Function() Main.fswMonitor.EnableRaisingEvents))
    End Sub

End Class
