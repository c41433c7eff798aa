' A Windows Forms form whose controls sit in three named groups, marked by the suffixes _IREQ, _RT
' and _twc. Each group pairs input text boxes with unit combo boxes, min and max labels and name,
' value and text labels. Alongside these sit a tab control, a tool strip, a status strip, file and
' print dialogs, a timer and three table layout panels. The Declarations region holds the form's
' own state: Boolean flags, an identifying string, file and print fields, Double range constants
' and Tipomisura fields for each group.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Threading
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormCalcolatriceFreddi

    Inherits System.Windows.Forms.Form

    'Form esterno tipo che puņ essere chiamato per valori di temperatura, umiditā etc.. per fornire l'indice biometeorologico.

    'Possibili utilizzi:
    'WBGT in ISO7243 come indice (da tarare con parametri di rischio x la salute in base al lavoro spolto)
    'DI (grado di discomfort)
    'WCTI e PMV secondo ISO7730 (sensazioni a final user + direttive per evitare discomfort (per es. corrente dell'aria, runore...)
    'Indici per agricoltura (istituto nazionale di _moprevidenza sociale.

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any method can bind to its events with a
    ''' Handles clause. Assigning a new instance to one of these fields moves that binding to the
    ''' new control.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tool strip holds ToolStripButton5, ToolStripButton2, ToolStripButton3 and two
    ''' ToolStripLabel items, declared in that order.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The three dialog fields only hold the instances here. Their filters, titles and results are
    ''' not set in these declarations.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' PrintForm comes from the Visual Basic PowerPacks printing library and prints an image of the
    ''' form's client area, not the text of its fields.
    ''' </summary>
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can read and change these
    ''' controls without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Tp_IREQ is the only TabPage declared here, although three control groups exist.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Tp_IREQ As System.Windows.Forms.TabPage
    Friend WithEvents LbTitle_IREQ As System.Windows.Forms.Label
    ''' <summary>
    ''' The min and max labels come in pairs for Va, Tmr and Ta, matching the three text boxes
    ''' Tb_Va_IREQ, Tb_Tmr_IREQ and Tb_Ta_IREQ below.
    ''' </summary>
    Friend WithEvents LbMin_Va_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMin_Tmr_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMin_Ta_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMax_Va_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMax_Tmr_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMax_Ta_IREQ As System.Windows.Forms.Label
    ''' <summary>
    ''' The input text boxes return strings, so callers must parse them before comparing them with
    ''' the Double range constants.
    ''' </summary>
    Friend WithEvents Tb_Va_IREQ As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Tmr_IREQ As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Ta_IREQ As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Dlim, Iclr and IREQ labels each come as name, unit, text, minimum value and neutral
    ''' value sets, giving five labels per name.
    ''' </summary>
    Friend WithEvents LbName_Dlim As System.Windows.Forms.Label
    Friend WithEvents LbUm_Dlim As System.Windows.Forms.Label
    Friend WithEvents LbText_Dlim As System.Windows.Forms.Label
    Friend WithEvents LbMinVal_Dlim As System.Windows.Forms.Label
    Friend WithEvents LbName_Iclr As System.Windows.Forms.Label
    Friend WithEvents LbText_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbText_Iclr As System.Windows.Forms.Label
    Friend WithEvents LbName_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbNeutralVal_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbNeutralVal_Iclr As System.Windows.Forms.Label
    Friend WithEvents LbMinVal_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMinVal_Iclr As System.Windows.Forms.Label
    Friend WithEvents LbUm_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbUm_Iclr As System.Windows.Forms.Label
    Friend WithEvents LbNeutralVal_Dlim As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the Cb prefix used for combo boxes elsewhere, this field is a TextBox, so code must
    ''' read it through Text rather than SelectedItem.
    ''' </summary>
    Friend WithEvents Cb_Rh_IREQ As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LbUm_Rh_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMax_Rh_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMin_Rh_IREQ As System.Windows.Forms.Label
    ''' <summary>
    ''' CbUm_Va_IREQ, CbUm_Clo_IREQ and CbUm_Met_IREQ are the unit selectors of the IREQ group. Rh,
    ''' Ta and Tmr have no combo box in this group.
    ''' </summary>
    Friend WithEvents CbUm_Va_IREQ As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Va_IREQ As System.Windows.Forms.Label
    Friend WithEvents Tb_Met_IREQ As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Clo_IREQ As System.Windows.Forms.TextBox
    Friend WithEvents LbMax_Met_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMin_Met_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMax_Clo_IREQ As System.Windows.Forms.Label
    Friend WithEvents LbMin_Clo_IREQ As System.Windows.Forms.Label
    Friend WithEvents CbUm_Clo_IREQ As System.Windows.Forms.ComboBox
    Friend WithEvents CbUm_Met_IREQ As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' CbUm_Tmr_RT is the only combo box with the RT suffix. The other RT inputs are declared only
    ''' as labels.
    ''' </summary>
    Friend WithEvents CbUm_Tmr_RT As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Ta_RT As System.Windows.Forms.Label
    Friend WithEvents Lb_Tmr_RT As System.Windows.Forms.Label
    Friend WithEvents Lb_Rh_RT As System.Windows.Forms.Label
    Friend WithEvents Lb_Clo_RT As System.Windows.Forms.Label
    Friend WithEvents Lb_Met_RT As System.Windows.Forms.Label
    Friend WithEvents LbTitle_twc As System.Windows.Forms.Label
    Friend WithEvents LbMin_Va_twc As System.Windows.Forms.Label
    Friend WithEvents LbMin_Ta_twc As System.Windows.Forms.Label
    Friend WithEvents LbMax_Va_twc As System.Windows.Forms.Label
    Friend WithEvents LbMax_Ta_twc As System.Windows.Forms.Label
    Friend WithEvents Tb_Va_twc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TrackBar's Value is an Integer clamped to Minimum..Maximum. Any link between Tbar_Va_twc
    ''' and the text box Tb_Va_twc must convert and round, since a typed 2.5 cannot be stored
    ''' exactly.
    ''' </summary>
    Friend WithEvents Tbar_Va_twc As System.Windows.Forms.TrackBar
    Friend WithEvents Tb_Ta_twc As System.Windows.Forms.TextBox
    Friend WithEvents Tbar_Ta_twc As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' The twc group has unit combo boxes for both of its inputs, Va and Ta.
    ''' </summary>
    Friend WithEvents CbUm_Va_twc As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Va_twc As System.Windows.Forms.Label
    Friend WithEvents CbUm_Ta_twc As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Ta_twc As System.Windows.Forms.Label
    Friend WithEvents LbText_twc As System.Windows.Forms.Label
    Friend WithEvents LbVal_twc As System.Windows.Forms.Label
    Friend WithEvents LbName_twc As System.Windows.Forms.Label
    ''' <summary>
    ''' TableLayoutPanel4, TableLayoutPanel2 and TableLayoutPanel5 are the only layout panels
    ''' declared. Child controls placed in them take their positions from row and column cells, not
    ''' from absolute coordinates.
    ''' </summary>
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LbNeutral_RT As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' LbVal_RT, LbUm_RT, LbName_RT and LbText_RT, together with LbNeutral_RT above, form the RT
    ''' result display.
    ''' </summary>
    Friend WithEvents LbVal_RT As System.Windows.Forms.Label
    Friend WithEvents LbUm_RT As System.Windows.Forms.Label
    Friend WithEvents LbName_RT As System.Windows.Forms.Label
    Friend WithEvents LbText_RT As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LbUm_twc As System.Windows.Forms.Label

