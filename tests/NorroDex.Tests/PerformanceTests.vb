''' <summary>The Performance tab's gauges and memory labels.</summary>
Public Class PerformanceTests

    Private Shared Sub SetReading(name As String, value As Integer)
        GetType(frmMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Main, value)
    End Sub

    <Fact>
    Public Sub GaugesStepTowardReadingAndTurnRedAt65()
        Ui(Sub()
               Main.GrabValue.Stop()
               Main.GrabSetup.Stop()
           End Sub)
        Fire("GrabValue_Tick")
        Assert.InRange(CInt(GetType(frmMain).GetField("CPU", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Main)), 0, 100)
        For Each name As String In {"CPU", "RAMXP", "RAMVistaAnd7"}
            SetReading(name, 70)
        Next
        Ui(Sub()
               Main.ProgressBarX1.Value = 64
               Main.ProgressBarX2.Value = 64
           End Sub)
        Fire("GrabSetup_Tick")
        Assert.Equal("Usage Level: 65%", Ui(Function() Main.LabelX17.Text))
        Assert.Equal(65, Ui(Function() Main.ProgressBarX2.Value))
        Assert.Equal(Drawing.Color.Red, Ui(Function() Main.LabelX17.ForeColor))
        Assert.Equal(Drawing.Color.Red, Ui(Function() Main.LabelX19.ForeColor))
        SetReading("CPU", 0)
        Fire("GrabSetup_Tick")
        Assert.Equal(64, Ui(Function() Main.ProgressBarX1.Value))
        Assert.Equal(Drawing.Color.Black, Ui(Function() Main.LabelX17.ForeColor))
        Ui(Sub()
               Main.GrabValue.Start()
               Main.GrabSetup.Start()
           End Sub)
    End Sub

    <Fact>
    Public Sub MemoryLabelsShowMegabytes()
        Fire("Timer1_Tick")
        Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo()
        Assert.Equal("Total: " & Math.Round(info.TotalPhysicalMemory / 1024 / 1024, 3) & "MB", Ui(Function() Main.LabelX20.Text))
        Assert.Matches("^Available: [\d.]+MB$", Ui(Function() Main.LabelX21.Text))
    End Sub

End Class
