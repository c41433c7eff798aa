' A partial Windows Forms class that declares the form's controls, including a ZedGraph chart,
' toolstrip buttons, combo boxes, and print, open and save dialogs, along with its per-instance
' state. The constructor builds the controls through InitializeComponent. Dispose releases the
' components container before handing off to the base form.
Imports System.IO
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents zg2 As ZedGraph.ZedGraphControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite its name, this field is typed as a plain ToolStripButton, not a drop-down button.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Declared without As, so its type follows the Option Infer setting; it starts as True.
    ''' </summary>
    Dim fg_load = True

    Dim nonNumberEntered As Boolean

    Dim StrigaRiconoscimento As String = "Calc_PMV" ' parte del file.XML necessaria ad identificare con univocita' il Task|Report di interesse nella soluzione
    Dim testo As String
    Dim strFileName As String
    Dim objStreamToPrint As StreamReader
    Dim objPrintFont As Font

    ''' <summary>
    ''' These Tipomisura and Double fields belong to each form instance and hold their type's
    ''' default value until assigned.
    ''' </summary>
    Dim ta As Tipomisura
    Dim tw As Tipomisura
    Dim tnw As Tipomisura
    Dim ur As Double
    Dim va As Tipomisura
    Dim tu As Double
    Dim tg As Tipomisura
    Dim tr As Tipomisura
    Dim pr As Tipomisura
    Dim t0 As Tipomisura
    Dim hr As Double
    Dim En As Double
    Dim vest As Tipomisura
    Dim activ As Tipomisura
    Dim rend As Double
    Dim dw As Double

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so anything touching them must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the call when components is Nothing, and a False disposing value means the
        ' finalizer path, where managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
