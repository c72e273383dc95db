' Runs the main window: closing to the tray, filling system information labels at startup, a
' process list, CPU and memory gauges, drive details, and launching programs, with remembered
' entries kept in My.Settings. Several timers each drive one part. Timer2 rebuilds the process
' list once per Start and then stops itself. GrabValue samples performance counters into the
' shared CPU, RAMVistaAnd7 and RAMXP values, and GrabSetup_Tick eases the progress bars toward
' them. procCacheClear, DITIME and STAT count up in a label's text and then hide a message or
' icon. The EX setting is written True by Exit and reset by Load, and FormClosing reads it to
' decide between hiding and closing; both closing paths clear URunning and call DNV.CancelAsync.
Imports System.Management
Imports System.IO
Imports System.Net
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

#Region "Form Events"
    ''' <summary>
    ''' EX is False unless Exit set it, so closing the window by hand only hides it to the tray;
    ''' a close for any other reason, such as logoff or shutdown, goes through. Loading resets EX
    ''' to False, so every run starts in hide-on-close mode.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.EX = False And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        Else
            ' On a real close, URunning is cleared and DNV is asked to cancel before the form
            ' goes, the same two steps the Exit menu item takes.
            URunning = False
            DNV.CancelAsync()
            e.Cancel = False
        End If
    End Sub
#End Region

#Region "Custom Functions"
    ''' <summary>
    ''' Returns the Name of the first video controller WMI reports with a non-empty name, or an
    ''' empty string when there are none. A ManagementException is shown in a message box and the
    ''' name found so far is returned. Any other exception reaches the caller, and at load the
    ''' caller blanks the label.
    ''' </summary>
    Private Function GetGraphicsCardName() As String
        Dim name As String = String.Empty
        Try
            Dim searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_VideoController")
            For Each obj As ManagementObject In searcher.Get()
                name = obj.GetPropertyValue("Name").ToString()
                If Not String.IsNullOrEmpty(name) Then
                    Exit For
                End If
            Next
        Catch ex As ManagementException
            MessageBox.Show(ex.Message)
        End Try
        Return name
    End Function
#End Region

