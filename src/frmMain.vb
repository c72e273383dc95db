' Declares part of the main Metro-style window: its designer control fields, some counters, a
' running flag, two web clients and two timestamps, plus disposal that releases the designer
' container before the base form.
Imports System.IO
Imports System.IO.Directory
Imports System.ServiceProcess
Imports System.Management
Imports System.Xml.XPath
Imports System.Net
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents subStatus As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblTimeCounted As DevComponents.DotNetBar.LabelX

    Dim CPU As Integer
    Dim RAMVistaAnd7 As Integer
    Dim RAMXP As Integer
    ''' <summary>
    ''' Starts as True when the form is created.
    ''' </summary>
    Dim URunning As Boolean = True
    Dim CV As New System.Net.WebClient
    ''' <summary>
    ''' WithEvents lets methods attach to this client's events through Handles clauses, which CV
    ''' cannot do.
    ''' </summary>
    Private WithEvents DNV As New System.Net.WebClient
    Dim StartTime As DateTime
    Dim BeginTime As DateTime

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
