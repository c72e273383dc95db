Imports System.IO
Imports System.Net

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    ''' <summary>
    ''' Each tick compares the time since BeginTime with the interval text shown in Label7. Elapsed
    ''' time is written as unpadded minutes and seconds, so 2 minutes 5 seconds reads "2:5". With
    ''' Label7 at "2", the text first starts with "2" at "2:0". The process list is then refreshed
    ''' and the count starts again from zero. Timer1_Tick turns this timer on and off from
    ''' procmautou.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The interval is forced to the smallest value on every tick, so the prefix match is
        ' checked as often as the timer can fire.
        Timer3.Interval = 1
        Dim span As TimeSpan
        span = Now.Subtract(My.Settings.BeginTime)
        Label6.Text = span.Minutes & ":" & span.Seconds()
        If Label6.Text.StartsWith(Label7.Text) Then
            ' Timer2 is a one-shot refresh, so starting it here causes exactly one new fill of
            ' ListView1 on its next tick.
            Timer2.Start()
            ' Resetting BeginTime at once sets the elapsed text back to "0:0". Without this, ticks
            ' during the rest of the matching second would start the refresh again. Save and
            ' Reload keep the stored value the same as the one in use.
            My.Settings.BeginTime = Now
            My.Settings.Save()
            My.Settings.Reload()
            Exit Sub
        End If
    End Sub
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' The dialog is modal, so the main form waits until preferences are closed.
        ' frmPrefs.CheckBoxX1 was set from procmautou during loading.
        frmPrefs.ShowDialog()
    End Sub

    Private Sub ClearCacheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCacheToolStripMenuItem.Click
        ' PerformClick runs ButtonX3_Click, so the menu item and the button share one
        ' cache-clearing path.
        ButtonX3.PerformClick()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        ComboBoxEx1.Text = ""
    End Sub

    Private Sub ClearTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTextToolStripMenuItem.Click
        ComboBoxEx2.Text = ""
    End Sub

    Private Sub RefreshDrivesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDrivesToolStripMenuItem.Click
        Try
            ComboBoxEx2.Items.Clear()
            ComboBoxEx2.Items.AddRange(IO.Directory.GetLogicalDrives())
        Catch ex As Exception
            ComboBoxEx2.Text = "Refresh Failed"
        End Try
    End Sub

    Private Sub WhatsNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhatsNewToolStripMenuItem.Click
        ' These steps repeat ButtonX3_Click: the cache list and the stored last entry are emptied
        ' and saved, then procCacheClear hides LabelX6 again after 20 ticks.
        LabelX6.Text = "Clearing Cache..."
        LabelX6.Visible = True
        ComboBoxEx1.Items.Clear()
        My.Settings.procCache.Clear()
        My.Settings.le = "None"
        LabelX3.Text = "Last Entered: None"
        My.Settings.Save()
        My.Settings.Reload()
        Label3.Text = "0000"
        procCacheClear.Start()
    End Sub
    ''' <summary>
    ''' The button's caption is the update tab's state. "Begin" checks the version, "Download" asks
    ''' for confirmation, "Ok" starts the download and "Install" runs the installer. " Ok " with
    ''' spaces returns to "Begin". The two OK captions differ only by spaces, and that keeps a
    ''' finished check apart from a confirmed download.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Try
            ' URunning must be True while the update tab is in use, or DNV_DownloadFileCompleted
            ' ignores the result.
            URunning = True
            subStatus.Text = ""
            If ButtonX2.Text = "Begin" Then
                status.Text = "Searching For New Version..."
                ButtonX2.Visible = False
                ' This download is synchronous, so the window stops responding until the text
                ' arrives. A network error goes to the outer catch and shows the problem state.
                Dim latestVersion = CV.DownloadString("http://software.example/ProStartVersion.txt")
                ' The match is a substring test. Any text without the installed version string
                ' counts as a newer release, and that text is shown in subStatus.
                If latestVersion.Contains("5.1.1") Then
                    status.Text = "Latest Version Installed"
                    ' The spaced caption sends the next click to the reset branch instead of the
                    ' download branch.
                    ButtonX2.Text = " Ok "
                    ButtonX2.Visible = True
                    Exit Sub
                Else
                    status.Text = "New Version Available For Download"
                    subStatus.Text = latestVersion
                    ButtonX2.Text = "Download"
                    ButtonX2.Visible = True
                End If
            ElseIf ButtonX2.Text = "Download" Then
                subStatus.Text = ""
                status.Text = "Download Will Now Begin"
                ButtonX2.Text = "Ok"
                ButtonX2.Visible = True
                ButtonX7.Text = "Cancel"
                ButtonX7.Visible = True
            ElseIf ButtonX2.Text = "Ok" Then
                ButtonX2.Visible = False
                ButtonX7.Visible = False
                status.Text = "Preparing To Download New Version..."
                ' filedirText keeps the installer path between clicks. The "Install" branch starts
                ' this path and the " Ok " branch deletes the file at the same place.
                filedirText.Text = My.Computer.FileSystem.SpecialDirectories.Desktop & "/ProStartInstaller.msi"

                CircularProgress1.Value = 0
                CircularProgress1.Maximum = 100
                CircularProgress1.Visible = True
                subStatus.Text = "0MB of 0MB"
                ' The call returns at once. Progress and the result arrive later through the DNV
                ' handlers below.
                DNV.DownloadFileAsync(New Uri("http://software.example/ProStartInstaller.msi"), filedirText.Text)
            ElseIf ButtonX2.Text = "Install" Then
                ButtonX2.Visible = False
                ButtonX7.Visible = False
                CircularProgress1.Visible = False
                subStatus.Text = ""
                status.Text = "Closing NorroDex..."
                ' End stops the whole program right after the installer is started.
                System.Diagnostics.Process.Start(filedirText.Text)
                End
            ElseIf ButtonX2.Text = " Ok " Then
                status.Text = "Please Press Begin"
                subStatus.Text = ""
                CircularProgress1.Visible = False
                ButtonX2.Visible = True
                ButtonX2.Text = "Begin"
                ButtonX7.Visible = False
                URunning = True
                Try
                    ' Deleting a file that does not exist throws, and the empty catch ignores it,
                    ' so a reset with no download still works.
                    Kill(My.Computer.FileSystem.SpecialDirectories.Desktop & "/ProStartInstaller.msi")

                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ' Any failure leaves the spaced " Ok " caption, so the next click resets the tab to
            ' "Begin".
            ButtonX2.Visible = True
            ButtonX2.Text = " Ok "
            ButtonX7.Visible = False
            subStatus.Text = ""
            status.Text = "A Problem Occured"
            CircularProgress1.Value = 0
        End Try

    End Sub

    Private Sub DNV_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles DNV.DownloadFileCompleted
        ' Closing or Exit sets URunning to False before CancelAsync, so the completion raised by
        ' that cancel changes nothing on screen.
        If Not URunning = True Then
            Exit Sub
        End If
        SuperTabControl1.SelectedTab = SuperTabItem5
        ' The form may be hidden in the tray, so it is shown and switched to the update tab to
        ' present the result.
        Me.Show()
        If e.Cancelled Or e.Error IsNot Nothing Then
            ' A failed or cancelled download leaves no installer to offer.
            ButtonX2.Text = " Ok "
            ButtonX2.Visible = True
            subStatus.Text = ""
            status.Text = "A Problem Occured"
            Exit Sub
        End If
        subStatus.Text = "Would you like to close and install new version?"
        status.Text = "Download Completed"

        ' "Install" runs the saved installer, and "Later" (ButtonX7) only resets the tab and keeps
        ' the file.
        ButtonX2.Text = "Install"
        ButtonX2.Visible = True
        ButtonX7.Text = "Later"
        ButtonX7.Visible = True
    End Sub

    ''' <summary>
    ''' The ring follows ProgressPercentage, which stays within the 0 to 100 range set before the
    ''' download. The sizes are in MB to two decimals. For example, 5,242,880 bytes of 10,485,760
    ''' reads "5MB of 10MB".
    ''' </summary>
    Private Sub DNV_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles DNV.DownloadProgressChanged
        Try
            CircularProgress1.Value = e.ProgressPercentage
            status.Text = CircularProgress1.Value.ToString & "% Finished Downloading..."
            subStatus.Text = (Math.Round((e.BytesReceived / 1024 / 1024), 2) & "MB of ") & (Math.Round((e.TotalBytesToReceive / 1024 / 1024), 2)) & "MB"
        Catch ex As Exception
            CircularProgress1.Visible = False
            ButtonX2.Visible = True
            ' Cancelling raises DownloadFileCompleted with Cancelled set, and that handler shows
            ' the problem state.
            DNV.CancelAsync()
        End Try

    End Sub

    ''' <summary>
    ''' The time-based shutdown trigger takes two clicks on "Set". The first click shows
    ''' IntegerInput1 for the minute value, and the second starts counting and changes the caption
    ''' to "Cancel". ButtonX5 stays disabled meanwhile, so only one trigger is armed at a time.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If ButtonX6.Text = "Set" Then
            If LabelX37.Visible = True Then
                LabelX37.Visible = False
                LabelX40.Visible = True
                IntegerInput1.Visible = True
                ButtonX5.Enabled = False
            Else
                ButtonX5.Enabled = False
                ButtonX6.Text = "Cancel"
                ' timerTime measures elapsed time from StartTime, so a new count always starts at
                ' zero.
                StartTime = Now
                timerTime.Interval = 1
                LabelX40.Visible = False
                LabelX26.Text = "0:0:0"
                IntegerInput1.Visible = False
                lblTimeCounted.Visible = True
                LabelX26.Visible = True
                timerTime.Start()

            End If
        Else
            timerTime.Stop()
            LabelX26.Text = "0:0:0"
            lblTimeCounted.Visible = False
            LabelX26.Visible = False
            IntegerInput1.Visible = False
            LabelX40.Visible = False
            LabelX37.Visible = True
            ButtonX6.Text = "Set"
            ButtonX6.Enabled = True
            ButtonX5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The directory-based trigger watches the chosen folder and reacts when a file in it is
    ''' deleted. ButtonX6 is disabled while this is armed.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If ButtonX5.Text = "Set" Then
            LabelX38.Visible = False
            LabelX45.Text = "Select A Directory..."
            LabelX45.Visible = True
            ButtonX6.Enabled = False
            If fbdpcshutdown.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Setting a path the watcher does not accept throws, and the catch restores
                    ' the idle "Set" state.
                    fswMonitor.Path = fbdpcshutdown.SelectedPath
                Catch ex As Exception
                    MessageBox.Show("The directory you selected is invalid. Please select a different Directory.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    fswMonitor.EnableRaisingEvents = False
                    fbdpcshutdown.SelectedPath = "C:\"
                    LabelX45.Visible = False
                    LabelX38.Visible = True
                    ButtonX5.Text = "Set"
                    ButtonX6.Enabled = True
                    Exit Sub
                End Try
                LabelX45.Text = "Monitoring Directory..."
                ButtonX5.Text = "Cancel"
                ' Events are enabled only after the path has been accepted, so the watcher never
                ' runs on a rejected folder.
                fswMonitor.EnableRaisingEvents = True
            Else
                LabelX45.Visible = False
                LabelX38.Visible = True
                ButtonX5.Text = "Set"
                ButtonX5.Enabled = True
                ButtonX6.Enabled = True
            End If
        Else
            fswMonitor.EnableRaisingEvents = False
            fbdpcshutdown.SelectedPath = "C:\"
            LabelX45.Visible = False
            LabelX38.Visible = True
            ButtonX5.Text = "Set"
            ButtonX6.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Elapsed time reads "minutes:seconds:milliseconds" without padding. The trigger fires when
    ''' that text starts with the chosen value. For example, a value of 3 first matches at "3:0:…".
    ''' </summary>
    Private Sub timerTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerTime.Tick
        Try
            Dim span As TimeSpan
            span = Now.Subtract(StartTime)
            LabelX26.Text = span.Minutes & ":" & span.Seconds & ":" & span.Milliseconds

            If LabelX26.Text.StartsWith(CStr(IntegerInput1.Value)) Then
                frmNotif.Visible = False
                ' An open notification is closed first, so only one shutdown prompt is shown at a
                ' time.
                frmNotif.Close()
                lblTimeCounted.Visible = False
                LabelX26.Visible = False
                LabelX37.Visible = True
                ButtonX6.Text = "Set"
                ButtonX6.Enabled = True
                ButtonX5.Enabled = True
                LabelX26.Text = "0:0:0"
                ' The timer stops before the sound plays. WaitToComplete holds the window until
                ' the sound ends, and the prompt then appears.
                timerTime.Stop()
                My.Computer.Audio.Play(My.Resources.microwave_oven_timer_1, AudioPlayMode.WaitToComplete)
                My.Computer.Audio.Stop()
                frmNotif.ntitleText.Text = "Shutdown Pending"
                frmNotif.ndescText.Text = "The shutdown timer you set has finished. Would you like to shutdown your computer now?"
                frmNotif.Show()
            End If
        Catch ex As Exception
            frmNotif.Visible = False
            frmNotif.Close()
            lblTimeCounted.Visible = False
            LabelX26.Visible = False
            LabelX37.Visible = True
            ButtonX6.Text = "Set"
            ButtonX6.Enabled = True
            ButtonX5.Enabled = True
            LabelX26.Text = "0:0:0"
            timerTime.Stop()
            MessageBox.Show("A problem occured while proccessing your request. Please try again later.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub fswMonitor_Deleted(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswMonitor.Deleted
        Try
            frmNotif.Visible = False
            frmNotif.Close()
            ' Watching stops at the first deletion, so each arming gives one notification.
            fswMonitor.EnableRaisingEvents = False
            SuperTabControl1.SelectedTab = SuperTabItem6
            frmNotif.ntitleText.Text = "Shutdown Pending"
            frmNotif.ndescText.Text = "A file in the directory you selected was deleted. Would you like to shutdown your computer now?"
            frmNotif.Show()
        Catch ex As Exception
            fswMonitor.EnableRaisingEvents = False
            fbdpcshutdown.SelectedPath = "C:\"
            LabelX45.Visible = False
            LabelX38.Visible = True
            ButtonX5.Text = "Set"
            ButtonX6.Enabled = True
            MessageBox.Show("A problem occured while proccessing your request. Please try again later.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The Cancel and Later captions both lead here, and the tab goes back to "Begin". URunning
    ''' stays True, so a later download result is still shown.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        status.Text = "Please Press Begin"
        subStatus.Text = ""
        CircularProgress1.Visible = False
        ButtonX2.Visible = True
        ButtonX2.Text = "Begin"
        ButtonX7.Visible = False
        URunning = True
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ' The review dialog is modal and blocks the main form until it closes.
        frmsReview.ShowDialog()
    End Sub

End Class