#Region "Form Loading"
    ''' <summary>
    ''' The steps run in order inside one Try, so a failure skips every later step, including the
    ''' final tray text and the reset of the cursor. Timer2.Start queues one rebuild of the process
    ''' list, which runs on the next tick after loading returns.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            splOpen.Close()
            NotifyIcon1.Text = "Loading NorroDex..."
            ContextMenuStrip1.Enabled = False
            NotifyIcon1.Visible = True
            ' Label1 and Label2 receive the number 0, which late binding turns into the text "0".
            Label1.Text = 0
            Label2.Text = 0
            Timer2.Start()
            LabelX3.Text = "Last Entered: None"
            ListView1.Visible = True
            Bar2.Visible = True
            fswMonitor.EnableRaisingEvents = False
            fbdpcshutdown.SelectedPath = "C:\"
            Try
                LabelX23.Text = System.Environment.MachineName & " - " & My.Computer.Info.OSFullName & _
                System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString & ", " & _
                My.Computer.Info.OSPlatform
                LabelX31.Text = My.Computer.Info.OSFullName & System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString
                LabelX33.Text = My.Computer.Info.OSFullName & System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString
            Catch ex As Exception
                LabelX23.Text = ""
            End Try
            Try
                LabelX24.Text = GetGraphicsCardName()
            Catch ex As Exception
                LabelX24.Text = ""
            End Try
            ComboBoxEx1.Items.Clear()
            For Each ProcCache As String In My.Settings.procCache
                ComboBoxEx1.Items.Add(ProcCache)
            Next
            ' The preferences check box is the reverse of procmautou: it is checked when automatic
            ' mode is off and cleared when it is on.
            If Not My.Settings.procmautou = True Then
                frmPrefs.CheckBoxX1.Checked = True
            Else
                frmPrefs.CheckBoxX1.Checked = False
            End If
            status.Text = "Please Press Begin"
            subStatus.Text = ""
            ButtonX2.Text = "Begin"
            ButtonX2.Visible = True
            ButtonX7.Visible = False
            lblTimeCounted.Visible = False
            LabelX26.Visible = False
            LabelX26.Text = "0:0:0"
            LabelX3.Text = "Last Entered: " & My.Settings.le
            Label7.Text = My.Settings.procmautoum
            CircularProgress1.Visible = False
            CircularProgress1.Value = 0
            ' Saving EX as False here makes a later click on the window's close box hide it rather
            ' than end the program, until Exit sets EX again.
            My.Settings.EX = False
            My.Settings.Save()
            My.Settings.Reload()
            LabelX4.Text = My.Computer.Info.OSFullName & _
                System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString
            LabelX5.Text = "Logged In As " & System.Environment.UserName
            LabelX30.Text = "Logged In As " & System.Environment.UserName
            LabelX27.Text = "Logged In As " & System.Environment.UserName
            LabelX8.Visible = False
            LabelX9.Visible = False
            LabelX10.Visible = False
            LabelX11.Visible = False
            LabelX12.Visible = False
            LabelX13.Visible = False
            LabelX14.Visible = False
            LabelX15.Visible = False
            ' Fills the drive picker with the logical drive roots, such as "C:\", which the Enter
            ' handler passes to GetDriveInfo.
            ComboBoxEx2.Items.AddRange(Directory.GetLogicalDrives())
            SuperTabControl1.SelectedTab = SuperTabItem1
            ProgressBarX1.Minimum = 0
            ProgressBarX1.Maximum = 100
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            NotifyIcon1.Text = "NorroDex"
            ContextMenuStrip1.Enabled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' Close raises FormClosing, so unless EX is already True the form is only hidden. If
            ' loading fails before the end, the tray's text stays "Loading NorroDex...", and its
            ' menu is enabled here so that the program can still be opened or ended.
            ContextMenuStrip1.Enabled = True
            ' Close runs FormClosing first, and the error box is shown only after it returns.
            Me.Close()
            MessageBox.Show("An Error Occured While Loading NorroDex. " & vbNewLine & "Detailed Description: " & ex.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Control Events"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each Proc As System.Windows.Forms.ListViewItem In ListView1.SelectedItems
            Process.GetProcessById(CInt(Proc.Tag)).Kill()
            Timer2.Start()
        Next
    End Sub

    ''' <summary>
    ''' Memory is shown in megabytes rounded to three places, so 8589934592 bytes is shown as
    ''' "8192MB". Each tick also keeps Timer3 running only while procmautou is True, so a changed
    ''' setting takes effect within one tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LabelX20.Text = "Total: " & Math.Round(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024, 3) & "MB"
        LabelX21.Text = "Available: " & Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024, 3) & "MB"
        If Not My.Settings.procmautou Then
            Timer3.Enabled = False
        Else
            Timer3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the process list once and, in automatic mode, turns Timer3 on. It never turns
    ''' Timer3 off; Timer1 does that when the setting is off.
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Timer2.Start()
        If My.Settings.procmautou = True Then
            Timer3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from a fresh snapshot of processes. BeginUpdate and EndUpdate stop the
    ''' list from redrawing for each row.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ListView1.BeginUpdate()
        Dim Process1 As Process
        ' counter counts only the rows actually added, so skipping an ended process never moves
        ' the sub-items onto the wrong row.
        Dim counter As Integer = 0
        ListView1.Items.Clear()
        Dim cp = Process.GetProcesses(My.Computer.Name)
        For index = 0 To cp.Length - 1
            Process1 = cp(index)
            Dim name As String
            Try
                name = Process1.ProcessName
            Catch ex As InvalidOperationException
                ' The process has ended since the list was taken; it is left out.
                Continue For
            End Try
            ListView1.Items.Add(name)
            ' Private memory is shown in kilobytes with grouping and no decimals; 10485760 bytes
            ' becomes 10240, shown as "10,240".
            ListView1.Items(counter).SubItems.Add(FormatNumber(Math.Round(Process1.PrivateMemorySize64 / 1024), 0))
            ListView1.Items(counter).SubItems.Add(Process1.Responding)
            ListView1.Items(counter).SubItems.Add(Process1.MachineName)
            ' The process Id is kept in the row's Tag so that later actions on a row can find the
            ' process without matching its name.
            ListView1.Items(counter).Tag = Process1.Id
            counter += 1
        Next
        LabelItem1.Text = "Process Count: " & ListView1.Items.Count
        ListView1.EndUpdate()
        My.Settings.BeginTime = Now
        My.Settings.Save()
        My.Settings.Reload()
        ' Stopping here makes each Timer2.Start give exactly one refresh, with no repeating.
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Empties the remembered program list, both in the drop-down and in settings, and resets the
    ''' last-entered text. It then starts procCacheClear to hide the status message after a delay.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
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

    Private Sub procCacheClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles procCacheClear.Tick
        ' The label's text is the counter: late binding converts it to a number, adds 0.1 and
        ' writes it back, and the timer stops once the text compares equal to 2. Starting from
        ' "0000", the first tick gives 0.1.
        Label3.Text += 0.1
        If Label3.Text = 2 Then
            LabelX6.Text = "Finished Clearing Cache"
            LabelX6.Visible = False
            procCacheClear.Stop()
            Label3.Text = "0000"
        End If
    End Sub

    ''' <summary>
    ''' On Enter, the details of the selected drive are shown with a check icon. If reading the
    ''' drive throws, for instance when no item is selected or the drive is not ready, the detail
    ''' labels are hidden and an X icon is shown. Both paths restart DITIME, which hides the icon
    ''' later.
    ''' </summary>
    Private Sub ComboBoxEx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim clsDriveCheck As DriveInfo = My.Computer.FileSystem.GetDriveInfo(ComboBoxEx2.SelectedItem)
                If clsDriveCheck.VolumeLabel = "" Then
                    LabelX8.Text = clsDriveCheck.Name
                Else
                    LabelX8.Text = clsDriveCheck.Name & " """ & clsDriveCheck.VolumeLabel & """"
                End If
                LabelX9.Text = "Type: " & clsDriveCheck.DriveType.ToString
                ' Sizes are in gigabytes to three places; 500107862016 bytes gives 465.761GB.
                LabelX11.Text = Math.Round((clsDriveCheck.AvailableFreeSpace / 1024 / 1024 / 1024), 3) & "GB"
                LabelX13.Text = Math.Round((clsDriveCheck.TotalSize / 1024 / 1024 / 1024), 3) & "GB"
                LabelX14.Text = clsDriveCheck.DriveFormat
                LabelX8.Visible = True
                LabelX9.Visible = True
                LabelX10.Visible = True
                LabelX11.Visible = True
                LabelX12.Visible = True
                LabelX13.Visible = True
                LabelX14.Visible = True
                LabelX15.Visible = True
                PictureBox3.Image = My.Resources.NorroDex_Check_Icon
                PictureBox3.Visible = True
                ' The drive list is read again on each Enter, so drives added since loading
                ' appear.
                ComboBoxEx2.Items.Clear()
                ComboBoxEx2.Items.AddRange(Directory.GetLogicalDrives())
                Label4.Text = "0000"
                DITIME.Start()
                ' SuppressKeyPress keeps the Enter key from also reaching the combo box.
                e.SuppressKeyPress = True
            Catch ex As Exception
                LabelX8.Visible = False
                LabelX9.Visible = False
                LabelX10.Visible = False
                LabelX11.Visible = False
                LabelX12.Visible = False
                LabelX13.Visible = False
                LabelX14.Visible = False
                LabelX15.Visible = False
                PictureBox3.Image = My.Resources.NorroDex_X_Icon
                PictureBox3.Visible = True
                Label4.Text = "0000"
                DITIME.Start()
                e.SuppressKeyPress = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Counts up in Label4's text the same way procCacheClear_Tick does, and hides the drive icon
    ''' when the text compares equal to 8.
    ''' </summary>
    Private Sub DITIME_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DITIME.Tick
        Label4.Text += 0.1
        If Label4.Text = 8 Then
            PictureBox3.Visible = False
            DITIME.Stop()
            Label4.Text = "0000"
        End If
    End Sub

    ''' <summary>
    ''' Windows version 6.0 or 6.1 uses the Vista/7 counter. Only its second reading is kept, which
    ''' overwrites the first. That reading is divided by total memory in megabytes and turned into a
    ''' used percentage: a reading of 2048 against 8192 MB gives 100 - 25 = 75. Any other version
    ''' stores the XP counter's value as it is.
    ''' </summary>
    Private Sub GrabValue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrabValue.Tick
        CPU = PerformanceCounterCPUTotal.NextValue
        If System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString() = "6.0" Then
            RAMVistaAnd7 = PerformanceCounterRAMVistaAnd7.NextValue
            RAMVistaAnd7 = 100 - (PerformanceCounterRAMVistaAnd7.NextValue / (Convert.ToInt32(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024))) * 100
        ElseIf System.Environment.OSVersion.Version.Major.ToString & "." & System.Environment.OSVersion.Version.Minor.ToString = "6.1" Then
            RAMVistaAnd7 = PerformanceCounterRAMVistaAnd7.NextValue
            RAMVistaAnd7 = 100 - (PerformanceCounterRAMVistaAnd7.NextValue / (Convert.ToInt32(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024))) * 100
        Else
            RAMXP = PerformanceCounterRamXP.NextValue
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves each bar at most one point toward its target, so the gauges glide instead of
    ''' jumping. With the bar at 40 and CPU at 43.7, the bar becomes 41.
    ''' </summary>
    Private Sub GrabSetup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrabSetup.Tick
        If ProgressBarX1.Value < CPU Then
            ProgressBarX1.Value += 1
        ElseIf ProgressBarX1.Value > CPU Then
            ProgressBarX1.Value -= 1
        End If
        LabelX17.Text = "Usage Level: " & ProgressBarX1.Value.ToString & "%"

        Dim OSMajor As String = System.Environment.OSVersion.Version.Major.ToString
        Dim OSMinor As String = System.Environment.OSVersion.Version.Minor.ToString

        ' The memory bar follows the same version test as GrabValue_Tick, so it reads the value
        ' that method filled for this system.
        If OSMajor & "." & OSMinor = "6.0" Then
            If ProgressBarX2.Value < RAMVistaAnd7 Then
                ProgressBarX2.Value += 1
            ElseIf ProgressBarX2.Value > RAMVistaAnd7 Then
                ProgressBarX2.Value -= 1
            End If
            LabelX19.Text = "Usage Level: " & ProgressBarX2.Value.ToString & "%"
        ElseIf OSMajor & "." & OSMinor = "6.1" Then
            If ProgressBarX2.Value < RAMVistaAnd7 Then
                ProgressBarX2.Value += 1
            ElseIf ProgressBarX2.Value > RAMVistaAnd7 Then
                ProgressBarX2.Value -= 1
            End If
            LabelX19.Text = "Usage Level: " & ProgressBarX2.Value.ToString & "%"
        Else
            If ProgressBarX2.Value < RAMXP Then
                ProgressBarX2.Value += 1
            ElseIf ProgressBarX2.Value > RAMXP Then
                ProgressBarX2.Value -= 1
            End If
            LabelX19.Text = "Usage Level: " & ProgressBarX2.Value.ToString & "%"
        End If

        ' A CPU bar at 65 percent or more turns its label red; below that the label is black.
        If ProgressBarX1.Value >= 65 Then
            LabelX17.ForeColor = Color.Red
        Else
            LabelX17.ForeColor = Color.Black
        End If
        ' Usage of 65 percent or more turns the label red, the same rule as the CPU label.
        If ProgressBarX2.Value >= 65 Then
            LabelX19.ForeColor = Color.Red
        Else
            LabelX19.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' On Enter, the typed text is passed to Process.Start. Only a start that does not throw adds
    ''' the text to the saved cache and the drop-down, once each, and records it as last entered.
    ''' Success and failure both clear the box and show a check or X icon until STAT hides it.
    ''' </summary>
    Private Sub ComboBoxEx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Process.Start(ComboBoxEx1.Text)
                If Not My.Settings.procCache.Contains(ComboBoxEx1.Text) Then
                    My.Settings.procCache.Add(ComboBoxEx1.Text)
                End If
                If Not ComboBoxEx1.Items.Contains(ComboBoxEx1.Text) Then
                    ComboBoxEx1.Items.Add(ComboBoxEx1.Text)
                End If
                My.Settings.le = ComboBoxEx1.Text
                My.Settings.Save()
                My.Settings.Reload()
                LabelX3.Text = "Last Entered: " & My.Settings.le
                ComboBoxEx1.Text = ""
                Label5.Text = "0000"
                PictureBox2.Image = My.Resources.NorroDex_Check_Icon
                PictureBox2.Visible = True
                STAT.Start()
            Catch ex As Exception
                ComboBoxEx1.Text = ""
                Label5.Text = "0000"
                PictureBox2.Image = My.Resources.NorroDex_X_Icon
                PictureBox2.Visible = True
                STAT.Start()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Counts up in Label5's text like the other countdown timers, and hides the launch icon when
    ''' the text compares equal to 8. ButtonX1 and the Enter handler both reset and start it.
    ''' </summary>
    Private Sub STAT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STAT.Tick
        Label5.Text += 0.1
        If Label5.Text = 8 Then
            PictureBox2.Visible = False
            STAT.Stop()
            Label5.Text = "0000"
        End If
    End Sub

    ''' <summary>
    ''' Launches a file chosen in a dialog; Process.Start with only a file name goes through the
    ''' shell, so a file that is not a program opens in the program associated with its type.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim OFD As New OpenFileDialog
        OFD.Title = "NorroDex"
        OFD.FileName = ""
        OFD.Filter = "All Files(*.*)|*.*|Programs(*.exe)|*.exe"
        If OFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                If OFD.CheckFileExists Then
                    Process.Start(OFD.FileName)
                    Label5.Text = "0000"
                    PictureBox2.Image = My.Resources.NorroDex_Check_Icon
                    PictureBox2.Visible = True
                    STAT.Start()
                Else
                    Label5.Text = "0000"
                    PictureBox2.Image = My.Resources.NorroDex_X_Icon
                    PictureBox2.Visible = True
                    STAT.Start()
                End If
            Catch ex As Exception
                Label5.Text = "0000"
                PictureBox2.Image = My.Resources.NorroDex_X_Icon
                PictureBox2.Visible = True
                STAT.Start()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Brings the window back after FormClosing has hidden it to the tray.
    ''' </summary>
    Private Sub OpenNorroDexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNorroDexToolStripMenuItem.Click
        Me.Show()
    End Sub

    ''' <summary>
    ''' EX is saved as True before Close, so FormClosing lets this close go through instead of
    ''' hiding the window. The tray icon is hidden first so that it does not stay in the
    ''' notification area after the program ends.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        My.Settings.EX = True
        My.Settings.Save()
        My.Settings.Reload()
        NotifyIcon1.Visible = False
        URunning = False
        DNV.CancelAsync()
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SuperTabControl1.SelectedTab = SuperTabItem5
    End Sub

    ''' <summary>
    ''' Shows the window, which may be hidden in the tray, and selects the same tab that ButtonX4
    ''' opens.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Me.Show()
        SuperTabControl1.SelectedTab = SuperTabItem5
    End Sub
#End Region

End Class
