Public Class frmPrefs

    Private Sub frmPrefs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IntegerInput1.Value = My.Settings.procmautoum
    End Sub

    ''' <summary>
    ''' Checked means the list is refreshed by hand only. The minutes also go to the main form's
    ''' Label7, which Timer3 compares against.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        My.Settings.procmautou = Not CheckBoxX1.Checked
        My.Settings.procmautoum = IntegerInput1.Value
        My.Settings.Save()
        My.Settings.Reload()
        frmMain.Label7.Text = My.Settings.procmautoum
        Me.Close()
    End Sub

End Class
