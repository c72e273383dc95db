<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotif
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotif))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ntitleText = New DevComponents.DotNetBar.LabelX()
        Me.ndescText = New DevComponents.DotNetBar.LabelX()
        Me.nbtnYes = New DevComponents.DotNetBar.ButtonX()
        Me.nbtnNo = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(374, 154)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.White
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderColor = System.Drawing.Color.MediumBlue
        Me.RectangleShape1.CornerRadius = 8
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.White
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(3, 4)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.SelectionColor = System.Drawing.Color.MediumBlue
        Me.RectangleShape1.Size = New System.Drawing.Size(365, 146)
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.MediumBlue
        Me.LabelX1.Location = New System.Drawing.Point(352, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(10, 17)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "X"
        '
        'ntitleText
        '
        Me.ntitleText.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ntitleText.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ntitleText.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntitleText.Location = New System.Drawing.Point(12, 23)
        Me.ntitleText.Name = "ntitleText"
        Me.ntitleText.Size = New System.Drawing.Size(350, 33)
        Me.ntitleText.TabIndex = 2
        Me.ntitleText.Text = "New Version Available"
        Me.ntitleText.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ndescText
        '
        Me.ndescText.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ndescText.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ndescText.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ndescText.Location = New System.Drawing.Point(12, 62)
        Me.ndescText.Name = "ndescText"
        Me.ndescText.Size = New System.Drawing.Size(350, 46)
        Me.ndescText.TabIndex = 3
        Me.ndescText.Text = "A new version of NorroDex has been discovered. Would you like to download" & _
    " it now?"
        Me.ndescText.TextAlignment = System.Drawing.StringAlignment.Center
        Me.ndescText.WordWrap = True
        '
        'nbtnYes
        '
        Me.nbtnYes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.nbtnYes.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.nbtnYes.Location = New System.Drawing.Point(283, 117)
        Me.nbtnYes.Name = "nbtnYes"
        Me.nbtnYes.Size = New System.Drawing.Size(75, 23)
        Me.nbtnYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.nbtnYes.TabIndex = 4
        Me.nbtnYes.Text = "Yes"
        '
        'nbtnNo
        '
        Me.nbtnNo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.nbtnNo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.nbtnNo.Location = New System.Drawing.Point(15, 117)
        Me.nbtnNo.Name = "nbtnNo"
        Me.nbtnNo.Size = New System.Drawing.Size(75, 23)
        Me.nbtnNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.nbtnNo.TabIndex = 5
        Me.nbtnNo.Text = "No"
        '
        'frmNotif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(374, 154)
        Me.Controls.Add(Me.nbtnNo)
        Me.Controls.Add(Me.nbtnYes)
        Me.Controls.Add(Me.ndescText)
        Me.Controls.Add(Me.ntitleText)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotif"
        Me.ShowInTaskbar = False
        Me.Text = "NorroDex Notification"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ntitleText As DevComponents.DotNetBar.LabelX
    Friend WithEvents ndescText As DevComponents.DotNetBar.LabelX
    Friend WithEvents nbtnYes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents nbtnNo As DevComponents.DotNetBar.ButtonX
End Class
