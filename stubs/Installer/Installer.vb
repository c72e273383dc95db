' Stand-in for NorroDex's installer, ProStartInstaller.msi, which is not to be had here. Mono
' opens a downloaded file with Process.Start only when it is a .NET program, and runs it; so the
' start serves this program under the installer's name. It records that it ran, in the log of
' the stand-ins in stubs/bin, and installs nothing.
Module Installer
    Sub Main(args As String())
        Dim log As String = If(Environment.GetEnvironmentVariable("NORRODEX_COMMAND_LOG"), "/tmp/norrodex-commands.log")
        IO.File.AppendAllText(log, "ProStartInstaller.msi " & String.Join(" ", args) & vbLf)
    End Sub
End Module
