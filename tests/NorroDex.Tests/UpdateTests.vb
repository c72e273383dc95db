Imports UpdateServer

''' <summary>The update check against the stand-in update server, reached through http_proxy.</summary>
Public Class UpdateTests

    ''' <summary>
    ''' Created once per test class under the temp folder; each test writes ProStartVersion.txt and
    ''' the installer here for the server to hand out.
    ''' </summary>
    Private Shared ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "norrodex-updates")).FullName
    ''' <summary>
    ''' Not ReadOnly because UnreachableServerShowsProblem stops this server and puts a new one on
    ''' the same port in its place.
    ''' </summary>
    Private Shared server As FolderServer = Serve(0)
    Private Shared ReadOnly installer As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "ProStartInstaller.msi")

    Private Shared Function Serve(port As Integer) As FolderServer
        Dim started As New FolderServer(folder, port)
        started.Start()
        ' Set after Start so that the port read back from the started server is the one in the
        ' address; every later app request goes through it.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & started.Port)
        Return started
    End Function

    ''' <summary>
    ''' Asserting the caption before clicking makes each step also confirm that the button reached
    ''' the expected state, where " Ok " with spaces differs from "Ok".
    ''' </summary>
    Private Shared Sub Press(text As String)
        Assert.Equal(text, Ui(Function() Main.ButtonX2.Text))
        Fire("ButtonX2_Click")
    End Sub

    ''' <summary>
    ''' Joining with "|" lets one assert cover both labels; an empty subStatus leaves a trailing
    ''' "|", as in "Please Press Begin|".
    ''' </summary>
    Private Shared Function Status() As String
        Return Ui(Function() Main.status.Text & "|" & Main.subStatus.Text)
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so this reset click runs before every test and
    ''' returns the button to "Begin".
    ''' </summary>
    Public Sub New()
        Fire("ButtonX7_Click")
    End Sub

    <Fact>
    Public Sub NewVersionDownloadsToDesktopThenLaterResets()
        IO.File.WriteAllText(IO.Path.Combine(folder, "ProStartVersion.txt"), "5.2.0")
        ' Values cycle through 0 to 250, so index 251 holds 0 again; the byte-for-byte compare
        ' below then catches a shifted or truncated download.
        Dim bytes As Byte() = Enumerable.Range(0, 300000).Select(Function(i) CByte(i Mod 251)).ToArray()
        IO.File.WriteAllBytes(IO.Path.Combine(folder, "ProStartInstaller.msi"), bytes)
        Press("Begin")
        Assert.Equal("New Version Available For Download|5.2.0", Status())
        Press("Download")
        Assert.Equal("Download Will Now Begin|", Status())
        Press("Ok")
        ' The download finishes in the background, so the test polls until the status reports
        ' completion.
        WaitFor(Function() Status().StartsWith("Download Completed|"))
        Assert.Equal("Install", Ui(Function() Main.ButtonX2.Text))
        Assert.Equal(bytes, IO.File.ReadAllBytes(installer))
        Fire("ButtonX7_Click")
        Assert.Equal("Please Press Begin|", Status())
        Assert.Equal("Begin", Ui(Function() Main.ButtonX2.Text))
    End Sub

    <Fact>
    Public Sub LatestVersionThenOkRemovesInstaller()
        IO.File.WriteAllText(IO.Path.Combine(folder, "ProStartVersion.txt"), "NorroDex 5.1.1")
        ' A leftover file on the desktop lets the test prove that pressing " Ok " after the
        ' latest-version result deletes the installer.
        IO.File.WriteAllText(installer, "left over")
        Press("Begin")
        Assert.Equal("Latest Version Installed|", Status())
        Press(" Ok ")
        Assert.Equal("Please Press Begin|", Status())
        Assert.False(IO.File.Exists(installer))
    End Sub

    <Fact>
    Public Sub FailedDownloadShowsProblem()
        IO.File.WriteAllText(IO.Path.Combine(folder, "ProStartVersion.txt"), "5.2.0")
        ' With no installer on the server the download fails after "Ok" has been pressed.
        IO.File.Delete(IO.Path.Combine(folder, "ProStartInstaller.msi"))
        Press("Begin")
        Press("Download")
        Press("Ok")
        ' The button becomes visible again only once the download attempt has ended, which makes
        ' it the signal to wait for.
        WaitFor(Function() Ui(Function() Main.ButtonX2.Visible))
        Assert.Equal("A Problem Occured|", Status())
        Assert.Equal(" Ok ", Ui(Function() Main.ButtonX2.Text))
    End Sub

    <Fact>
    Public Sub UnreachableServerShowsProblem()
        ' The port is kept so that Finally can restart the server where later tests expect it,
        ' even when an assert fails.
        Dim port As Integer = server.Port
        server.Stop()
        Try
            Press("Begin")
            Assert.Equal("A Problem Occured|", Status())
            Assert.Equal(" Ok ", Ui(Function() Main.ButtonX2.Text))
        Finally
            server = Serve(port)
        End Try
    End Sub

End Class
