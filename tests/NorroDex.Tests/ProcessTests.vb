''' <summary>The Process Manager tab: the list, its automatic refresh and the launcher.</summary>
Public Class ProcessTests

    Private Shared ReadOnly Enter As New KeyEventArgs(Keys.Enter)

    Public Sub New()
        ShowTab(Function() Main.SuperTabItem2)
    End Sub

    <Fact>
    Public Sub RefreshFillsListWithMemoryInKilobytes()
        Ui(Sub() Main.ListView1.Items.Clear())
        Fire("ButtonItem4_Click")
        WaitFor(Function() Ui(Function() Not Main.Timer2.Enabled))
        Dim rows = Ui(Function() Main.ListView1.Items.Cast(Of ListViewItem)().ToList())
        Assert.Equal("Process Count: " & rows.Count, Ui(Function() Main.LabelItem1.Text))
        Dim own As ListViewItem = rows.First(Function(r) r.Text = Process.GetCurrentProcess().ProcessName)
        Assert.Matches("^\d{1,3}(,\d{3})*$", own.SubItems(1).Text)
        Assert.Equal(4, own.SubItems.Count)
    End Sub

    <Fact>
    Public Sub EndingSelectedProcessStopsIt()
        Dim program As String = IO.Path.Combine(IO.Path.GetTempPath(), "norrodex-end")
        IO.File.Copy("/bin/sleep", program, True)
        Dim child As Process = Process.Start(program, "60")
        Fire("ButtonItem4_Click")
        WaitFor(Function() Ui(Function() Not Main.Timer2.Enabled))
        Ui(Sub() Main.ListView1.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "norrodex-end").Selected = True)
        Fire("ButtonItem3_Click")
        Assert.True(child.WaitForExit(10000))
    End Sub

    <Fact>
    Public Sub PreferencesTurnAutomaticRefreshOnAndOff()
        For Each byHand As Boolean In {False, True}
            Dim prefs As frmPrefs = OpenDialog(Of frmPrefs)("ButtonItem1_Click")
            Ui(Sub()
                   prefs.CheckBoxX1.Checked = byHand
                   prefs.IntegerInput1.Value = 3
               End Sub)
            CloseDialog(prefs, prefs.ButtonX1)
            Fire("Timer1_Tick")
            Assert.Equal(Not byHand, Ui(Function() Settings.procmautou))
            Assert.Equal(Not byHand, Ui(Function() Main.Timer3.Enabled))
            Assert.Equal("3", Ui(Function() Main.Label7.Text))
        Next
        Ui(Sub()
               Settings.procmautou = True
               Settings.procmautoum = 1
           End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticRefreshWaitsForTheMinutes()
        Ui(Sub() Main.Label7.Text = "3")
        For Each minutes As Integer In {1, 3}
            Ui(Sub() Settings.BeginTime = Now.AddMinutes(-minutes))
            Fire("Timer3_Tick")
            Assert.Equal(minutes = 3, Ui(Function() Main.Timer2.Enabled))
        Next
        Assert.True(Now.Subtract(Ui(Function() Settings.BeginTime)).TotalSeconds < 5)
        Ui(Sub() Main.Label7.Text = Settings.procmautoum)
    End Sub

    <Fact>
    Public Sub LauncherStartsProgramAndCachesItOnce()
        For Each attempt As Integer In {1, 2}
            Ui(Sub() Main.ComboBoxEx1.Text = "true")
            Fire("ComboBoxEx1_KeyDown", Enter)
        Next
        Assert.Equal(1, Ui(Function() Main.ComboBoxEx1.Items.Cast(Of String)().Count(Function(i) i = "true")))
        Assert.Contains("true", Ui(Function() Settings.procCache.Cast(Of String)().ToList()))
        Assert.Equal("Last Entered: true", Ui(Function() Main.LabelX3.Text))
        Assert.Equal("", Ui(Function() Main.ComboBoxEx1.Text))

        Ui(Sub() Main.ComboBoxEx1.Text = "no-such-program-norrodex")
        Fire("ComboBoxEx1_KeyDown", Enter)
        Assert.DoesNotContain("no-such-program-norrodex", Ui(Function() Main.ComboBoxEx1.Items.Cast(Of String)().ToList()))
        Assert.DoesNotContain("no-such-program-norrodex", Ui(Function() Settings.procCache.Cast(Of String)().ToList()))
        Assert.True(Ui(Function() Main.PictureBox2.Visible))
        Tick("STAT_Tick", 80)
        Assert.False(Ui(Function() Main.PictureBox2.Visible Or Main.STAT.Enabled))
    End Sub

    <Fact>
    Public Sub ClearingEmptiesCacheFromButtonAndMenus()
        For Each handler As String In {"ButtonX3_Click", "ClearCacheToolStripMenuItem_Click", "WhatsNewToolStripMenuItem_Click"}
            Ui(Sub()
                   Main.ComboBoxEx1.Items.Add("true")
                   Settings.procCache.Add("true")
               End Sub)
            Fire(handler)
            Assert.Equal(0, Ui(Function() Main.ComboBoxEx1.Items.Count))
            Assert.Equal(0, Ui(Function() Settings.procCache.Count))
            Assert.Equal("Last Entered: None", Ui(Function() Main.LabelX3.Text))
        Next
        Assert.True(Ui(Function() Main.LabelX6.Visible))
        Tick("procCacheClear_Tick", 20)
        Assert.False(Ui(Function() Main.LabelX6.Visible Or Main.procCacheClear.Enabled))
        Ui(Sub() Main.ComboBoxEx1.Text = "typed")
        Fire("ClearToolStripMenuItem_Click")
        Assert.Equal("", Ui(Function() Main.ComboBoxEx1.Text))
    End Sub

End Class
