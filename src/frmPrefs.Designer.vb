<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrefs
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Location = New System.Drawing.Point(12, 12)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(300, 23)
        Me.CheckBoxX1.TabIndex = 0
        Me.CheckBoxX1.Text = "Refresh the process list by hand only"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(12, 44)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(200, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Minutes between refreshes:"
        '
        'IntegerInput1
        '
        Me.IntegerInput1.Location = New System.Drawing.Point(218, 44)
        Me.IntegerInput1.MinValue = 1
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.Size = New System.Drawing.Size(94, 23)
        Me.IntegerInput1.TabIndex = 2
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(237, 80)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "Save"
        '
        'frmPrefs
        '
        Me.ClientSize = New System.Drawing.Size(324, 115)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.IntegerInput1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrefs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IntegerInput1 As DevComponents.Editors.IntegerInput
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
