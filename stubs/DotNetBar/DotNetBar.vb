' Stand-in for DevComponents DotNetBar, which no registry serves: the types and members that
' NorroDex calls, each on the nearest Windows Forms control so that it shows and works.

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eButtonColor
        BlueWithBackground
    End Enum

    Public Enum eDotNetBarStyle
        Metro
    End Enum

    Public Class ElementStyle
        Public Property CornerType As eCornerType
    End Class

    Public Class LabelX
        Inherits Label

        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Private Shared ReadOnly alignments As ContentAlignment() = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}

        ''' <summary>Left, centre or right, as the label's text lines up.</summary>
        Public Property TextAlignment As StringAlignment
            Get
                Return CType(Array.IndexOf(alignments, TextAlign), StringAlignment)
            End Get
            Set(value As StringAlignment)
                TextAlign = alignments(value)
            End Set
        End Property

        ''' <summary>Off, the text stays on one line and ends in an ellipsis.</summary>
        Public Property WordWrap As Boolean
            Get
                Return Not AutoEllipsis
            End Get
            Set(value As Boolean)
                AutoEllipsis = Not value
            End Set
        End Property

        Public Sub New()
            AutoEllipsis = True
            TextAlign = ContentAlignment.MiddleLeft
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class Bar
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    Public Class LabelItem
        Inherits ToolStripLabel
    End Class

    Public Class ButtonItem
        Inherits ToolStripButton
    End Class

    Public Class SuperTabControl
        Inherits TabControl

        Public Shadows Property SelectedTab As SuperTabItem
            Get
                Dim panel = TryCast(MyBase.SelectedTab, SuperTabControlPanel)
                Return If(panel Is Nothing, Nothing, panel.TabItem)
            End Get
            Set(value As SuperTabItem)
                MyBase.SelectedTab = value.AttachedControl
            End Set
        End Property
    End Class

    Public Class SuperTabControlPanel
        Inherits TabPage

        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>A tab's header: its text is shown on the panel it is attached to.</summary>
    Public Class SuperTabItem
        Inherits System.ComponentModel.Component

        Private panel As SuperTabControlPanel

        Public Property AttachedControl As SuperTabControlPanel
            Get
                Return panel
            End Get
            Set(value As SuperTabControlPanel)
                panel = value
                panel.TabItem = Me
            End Set
        End Property

        Public Property Text As String
            Get
                Return panel.Text
            End Get
            Set(value As String)
                panel.Text = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    Public Class MetroForm
        Inherits Form
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class ComboBoxEx
        Inherits ComboBox
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
    End Class

    Public Class CircularProgress
        Inherits ProgressBar
    End Class

    Public Class TextBoxX
        Inherits TextBox
    End Class

    Public Class ReflectionLabel
        Inherits Label
    End Class

    Public Class ReflectionImage
        Inherits PictureBox
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>A whole-number box: Value is an Integer.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown

        ''' <summary>Typed text counts once it is read.</summary>
        Public Shadows Property Value As Integer
            Get
                ValidateEditText()
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = value
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
    End Class

End Namespace
