''' <summary>
''' Shows a notification form that slides into the bottom-right corner of the primary screen and
''' offers a yes or no choice about shutting down. Yes stores EX as True, ends explorer.exe and
''' forces an immediate shutdown. No, or a click on LabelX1, stores EX as False and resets frmMain's
''' folder watcher, folder path and controls. Each path saves the setting before acting and then
''' closes this form.
''' </summary>
Public Class frmNotif

    Private Sub frmNotif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting at the full working-area width puts the form's left edge just past the right
        ' side of the screen.
        Dim nxPosition As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim nyPosition As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height

        ' Steps the left edge one pixel at a time from the screen's right edge until the form sits
        ' flush right, with its top nyPosition keeping it on the working area's bottom. Example: a
        ' 1920-wide working area and a 374-wide form give 374 steps, ending at 1546.
        While (nxPosition <> Screen.PrimaryScreen.WorkingArea.Width - Me.Width)
            nxPosition -= 1
            Me.Location = New Point(nxPosition, nyPosition)
        End While

    End Sub

    Private Sub LabelX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.Click
        My.Settings.EX = False
        ' Save writes EX to disk before anything else runs, and Reload then rereads the stored
        ' values.
        My.Settings.Save()
        My.Settings.Reload()
        ' Stops frmMain's watcher from raising events.
        frmMain.fswMonitor.EnableRaisingEvents = False
        frmMain.fbdpcshutdown.SelectedPath = "C:\"
        frmMain.LabelX45.Visible = False
        frmMain.LabelX38.Visible = True
        frmMain.ButtonX5.Text = "Set"
        frmMain.ButtonX6.Enabled = True
        Me.Close()
    End Sub

    Private Sub LabelX1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.MouseEnter
        ' Hover highlight, undone on MouseLeave.
        LabelX1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub LabelX1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.MouseLeave
        LabelX1.ForeColor = Color.MediumBlue
    End Sub

    Private Sub nbtnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbtnYes.Click
        My.Settings.EX = True
        My.Settings.Save()
        My.Settings.Reload()
        ' The /F switch force-ends every explorer.exe process. Both commands run hidden, and Shell
        ' returns without waiting for them to finish.
        Shell("taskkill /F /IM explorer.exe", AppWinStyle.Hide)
        ' The -s switch shuts down, -f forces running programs to close, and -t 00 gives no delay.
        Shell("shutdown -s -f -t 00", AppWinStyle.Hide)
        Me.Close()
    End Sub

    Private Sub nbtnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbtnNo.Click
        ' Same steps as LabelX1_Click.
        My.Settings.EX = False
        My.Settings.Save()
        My.Settings.Reload()
        frmMain.fswMonitor.EnableRaisingEvents = False
        frmMain.fbdpcshutdown.SelectedPath = "C:\"
        frmMain.LabelX45.Visible = False
        frmMain.LabelX38.Visible = True
        frmMain.ButtonX5.Text = "Set"
        frmMain.ButtonX6.Enabled = True
        Me.Close()
    End Sub

End Class
