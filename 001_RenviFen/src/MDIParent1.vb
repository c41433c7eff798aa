' Declares part of the MDI parent window: WithEvents control fields for labels, buttons, a MySQL
' progress bar, and the menu and toolbar items for languages, calculators, import and refresh,
' plus private fields that hold form state. Because the controls are declared WithEvents, handler
' methods anywhere in this partial class can attach to their events through Handles clauses.
' Calculator, import and refresh commands come in parallel pairs, one toolbar entry (TSB_) and one
' menu entry (TSM_) for each.
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Threading
Imports System.Resources



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Required by the MDI Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every control here it is WithEvents, so assigning a new instance to the field moves any
    ''' Handles-bound handlers to that instance.
    ''' </summary>
    Friend WithEvents ProgressBar_MySQL As System.Windows.Forms.ProgressBar
    Friend WithEvents Lb_MySQL_dumpOK As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GermanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_Import As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A drop-down button, so unlike the plain TSB_Import and TSB_Refresh buttons it can host
    ''' sub-items of its own.
    ''' </summary>
    Friend WithEvents TSB_Calculator As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB_psico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_moderato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_discomfort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_cold As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_hot_7243 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_hot_7933 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_biomet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalcolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_psico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_moderato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_discomfort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_cold As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_hot_7243 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_hot_7933 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_biomet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortugueseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrazilianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB_Refresh As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Boolean fields start as False, so no cancellation is pending until code sets this.
    ''' </summary>
    Private isCancelRequested As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields Private, and they start as Nothing rather than an
    ''' empty string.
    ''' </summary>
    Dim tipo_log As String
    Dim TestoDisplay As String

    Dim strCod As String

    ''' <summary>
    ''' The array is Nothing until it is assigned or sized, so it must be created before any element
    ''' is indexed.
    ''' </summary>
    Private myWrapper() As Variabili.WorkerArgs
    Private LastSelectedCSI As ExpTreeLib.CShItem
    ''' <summary>
    ''' Nothing until a sorter instance is assigned to it.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter


End Class
