''' <summary>The Drives tab: a chosen drive's details, and its menu.</summary>
Public Class DriveTests

    Private Shared ReadOnly Enter As New KeyEventArgs(Keys.Enter)

    Public Sub New()
        ShowTab(Function() Main.SuperTabItem3)
    End Sub

    Private Shared Function DetailsShown() As Boolean
        Return Ui(Function() {Main.LabelX8, Main.LabelX9, Main.LabelX11, Main.LabelX13, Main.LabelX14}.All(Function(l) l.Visible))
    End Function

    <Fact>
    Public Sub ChosenDriveShowsDetailsThenMarkHides()
        Ui(Sub() Main.ComboBoxEx2.SelectedItem = "/")
        Fire("ComboBoxEx2_KeyDown", Enter)
        Dim root As New IO.DriveInfo("/")
        Assert.True(DetailsShown())
        Assert.StartsWith("/", Ui(Function() Main.LabelX8.Text))
        Assert.Equal("Type: " & root.DriveType.ToString(), Ui(Function() Main.LabelX9.Text))
        Assert.Equal(Math.Round(root.TotalSize / 1024 / 1024 / 1024, 3) & "GB", Ui(Function() Main.LabelX13.Text))
        Assert.Matches("^[\d.]+GB$", Ui(Function() Main.LabelX11.Text))
        Assert.Equal(root.DriveFormat, Ui(Function() Main.LabelX14.Text))
        Assert.True(Ui(Function() Main.PictureBox3.Visible))
        Tick("DITIME_Tick", 80)
        Assert.False(Ui(Function() Main.PictureBox3.Visible Or Main.DITIME.Enabled))
    End Sub

    <Fact>
    Public Sub TypedDriveThatIsNotListedShowsOnlyTheMark()
        Ui(Sub()
               Main.ComboBoxEx2.SelectedIndex = -1
               Main.ComboBoxEx2.Text = "Z:\"
           End Sub)
        Fire("ComboBoxEx2_KeyDown", Enter)
        Assert.False(Ui(Function() Main.LabelX8.Visible Or Main.LabelX13.Visible))
        Assert.True(Ui(Function() Main.PictureBox3.Visible))
    End Sub

    <Fact>
    Public Sub MenuRefreshesDrivesAndClearsText()
        Ui(Sub() Main.ComboBoxEx2.Items.Clear())
        Fire("RefreshDrivesToolStripMenuItem_Click")
        Assert.Equal(IO.Directory.GetLogicalDrives(), Ui(Function() Main.ComboBoxEx2.Items.Cast(Of String)().ToArray()))
        Ui(Sub() Main.ComboBoxEx2.Text = "typed")
        Fire("ClearTextToolStripMenuItem_Click")
        Assert.Equal("", Ui(Function() Main.ComboBoxEx2.Text))
    End Sub

End Class
