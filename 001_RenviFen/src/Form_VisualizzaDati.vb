Imports ZedGraph
Imports System.Math
Imports System.IO
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'DataView --> Lista Dati (Real time)
    'dati letti da file
    Private fg_errors As Boolean()
    Private fg_ViewData As Boolean
    Private Checklistbox As ChkLstBx
    Private fg_load As Boolean = False                      'load form completato --> FALSE
    ''' <summary>
    ''' Public, so other forms can read or change it; it starts True.
    ''' </summary>
    Public IsEmptyControl As Boolean = True                 'controllo oggetti vuoti

    ''' <summary>
    ''' Not created at declaration, so it stays Nothing until assigned and any earlier use raises
    ''' NullReferenceException.
    ''' </summary>
    Private listStatistics_Measure As List(Of String)

    'variabili per le date estratte da db mysql
    Private dtDati As System.Data.DataTable
    ''' <summary>
    ''' Empty strings and zero values until dates are read from the MySQL database.
    ''' </summary>
    Private From_DateMySQL As String = ""
    Private To_DateMySQL As String = ""
    Private From_DateMySQL_double As Double = 0
    Private To_DateMySQL_double As Double = 0

    'variabili per la gestione del grafico
    Private ReadOnly labelsXfontSize As Integer = 10         'font label size
    Private ReadOnly labelsYfontSize As Integer = 10         'font label size
    Private ReadOnly titleXFontSize As Integer = 12          'font label size
    Private ReadOnly titleYFontSize As Integer = 12          'font label size
    Private ReadOnly legendFontSize As Integer = 10          'font legend size
    Private ReadOnly mainTitleFontSize As Integer = 14          'font title size
    Private fg_graphs_collapsed As Integer = -1

    ''' <summary>
    ''' None of these graph objects or arrays is created here; they stay Nothing until built, so
    ''' they must be assigned before any drawing.
    ''' </summary>
    Public zedSingle As ZedGraph.ZedGraphControl                        'pannello grafici singoli
    Public mySinglePane As ZedGraph.GraphPane
    Public mySingleCurve As ZedGraph.LineItem()
    Public zed As ZedGraph.ZedGraphControl()                            'pannello grafici sovrapposti
    Public myPane As ZedGraph.GraphPane()                               'le curve possono andare da 1 (es solo temperatura a 7 (tutti))
    Public myCurve As ZedGraph.LineItem()
    Public myCurve_alarm_a As ZedGraph.LineItem()
    Public myCurve_alarm_b As ZedGraph.LineItem()

    'sessione di accesso al DB mysql e pc personale
    Private fg_VisualizzaDati_MySQL_Connect As Boolean = False
    Private NomeFileMySQL As String = ""

    ''' <summary>
    ''' InitializeComponent creates every control declared above, so any code that uses them must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component list is released only on an explicit Dispose; when disposing is False
            ' the call comes from the finalizer and those objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its handle and child controls even
            ' if disposing the component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
