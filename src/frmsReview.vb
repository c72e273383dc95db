Public Class frmsReview

    ''' <summary>
    ''' The review is read again each time the dialog is shown.
    ''' </summary>
    Private Sub frmsReview_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Exit Sub
        End If
        TextBoxX1.Text = "Computer Name: " & System.Environment.MachineName & vbNewLine & _
            "Operating System: " & My.Computer.Info.OSFullName & vbNewLine & _
            "User: " & System.Environment.UserName & vbNewLine & _
            "Processors: " & System.Environment.ProcessorCount & vbNewLine & _
            "Total Physical Memory: " & Math.Round(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024, 3) & "MB" & vbNewLine & _
            "Available Physical Memory: " & Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024, 3) & "MB" & vbNewLine & _
            "Logical Drives: " & String.Join(", ", System.IO.Directory.GetLogicalDrives())
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

End Class
