''' <summary>The window, the tray menu and the System Review dialog.</summary>
Public Class WindowTests

    <Fact>
    Public Sub CloseHidesToTrayUntilExit()
        ShowTab(Function() Main.SuperTabItem1)
        Dim window As frmMain = Main
        ' With Settings.EX cleared, a shutdown close is not cancelled, while a plain Close
        ' afterwards leaves the window hidden but not disposed.
        Ui(Sub() Settings.EX = False)
        Dim logoff As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Fire("frmMain_FormClosing", logoff)
        Assert.False(logoff.Cancel)
        Ui(Sub() window.Close())
        ' Or is false only when the window is both hidden and still alive.
        Assert.False(Ui(Function() window.Visible Or window.IsDisposed))
        Fire("OpenNorroDexToolStripMenuItem_Click")
        Assert.True(Ui(Function() window.Visible))
        Ui(Sub() window.Hide())
        Fire("CheckForUpdatesToolStripMenuItem_Click")
        Assert.True(Ui(Function() window.Visible))
        ' Besides showing the window, the update menu item switches to the update tab.
        Assert.Same(window.SuperTabItem5, Ui(Function() window.SuperTabControl1.SelectedTab))
        ' Restart disposes the old form and hides its tray icon, so no stale icon stays behind.
        Restart()
        Assert.True(window.IsDisposed)
        Assert.False(window.NotifyIcon1.Visible)
    End Sub

    <Fact>
    Public Sub SystemReviewShowsThisComputer()
        ShowTab(Function() Main.SuperTabItem1)
        ' The click opens the review dialog, which is returned for inspection.
        Dim review As frmsReview = OpenDialog(Of frmsReview)("ButtonX8_Click")
        Dim text As String = Ui(Function() review.TextBoxX1.Text)
        Assert.Contains("Computer Name: " & Environment.MachineName, text)
        Assert.Contains("Processors: " & Environment.ProcessorCount, text)
        Assert.Contains("Logical Drives: " & String.Join(", ", IO.Directory.GetLogicalDrives()), text)
        ' Pressing ButtonX1 hides the dialog.
        CloseDialog(review, review.ButtonX1)
        Assert.False(Ui(Function() review.Visible))
    End Sub

End Class
