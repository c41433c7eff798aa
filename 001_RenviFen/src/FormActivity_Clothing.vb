' A Windows Forms form class, split as a partial class, that declares its designer-managed
' controls and a set of private state fields. The controls include tab pages, tree views, list
' boxes, checked list boxes, radio buttons in table layout panels, a picture box, buttons, one
' open dialog and two save dialogs. The DesignerGenerated attribute marks the class as Windows
' Forms Designer output, and the components container holds the non-visual components the designer
' creates. The private fields below are Double, String and Boolean values with no initializers, so
' each starts at its type's default until some code assigns it.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormActivity_Clothing
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field. Friend makes it reachable from anywhere in the
    ''' same assembly. WithEvents ties any Handles clause to the field rather than to one object, so
    ''' assigning a new control to the field unhooks handlers from the old instance and hooks them
    ''' to the new one. Until assigned, each field is Nothing, and using it then throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents TableLayoutPanel17 As TableLayoutPanel
    Friend WithEvents Label30 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents Label26 As Label
    Friend WithEvents TableLayoutPanel16 As TableLayoutPanel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox2 As GroupBox
    ''' <summary>
    ''' Dialogs are components rather than visible controls. The two SaveFileDialog fields are
    ''' separate instances, so each keeps its own FileName, Filter and other settings between
    ''' ShowDialog calls.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    ''' <summary>
    ''' These five fields are declared as Label controls despite their names, so they only display
    ''' text and take no typed input.
    ''' </summary>
    Friend WithEvents LabelTextBox6 As Label
    Friend WithEvents LabelTextBox4 As Label
    Friend WithEvents LabelTextBox5 As Label
    Friend WithEvents LabelTextBox2 As Label
    Friend WithEvents LabelTextBox1 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Panel11 As Panel
    Friend WithEvents SaveFileDialog2 As SaveFileDialog
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TreeView2 As TreeView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents TreeView3 As TreeView
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Panel7 As Panel
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents Label24 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents CheckedListBox2 As CheckedListBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TreeView4 As TreeView
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Button4 As Button
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Button7 As Button


#Disable Warning IDE0044 ' Aggiungi modificatore di sola lettura

    Private nonNumberEntered As Boolean
    Private SaveNumberEntered As Boolean


    ''' <summary>
    ''' These four Double fields hold activity values and start at 0.0. Any calculation that reads
    ''' them before they are set gets 0.0; a division by one of them would then yield Infinity or
    ''' NaN rather than an exception.
    ''' </summary>
    Private ParametroCorrettivoAttivitaMet As Double
    Private ParametroCorrettivoAttivitaRend As Double
    Private AttivitaMet As Double
    Private AttivitaRend As Double


    ''' <summary>
    ''' This Double is paired with the String description below it and with the AbbigliamentoClo
    ''' value. The two Doubles start at 0.0, while the description string starts as Nothing.
    ''' </summary>
    Private ParametroCorrettivoAbbigliamento As Double
    Private DescrizioneParametroCorrettivoAbbigliamento As String
    Private AbbigliamentoClo As Double
    ''' <summary>
    ''' Starts as Nothing, not as an empty string. Calling an instance method such as Length or Trim
    ''' on it before assignment throws NullReferenceException, though VB string functions like Len
    ''' treat Nothing as empty.
    ''' </summary>
    Private Attivita As String


    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Private ButtApplica As Boolean


#Enable Warning IDE0044 ' Aggiungi modificatore di sola lettura


End Class
