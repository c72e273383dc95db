Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.ColumnHeader1 = New ColumnHeader()
        Me.ColumnHeader2 = New ColumnHeader()
        Me.ColumnHeader3 = New ColumnHeader()
        Me.ColumnHeader4 = New ColumnHeader()
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.PictureBox1 = New PictureBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ListView1 = New ListView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox2 = New PictureBox()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.Label6 = New Label()
        Me.Label7 = New Label()
        Me.Label3 = New Label()
        Me.Label5 = New Label()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PictureBox3 = New PictureBox()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.Label4 = New Label()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBarX2 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.status = New DevComponents.DotNetBar.LabelX()
        Me.subStatus = New DevComponents.DotNetBar.LabelX()
        Me.CircularProgress1 = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.filedirText = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PictureBox5 = New PictureBox()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.lblTimeCounted = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ReflectionImage3 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox4 = New PictureBox()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Timer1 = New Timer(Me.components)
        Me.Timer2 = New Timer(Me.components)
        Me.Timer3 = New Timer(Me.components)
        Me.procCacheClear = New Timer(Me.components)
        Me.DITIME = New Timer(Me.components)
        Me.STAT = New Timer(Me.components)
        Me.GrabValue = New Timer(Me.components)
        Me.GrabSetup = New Timer(Me.components)
        Me.timerTime = New Timer(Me.components)
        Me.PerformanceCounterCPUTotal = New System.Diagnostics.PerformanceCounter()
        Me.PerformanceCounterRAMVistaAnd7 = New System.Diagnostics.PerformanceCounter()
        Me.PerformanceCounterRamXP = New System.Diagnostics.PerformanceCounter()
        Me.NotifyIcon1 = New NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New ContextMenuStrip(Me.components)
        Me.OpenNorroDexToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.WhatsNewToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.ExitToolStripMenuItem = New ToolStripMenuItem()
        Me.ContextMenuStrip2 = New ContextMenuStrip(Me.components)
        Me.ClearCacheToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.ClearToolStripMenuItem = New ToolStripMenuItem()
        Me.ContextMenuStrip3 = New ContextMenuStrip(Me.components)
        Me.ClearTextToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.RefreshDrivesToolStripMenuItem = New ToolStripMenuItem()
        Me.fbdpcshutdown = New FolderBrowserDialog()
        Me.fswMonitor = New System.IO.FileSystemWatcher()
        CType(Me.PerformanceCounterCPUTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerformanceCounterRAMVistaAnd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerformanceCounterRamXP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuspendLayout()
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Dock = DockStyle.Fill
        Me.SuperTabControlPanel1.Controls.Add(Me.ReflectionLabel1)
        Me.SuperTabControlPanel1.Controls.Add(Me.PictureBox1)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX1)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX4)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX5)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX4)
        Me.SuperTabControlPanel1.Controls.Add(Me.ButtonX8)
        Me.SuperTabControlPanel1.Controls.Add(Me.ShapeContainer1)
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.Text = "Home"
        Me.SuperTabControlPanel2.Controls.Add(Me.Bar2)
        Me.SuperTabControlPanel2.Controls.Add(Me.ListView1)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX2)
        Me.SuperTabControlPanel2.Controls.Add(Me.ComboBoxEx1)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX1)
        Me.SuperTabControlPanel2.Controls.Add(Me.ButtonX3)
        Me.SuperTabControlPanel2.Controls.Add(Me.PictureBox2)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX3)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label1)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label2)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label6)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label7)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label3)
        Me.SuperTabControlPanel2.Controls.Add(Me.Label5)
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.Text = "Process Manager"
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel3.Controls.Add(Me.ComboBoxEx2)
        Me.SuperTabControlPanel3.Controls.Add(Me.PictureBox3)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX9)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX10)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX11)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX12)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX13)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX15)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX14)
        Me.SuperTabControlPanel3.Controls.Add(Me.Label4)
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.Text = "Drives"
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX16)
        Me.SuperTabControlPanel4.Controls.Add(Me.ProgressBarX1)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX17)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX18)
        Me.SuperTabControlPanel4.Controls.Add(Me.ProgressBarX2)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX19)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX20)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX21)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX22)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX23)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX24)
        Me.SuperTabControlPanel4.Controls.Add(Me.ShapeContainer2)
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.Text = "Performance"
        Me.SuperTabControlPanel5.Controls.Add(Me.ReflectionImage1)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX28)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX29)
        Me.SuperTabControlPanel5.Controls.Add(Me.status)
        Me.SuperTabControlPanel5.Controls.Add(Me.subStatus)
        Me.SuperTabControlPanel5.Controls.Add(Me.CircularProgress1)
        Me.SuperTabControlPanel5.Controls.Add(Me.ButtonX2)
        Me.SuperTabControlPanel5.Controls.Add(Me.ButtonX7)
        Me.SuperTabControlPanel5.Controls.Add(Me.filedirText)
        Me.SuperTabControlPanel5.Controls.Add(Me.PictureBox5)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX32)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX31)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX30)
        Me.SuperTabControlPanel5.Controls.Add(Me.ShapeContainer3)
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.Text = "Updates"
        Me.SuperTabControlPanel6.Controls.Add(Me.ReflectionImage2)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX35)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX37)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX40)
        Me.SuperTabControlPanel6.Controls.Add(Me.IntegerInput1)
        Me.SuperTabControlPanel6.Controls.Add(Me.lblTimeCounted)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX26)
        Me.SuperTabControlPanel6.Controls.Add(Me.ButtonX6)
        Me.SuperTabControlPanel6.Controls.Add(Me.ReflectionImage3)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX36)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX38)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX45)
        Me.SuperTabControlPanel6.Controls.Add(Me.ButtonX5)
        Me.SuperTabControlPanel6.Controls.Add(Me.PictureBox4)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX39)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX33)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX27)
        Me.SuperTabControlPanel6.Controls.Add(Me.LabelX34)
        Me.SuperTabControlPanel6.Controls.Add(Me.ShapeContainer4)
        Me.SuperTabItem6.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem6.Text = "Shutdown"
        Me.Bar2.Items.AddRange(New ToolStripItem() {Me.LabelItem1, Me.ButtonItem4, Me.ButtonItem1, Me.LabelItem2, Me.LabelItem3})
        Me.LabelItem1.Text = "Process Count: 0"
        Me.ButtonItem4.Text = "Refresh"
        Me.ButtonItem1.Text = "Preferences"
        Me.ColumnHeader1.Text = "Process Name"
        Me.ColumnHeader1.Width = 220
        Me.ColumnHeader2.Text = "Memory (KB)"
        Me.ColumnHeader2.Width = 120
        Me.ColumnHeader3.Text = "Responding"
        Me.ColumnHeader3.Width = 100
        Me.ColumnHeader4.Text = "Machine"
        Me.ColumnHeader4.Width = 150
        Me.ReflectionLabel1.Font = New Font("Segoe UI", 24.0!, FontStyle.Bold)
        Me.ReflectionLabel1.Location = New Point(20, 15)
        Me.ReflectionLabel1.Size = New Size(300, 50)
        Me.ReflectionLabel1.Text = "NorroDex"
        Me.PictureBox1.Location = New Point(540, 15)
        Me.PictureBox1.Size = New Size(64, 64)
        Me.LabelX1.Location = New Point(20, 75)
        Me.LabelX1.Size = New Size(580, 23)
        Me.LabelX1.Text = "Welcome to NorroDex, your system utility."
        Me.LabelX4.Location = New Point(20, 110)
        Me.LabelX4.Size = New Size(580, 23)
        Me.LabelX5.Location = New Point(20, 135)
        Me.LabelX5.Size = New Size(580, 23)
        Me.ButtonX4.Location = New Point(20, 180)
        Me.ButtonX4.Size = New Size(140, 30)
        Me.ButtonX4.Text = "Check For Updates"
        Me.ButtonX8.Location = New Point(170, 180)
        Me.ButtonX8.Size = New Size(140, 30)
        Me.ButtonX8.Text = "System Review"
        Me.ListView1.Columns.AddRange(New ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New Point(6, 31)
        Me.ListView1.Size = New Size(612, 255)
        Me.ListView1.View = View.Details
        Me.LabelX2.Location = New Point(6, 292)
        Me.LabelX2.Size = New Size(300, 23)
        Me.LabelX2.Text = "Run A Program:"
        Me.ComboBoxEx1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ComboBoxEx1.Location = New Point(6, 317)
        Me.ComboBoxEx1.Size = New Size(370, 23)
        Me.ButtonX1.Location = New Point(382, 316)
        Me.ButtonX1.Size = New Size(75, 25)
        Me.ButtonX1.Text = "Browse..."
        Me.ButtonX3.Location = New Point(463, 316)
        Me.ButtonX3.Size = New Size(90, 25)
        Me.ButtonX3.Text = "Clear Cache"
        Me.PictureBox2.Location = New Point(560, 318)
        Me.PictureBox2.Size = New Size(20, 20)
        Me.LabelX3.Location = New Point(6, 345)
        Me.LabelX3.Size = New Size(300, 23)
        Me.LabelX3.Text = "Last Entered: None"
        Me.LabelX6.Location = New Point(312, 345)
        Me.LabelX6.Size = New Size(200, 23)
        Me.LabelX6.Visible = False
        Me.Label1.Location = New Point(6, 370)
        Me.Label1.Size = New Size(40, 13)
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        Me.Label2.Location = New Point(56, 370)
        Me.Label2.Size = New Size(40, 13)
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        Me.Label6.Location = New Point(106, 370)
        Me.Label6.Size = New Size(40, 13)
        Me.Label6.Text = "0"
        Me.Label6.Visible = False
        Me.Label7.Location = New Point(156, 370)
        Me.Label7.Size = New Size(40, 13)
        Me.Label7.Text = "0"
        Me.Label7.Visible = False
        Me.Label3.Location = New Point(206, 370)
        Me.Label3.Size = New Size(40, 13)
        Me.Label3.Text = "0000"
        Me.Label3.Visible = False
        Me.Label5.Location = New Point(256, 370)
        Me.Label5.Size = New Size(40, 13)
        Me.Label5.Text = "0000"
        Me.Label5.Visible = False
        Me.LabelX7.Location = New Point(20, 20)
        Me.LabelX7.Size = New Size(200, 23)
        Me.LabelX7.Text = "Select A Drive And Press Enter:"
        Me.ComboBoxEx2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ComboBoxEx2.Location = New Point(20, 45)
        Me.ComboBoxEx2.Size = New Size(250, 23)
        Me.PictureBox3.Location = New Point(280, 47)
        Me.PictureBox3.Size = New Size(20, 20)
        Me.LabelX8.Location = New Point(20, 85)
        Me.LabelX8.Size = New Size(400, 23)
        Me.LabelX9.Location = New Point(20, 110)
        Me.LabelX9.Size = New Size(400, 23)
        Me.LabelX10.Location = New Point(20, 135)
        Me.LabelX10.Size = New Size(100, 23)
        Me.LabelX10.Text = "Free Space:"
        Me.LabelX11.Location = New Point(130, 135)
        Me.LabelX11.Size = New Size(200, 23)
        Me.LabelX12.Location = New Point(20, 160)
        Me.LabelX12.Size = New Size(100, 23)
        Me.LabelX12.Text = "Total Size:"
        Me.LabelX13.Location = New Point(130, 160)
        Me.LabelX13.Size = New Size(200, 23)
        Me.LabelX15.Location = New Point(20, 185)
        Me.LabelX15.Size = New Size(100, 23)
        Me.LabelX15.Text = "Format:"
        Me.LabelX14.Location = New Point(130, 185)
        Me.LabelX14.Size = New Size(200, 23)
        Me.Label4.Location = New Point(20, 220)
        Me.Label4.Size = New Size(40, 13)
        Me.Label4.Text = "0000"
        Me.Label4.Visible = False
        Me.LabelX16.Location = New Point(20, 20)
        Me.LabelX16.Size = New Size(60, 23)
        Me.LabelX16.Text = "CPU"
        Me.ProgressBarX1.Location = New Point(90, 20)
        Me.ProgressBarX1.Size = New Size(400, 23)
        Me.LabelX17.Location = New Point(500, 20)
        Me.LabelX17.Size = New Size(120, 23)
        Me.LabelX17.Text = "Usage Level: 0%"
        Me.LabelX18.Location = New Point(20, 60)
        Me.LabelX18.Size = New Size(60, 23)
        Me.LabelX18.Text = "RAM"
        Me.ProgressBarX2.Location = New Point(90, 60)
        Me.ProgressBarX2.Size = New Size(400, 23)
        Me.LabelX19.Location = New Point(500, 60)
        Me.LabelX19.Size = New Size(120, 23)
        Me.LabelX19.Text = "Usage Level: 0%"
        Me.LabelX20.Location = New Point(90, 90)
        Me.LabelX20.Size = New Size(200, 23)
        Me.LabelX20.Text = "Total:"
        Me.LabelX21.Location = New Point(300, 90)
        Me.LabelX21.Size = New Size(200, 23)
        Me.LabelX21.Text = "Available:"
        Me.LabelX22.Location = New Point(20, 140)
        Me.LabelX22.Size = New Size(580, 23)
        Me.LabelX22.Text = "System Information"
        Me.LabelX23.Location = New Point(20, 165)
        Me.LabelX23.Size = New Size(580, 23)
        Me.LabelX24.Location = New Point(20, 190)
        Me.LabelX24.Size = New Size(580, 23)
        Me.ReflectionImage1.Location = New Point(20, 20)
        Me.ReflectionImage1.Size = New Size(64, 64)
        Me.LabelX28.Location = New Point(100, 20)
        Me.LabelX28.Size = New Size(400, 23)
        Me.LabelX28.Text = "NorroDex Updates"
        Me.LabelX29.Location = New Point(100, 45)
        Me.LabelX29.Size = New Size(400, 23)
        Me.LabelX29.Text = "Installed Version: 5.1.1"
        Me.status.Location = New Point(20, 110)
        Me.status.Size = New Size(580, 23)
        Me.status.TextAlignment = StringAlignment.Center
        Me.subStatus.Location = New Point(20, 135)
        Me.subStatus.Size = New Size(580, 23)
        Me.subStatus.TextAlignment = StringAlignment.Center
        Me.CircularProgress1.Location = New Point(210, 165)
        Me.CircularProgress1.Size = New Size(200, 23)
        Me.ButtonX2.Location = New Point(230, 200)
        Me.ButtonX2.Size = New Size(75, 25)
        Me.ButtonX2.Text = "Begin"
        Me.ButtonX7.Location = New Point(315, 200)
        Me.ButtonX7.Size = New Size(75, 25)
        Me.ButtonX7.Text = "Cancel"
        Me.filedirText.Location = New Point(20, 240)
        Me.filedirText.Size = New Size(300, 23)
        Me.filedirText.Visible = False
        Me.PictureBox5.Location = New Point(20, 290)
        Me.PictureBox5.Size = New Size(48, 48)
        Me.LabelX32.Location = New Point(80, 280)
        Me.LabelX32.Size = New Size(300, 23)
        Me.LabelX32.Text = "Your System:"
        Me.LabelX31.Location = New Point(80, 305)
        Me.LabelX31.Size = New Size(520, 23)
        Me.LabelX30.Location = New Point(80, 330)
        Me.LabelX30.Size = New Size(520, 23)
        Me.ReflectionImage2.Location = New Point(20, 15)
        Me.ReflectionImage2.Size = New Size(48, 48)
        Me.LabelX35.Location = New Point(80, 15)
        Me.LabelX35.Size = New Size(300, 23)
        Me.LabelX35.Text = "Shutdown After A Set Time"
        Me.LabelX37.Location = New Point(80, 40)
        Me.LabelX37.Size = New Size(400, 23)
        Me.LabelX37.Text = "Shut down the computer after a number of minutes."
        Me.LabelX40.Location = New Point(80, 40)
        Me.LabelX40.Size = New Size(60, 23)
        Me.LabelX40.Text = "Minutes:"
        Me.LabelX40.Visible = False
        Me.IntegerInput1.Location = New Point(145, 40)
        Me.IntegerInput1.Size = New Size(80, 23)
        Me.IntegerInput1.Visible = False
        Me.lblTimeCounted.Location = New Point(240, 40)
        Me.lblTimeCounted.Size = New Size(100, 23)
        Me.lblTimeCounted.Text = "Time Counted:"
        Me.lblTimeCounted.Visible = False
        Me.LabelX26.Location = New Point(345, 40)
        Me.LabelX26.Size = New Size(120, 23)
        Me.LabelX26.Text = "0:0:0"
        Me.LabelX26.Visible = False
        Me.ButtonX6.Location = New Point(500, 40)
        Me.ButtonX6.Size = New Size(75, 25)
        Me.ButtonX6.Text = "Set"
        Me.ReflectionImage3.Location = New Point(20, 95)
        Me.ReflectionImage3.Size = New Size(48, 48)
        Me.LabelX36.Location = New Point(80, 95)
        Me.LabelX36.Size = New Size(300, 23)
        Me.LabelX36.Text = "Shutdown When A File Is Deleted"
        Me.LabelX38.Location = New Point(80, 120)
        Me.LabelX38.Size = New Size(400, 23)
        Me.LabelX38.Text = "Shut down the computer when a file in a folder is deleted."
        Me.LabelX45.Location = New Point(80, 120)
        Me.LabelX45.Size = New Size(400, 23)
        Me.LabelX45.Visible = False
        Me.ButtonX5.Location = New Point(500, 120)
        Me.ButtonX5.Size = New Size(75, 25)
        Me.ButtonX5.Text = "Set"
        Me.PictureBox4.Location = New Point(20, 290)
        Me.PictureBox4.Size = New Size(48, 48)
        Me.LabelX39.Location = New Point(80, 255)
        Me.LabelX39.Size = New Size(300, 23)
        Me.LabelX39.Text = "Your System:"
        Me.LabelX33.Location = New Point(80, 280)
        Me.LabelX33.Size = New Size(520, 23)
        Me.LabelX27.Location = New Point(80, 305)
        Me.LabelX27.Size = New Size(520, 23)
        Me.LabelX34.Location = New Point(80, 330)
        Me.LabelX34.Size = New Size(520, 23)
        Me.LabelX34.Text = "The computer is shut down at once when you answer Yes."
        Me.ShapeContainer1.Dock = DockStyle.Fill
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.LineShape1.X1 = 20
        Me.LineShape1.X2 = 600
        Me.LineShape1.Y1 = 170
        Me.LineShape1.Y2 = 170
        Me.ShapeContainer2.Dock = DockStyle.Fill
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape3})
        Me.LineShape2.X1 = 20
        Me.LineShape2.X2 = 600
        Me.LineShape2.Y1 = 125
        Me.LineShape2.Y2 = 125
        Me.LineShape3.X1 = 20
        Me.LineShape3.X2 = 600
        Me.LineShape3.Y1 = 225
        Me.LineShape3.Y2 = 225
        Me.ShapeContainer3.Dock = DockStyle.Fill
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4})
        Me.LineShape4.X1 = 20
        Me.LineShape4.X2 = 600
        Me.LineShape4.Y1 = 270
        Me.LineShape4.Y2 = 270
        Me.ShapeContainer4.Dock = DockStyle.Fill
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5})
        Me.LineShape5.X1 = 20
        Me.LineShape5.X2 = 600
        Me.LineShape5.Y1 = 80
        Me.LineShape5.Y2 = 80
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.Timer2.Interval = 100
        Me.Timer3.Interval = 1000
        Me.procCacheClear.Interval = 100
        Me.DITIME.Interval = 100
        Me.STAT.Interval = 100
        Me.GrabValue.Enabled = True
        Me.GrabValue.Interval = 1000
        Me.GrabSetup.Enabled = True
        Me.GrabSetup.Interval = 10
        Me.timerTime.Interval = 1
        Me.PerformanceCounterCPUTotal.CategoryName = "Processor"
        Me.PerformanceCounterCPUTotal.CounterName = "% Processor Time"
        Me.PerformanceCounterCPUTotal.InstanceName = "_Total"
        Me.PerformanceCounterRAMVistaAnd7.CategoryName = "Memory"
        Me.PerformanceCounterRAMVistaAnd7.CounterName = "Available MBytes"
        Me.PerformanceCounterRamXP.CategoryName = "Memory"
        Me.PerformanceCounterRamXP.CounterName = "% Committed Bytes In Use"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.OpenNorroDexToolStripMenuItem, Me.ToolStripSeparator1, Me.WhatsNewToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.OpenNorroDexToolStripMenuItem.Text = "Open NorroDex"
        Me.WhatsNewToolStripMenuItem.Text = "Clear Launcher Cache"
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.ContextMenuStrip2.Items.AddRange(New ToolStripItem() {Me.ClearCacheToolStripMenuItem, Me.ToolStripSeparator4, Me.ClearToolStripMenuItem})
        Me.ClearCacheToolStripMenuItem.Text = "Clear Cache"
        Me.ClearToolStripMenuItem.Text = "Clear Text"
        Me.ContextMenuStrip3.Items.AddRange(New ToolStripItem() {Me.ClearTextToolStripMenuItem, Me.ToolStripSeparator5, Me.RefreshDrivesToolStripMenuItem})
        Me.ClearTextToolStripMenuItem.Text = "Clear Text"
        Me.RefreshDrivesToolStripMenuItem.Text = "Refresh Drives"
        Me.fswMonitor.SynchronizingObject = Me
        Me.ClientSize = New Size(640, 430)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "NorroDex"
        CType(Me.PerformanceCounterCPUTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerformanceCounterRAMVistaAnd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerformanceCounterRamXP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents procCacheClear As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxEx2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DITIME As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProgressBarX2 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GrabValue As System.Windows.Forms.Timer
    Friend WithEvents GrabSetup As System.Windows.Forms.Timer
    Friend WithEvents PerformanceCounterCPUTotal As System.Diagnostics.PerformanceCounter
    Friend WithEvents PerformanceCounterRAMVistaAnd7 As System.Diagnostics.PerformanceCounter
    Friend WithEvents PerformanceCounterRamXP As System.Diagnostics.PerformanceCounter
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents STAT As System.Windows.Forms.Timer

End Class