#Region "Declarations"

    ''' <summary>
    ''' Like every Boolean field here without an initializer, this starts as False when the form is
    ''' constructed.
    ''' </summary>
    Private fg_AggiornaValori As Boolean

    ''' <summary>
    ''' Both flags start False. Their values persist between event handler calls because they are
    ''' instance fields.
    ''' </summary>
    Private fg_blink As Boolean
    Private flag_Calcolo_severo As Boolean

    ''' <summary>
    ''' This is the only instance field with an initializer. It holds "Calc_FREDDI" before any
    ''' constructor body runs.
    ''' </summary>
    Private StrigaRiconoscimento As String = "Calc_FREDDI"
    ''' <summary>
    ''' testo and strFileName start as Nothing, not as empty strings, so string methods called on
    ''' them before assignment would fail.
    ''' </summary>
    Private testo As String
    Private strFileName As String

    ''' <summary>
    ''' As a field, the reader outlives any single method and stays open until code closes it.
    ''' Whoever assigns it owns closing it.
    ''' </summary>
    Private objStreamToPrint As StreamReader
    ''' <summary>
    ''' Font is IDisposable. Keeping it in a field means it lives as long as it is referenced.
    ''' </summary>
    Private objPrintFont As Font

    ''' <summary>
    ''' This starts False and keeps its value from one event to the next until code changes it.
    ''' </summary>
    Private nonNumberEntered As Boolean

    ''' <summary>
    ''' The range constants are compile-time Doubles and are implicitly Shared. Ta spans -50 to 30,
    ''' so 25 passes a tamin..tamax test and -60 does not.
    ''' </summary>
    Const tamax As Double = 30
    Const tamin As Double = -50
    ''' <summary>
    ''' The tr bounds repeat the ta bounds exactly, so a single check can serve both while the
    ''' numbers stay equal.
    ''' </summary>
    Const trmax As Double = 30      'da gestire a parte
    Const trmin As Double = -50     'da gestire a parte
    ''' <summary>
    ''' Rh runs from 0 to 100, so a reading of 100.5 falls outside while 100 itself is inside if the
    ''' test is inclusive.
    ''' </summary>
    Const rhmax As Double = 100     '100%
    Const rhmin As Double = 0       '0%
    ''' <summary>
    ''' Va spans 0 to 50, giving a width of 50, which a track bar with Integer steps can cover only
    ''' in whole units unless scaled.
    ''' </summary>
    Const vamax As Double = 50      '50 m/sec
    Const vamin As Double = 0       'da gestire a parte
    ''' <summary>
    ''' Activ runs from 1 to 10, so 0 lies below the range even though it is a valid number.
    ''' </summary>
    Const activmax As Double = 10   'da gestire a parte
    Const activmin As Double = 1    'da gestire a parte
    ''' <summary>
    ''' Vest runs from 0.5 to 9. A value of 0.4 is below vestmin and 9.1 is above vestmax.
    ''' </summary>
    Const vestmax As Double = 9     'Clo valore massimo raggiugibile
    Const vestmin As Double = 0.5   'Clo valore minimo raggiugibile

    ''' <summary>
    ''' Dim at class level declares Private instance fields. One As clause gives every name in the
    ''' list the type Tipomisura, so the IREQ group has six fields.
    ''' </summary>
    Dim ta_IREQ, tr_IREQ, va_IREQ, rh_IREQ, activ_IREQ, vest_IREQ As Tipomisura
    ''' <summary>
    ''' The RT group repeats the same six quantities as IREQ, kept in separate fields so the two
    ''' groups do not share values.
    ''' </summary>
    Dim ta_RT, tr_RT, va_RT, rh_RT, activ_RT, vest_RT As Tipomisura
    ''' <summary>
    ''' The twc group keeps only two quantities, matching its two inputs, the Ta and Va text boxes.
    ''' </summary>
    Dim ta_twc, va_twc As Tipomisura

#End Region

End Class
