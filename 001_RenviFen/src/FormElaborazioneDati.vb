Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormElaborazioneDati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the file most recently chosen. Both the automatic and the manual open set it before
    ''' reading, so after a failed read it already holds the new path.
    ''' </summary>
    Private strFileName As String
    Private objStreamToPrint As StreamReader
    Private objPrintFont As Font
    Private TestoDisplay As String
    Private strCod As String
    Private DatasetTesto As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container holds the designer-created components. They are released only
        ' when disposing is True, that is, on an explicit Dispose rather than from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormElaborazioneDati))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.FileToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ElabToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 60)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(785, 476)
        Me.TextBox1.TabIndex = 31
        Me.TextBox1.WordWrap = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.FileToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 536)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(785, 26)
        Me.StatusStrip1.TabIndex = 32
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 20)
        '
        'FileToolStripStatusLabel
        '
        Me.FileToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.FileToolStripStatusLabel.Name = "FileToolStripStatusLabel"
        Me.FileToolStripStatusLabel.Size = New System.Drawing.Size(115, 21)
        Me.FileToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(785, 536)
        Me.Panel1.TabIndex = 33
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.ElabToolStripButton, Me.ToolStripSeparator1, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(785, 60)
        Me.ToolStrip1.TabIndex = 31
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.Image = My.Resources.Resources.folder_document
        Me.OpenToolStripButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OpenToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(37, 57)
        Me.OpenToolStripButton.Text = "Open"
        Me.OpenToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OpenToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.OpenToolStripButton.ToolTipText = "Open file"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.AccessibleName = ""
        Me.SaveToolStripButton.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SaveToolStripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveToolStripButton.Image = My.Resources.Resources.disk_blue
        Me.SaveToolStripButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 57)
        Me.SaveToolStripButton.Tag = ""
        Me.SaveToolStripButton.Text = "Save"
        Me.SaveToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.SaveToolStripButton.ToolTipText = "Save As..."
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.Image = My.Resources.Resources.printer1
        Me.PrintToolStripButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PrintToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 57)
        Me.PrintToolStripButton.Text = "Print"
        Me.PrintToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.PrintToolStripButton.ToolTipText = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 60)
        '
        'ElabToolStripButton
        '
        Me.ElabToolStripButton.AccessibleName = ""
        Me.ElabToolStripButton.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ElabToolStripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElabToolStripButton.Image = My.Resources.Resources.note_edit1
        Me.ElabToolStripButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ElabToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ElabToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ElabToolStripButton.Name = "ElabToolStripButton"
        Me.ElabToolStripButton.Size = New System.Drawing.Size(93, 57)
        Me.ElabToolStripButton.Tag = ""
        Me.ElabToolStripButton.Text = "Elaborazione dati"
        Me.ElabToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ElabToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ElabToolStripButton.ToolTipText = "Elaborazione dati"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 60)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AccessibleName = ""
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton5.Image = My.Resources.Resources.exit1
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(110, 50)
        Me.ToolStripButton5.Tag = ""
        Me.ToolStripButton5.Text = "esci"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton5.ToolTipText = "Ambienti moderati"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'FormElaborazioneDati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(785, 562)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "FormElaborazioneDati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormElaborazioneDati"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents FileToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ElabToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' This also runs when ApriFile calls Me.Close after a formatting failure, so the flag is False
    ''' whichever way the form shuts.
    ''' </summary>
    Private Sub FormElaborazioneDati_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the flag here means a later opening of this form starts empty instead of
        ' reloading FileDiLavoro.
        AperturaAutomaticaFile = False
    End Sub

    Private Sub FormElaborazioneDati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption is looked up by index in the language string table. A button's text and
        ' tooltip share the same index.
        Me.Text = StringaTesto(29)
        OpenToolStripButton.Text = StringaTesto(2)
        OpenToolStripButton.ToolTipText = StringaTesto(2)
        SaveToolStripButton.Text = StringaTesto(30)
        SaveToolStripButton.ToolTipText = StringaTesto(30)
        PrintToolStripButton.Text = StringaTesto(31)
        PrintToolStripButton.ToolTipText = StringaTesto(31)
        ElabToolStripButton.Text = StringaTesto(5)
        ElabToolStripButton.ToolTipText = StringaTesto(5)
        ' The status label stays blank until a read succeeds, because both open paths write the
        ' path only after ReadAllText returns.
        FileToolStripStatusLabel.Text = ""
        ToolStripButton5.Text = StringaTesto(6)
        ToolStripButton5.ToolTipText = StringaTesto(6)

        ' ClearData runs before ApriFile, so the automatic load is the last thing to fill the form
        ' during Load.
        ClearData()


        If AperturaAutomaticaFile = True Then
            ' The flag is reset before ApriFile runs, so a read error still leaves it False and
            ' the next opening will not retry the automatic load.
            AperturaAutomaticaFile = False

            ' ApriFile rethrows read errors and nothing here catches them, so a missing or locked
            ' FileDiLavoro ends the Load handler with that exception.
            ApriFile()
        End If
    End Sub

    ''' <summary>
    ''' Loads the file named by FileDiLavoro for the automatic-open path. Read errors go up to the
    ''' Load handler. Unlike the manual path, it also runs elabora straight away.
    ''' </summary>
    Private Sub ApriFile()

        Dim RiferimentiFilePercorso() As String
        Dim NomeFile As String
        Dim Testo As String


        Try
            ' Copied before the read, so the status label and later Save or Print calls use the
            ' same path.
            strFileName = FileDiLavoro
            ' Encoding.Default is the system ANSI code page, not UTF-8. The manual open path reads
            ' the same way, so both show the same characters.
            Testo = My.Computer.FileSystem.ReadAllText(strFileName, System.Text.Encoding.Default)
            Me.TextBox1.Text = Testo
            Me.FileToolStripStatusLabel.Text = strFileName

        Catch Excep As Exception
            Throw Excep

        End Try

        ' An empty file skips formatting and leaves the Save, Print and processing buttons as they
        ' were.
        If Testo = "" Then

        Else

            ' Only the panel's cursor changes. The status strip keeps the normal cursor.
            Me.Panel1.Cursor = Cursors.WaitCursor

            Try
                FormattazioneDati(Testo)

            Catch exc As Exception

                Dim messaggioErrore As String = StringaTesto(586)
                Dim titoloErrore As String = StringaTesto(587)

                MessageBox.Show(messaggioErrore, titoloErrore, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                ' After closing, Exit Sub skips the button enabling and elabora. TextBox1 still
                ' holds the raw text assigned before formatting.
                Me.Close()
                Exit Sub
            End Try

            ' Restored only on success. The failure branch leaves the form instead of resetting
            ' the cursor.
            Me.Panel1.Cursor = Cursors.Default
            SaveToolStripButton.Enabled = True
            PrintToolStripButton.Enabled = True
            ElabToolStripButton.Enabled = True
            ' Processing starts only when the file came in automatically. A manual open just
            ' enables the button.
            elabora()

        End If


    End Sub



    Private Sub OpenToolStripButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Dim RiferimentiFilePercorso() As String
        Dim NomeFile As String
        ' Starting from "" lets the check below use a plain string comparison whether the dialog
        ' was confirmed or cancelled.
        Dim Testo As String = ""

        Me.Panel1.Cursor = Cursors.Default
        With OpenFileDialog1
            ' Set on every click, so the dialog always reopens in CartellaDiLavoro rather than the
            ' last folder browsed.
            .InitialDirectory = CartellaDiLavoro
            ' Only .dlg files are offered, and FilterIndex is 1-based, so 1 picks that single
            ' entry.
            .Filter = "Data Log Files (*.dlg)|*.dlg"
            .FilterIndex = 1
        End With
        ' On Cancel, Testo stays empty, so the block below is skipped and the text already shown
        ' is kept.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Enabled once a file is chosen. A read or formatting failure below turns it off again.
            ElabToolStripButton.Enabled = True
            Try
                strFileName = OpenFileDialog1.FileName
                ' Splits the full path on backslashes. For example, C:\dati\prova.dlg gives the
                ' three parts C:, dati and prova.dlg.
                RiferimentiFilePercorso = OpenFileDialog1.FileName.Split("\"c)
                ' ReadAllText is the step most likely to fail. If it does, TextBox1 and the status
                ' label keep the previous file's content, while strFileName already names the new
                ' one.
                Testo = My.Computer.FileSystem.ReadAllText(strFileName, System.Text.Encoding.Default)
                Me.TextBox1.Text = Testo
                Me.FileToolStripStatusLabel.Text = strFileName
            Catch Excep As Exception
                ' This undoes the enabling done just after the dialog, so processing cannot start
                ' on a file that was not read.
                ElabToolStripButton.Enabled = False
                Me.Panel1.Cursor = Cursors.Default
                Dim messaggioErrore As String = StringaTesto(586)
                Dim titoloErrore As String = StringaTesto(587)

                MessageBox.Show(messaggioErrore, titoloErrore, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End Try

        End If
        ' Save and Print are enabled only after the text has been formatted without error.
        If Testo <> "" Then

            ' A confirmed but empty file never gets here. The processing button stays enabled from
            ' the dialog step, and Save and Print keep their earlier state.
            Me.Panel1.Cursor = Cursors.WaitCursor
            Try
                FormattazioneDati(Testo)
            Catch exc As Exception

                ' Formatting failed after the raw text was shown, so TextBox1 and the status label
                ' describe the new file while processing is disabled and Save and Print are left
                ' untouched.
                ElabToolStripButton.Enabled = False
                Me.Panel1.Cursor = Cursors.Default
                Dim messaggioErrore As String = StringaTesto(586)
                Dim titoloErrore As String = StringaTesto(587)

                MessageBox.Show(messaggioErrore, titoloErrore, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
            ' This re-enables processing after a successful format, since the failure branch above
            ' may have turned it off.
            ElabToolStripButton.Enabled = True
            Me.Panel1.Cursor = Cursors.Default
            SaveToolStripButton.Enabled = True
            PrintToolStripButton.Enabled = True
            ElabToolStripButton.Enabled = True

        End If

    End Sub

End Class
