''' <summary>
''' Restarts the app and checks the main form's starting status, tray text, context menu and drive
''' list on the UI thread, then waits for the process list to fill and expects this test process in
''' it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartLoadsMainFormToItsEnd()
        Restart()
        Ui(Sub()
               Assert.Equal("Please Press Begin", Main.status.Text)
               Assert.Equal("NorroDex", Main.NotifyIcon1.Text)
               Assert.True(Main.ContextMenuStrip1.Enabled)
               Assert.Contains("/", Main.ComboBoxEx2.Items.Cast(Of String)())
           End Sub)
        WaitFor(Function() Ui(Function() Main.ListView1.Items.Count) > 0)
        Dim names = Ui(Function() Main.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList())
        Assert.Contains(Process.GetCurrentProcess().ProcessName, names)
    End Sub

End Class
