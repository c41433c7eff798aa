Imports System.IO

''' <summary>
''' Biometeorological discomfort index (Thom): DI = ta - 0.55 (1 - 0.01 RH) (ta - 14.5), in °C,
''' from air temperature and relative humidity, with the share of people who feel discomfort.
''' Opened from the Calculators menu, the launchers and from a "Calc_DISAGIO" file (.dsg).
''' </summary>
Public Class FormCalcolatriceDisagio

    ''' <summary>
    ''' Every .dsg file must carry this text as its first line; the save handler writes it and
    ''' ApriFileAuto checks it.
    ''' </summary>
    Dim StrigaRiconoscimento As String = "Calc_DISAGIO"

    ''' <summary>
    ''' Input limits: an air temperature outside -30 to 60 °C, or a humidity outside 0 to 100 %,
    ''' is taken as the nearest limit.
    ''' </summary>
    Const tamin As Double = -30
    Const tamax As Double = 60

    ''' <summary>
    ''' These are the starting values shown when the form opens. 30 °C and 60 % give DI = 30 - 0.55
    ''' x 0.4 x 15.5 = 26.59, shown as 26.6.
    ''' </summary>
    Private ta As Double = 30
    Private ur As Double = 60
    ''' <summary>
    ''' KeyDown sets this and KeyPress reads it; WinForms raises KeyPress after KeyDown for the same
    ''' key, so the character can still be dropped.
    ''' </summary>
    Private nonNumberEntered As Boolean

    Private Sub FormCalcolatriceDisagio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(329) & ": " & StringaTesto(708)
        ToolStripButton2.Text = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(30)
        ToolStripButton5.Text = StringaTesto(6)
        Label1.Text = StringaTesto(493)
        Label2.Text = StringaTesto(513)
        Label3.Text = StringaTesto(340)
        Label6.Text = StringaTesto(340)

        ' This runs before any auto-opened file, so the defaults are shown first and then replaced
        ' by the file's values.
        Ricalcola()

        If AperturaAutomaticaFile Then
            ' The flag is cleared before opening, so the request is used only once.
            AperturaAutomaticaFile = False
            ApriFileAuto(FileDiLavoro)
        End If
    End Sub

    Private Sub Ricalcola()
        ' The limits are written back into ta and ur, so an input of 75 °C is stored, shown and
        ' saved as 60.
        If ta < tamin Then ta = tamin
        If ta > tamax Then ta = tamax
        If ur < 0 Then ur = 0
        If ur > 100 Then ur = 100
        TextBox1.Text = ta
        TextBox2.Text = ur

        ' At ur = 100 the correction term vanishes and DI equals ta; at ta = 14.5, DI is 14.5 at
        ' any humidity.
        Dim DI As Double = ta - 0.55 * (1 - 0.01 * ur) * (ta - 14.5)
        Label_DI.Text = Math.Round(DI, 1)
        ' Classes of the index (Thom, as used in biometeorology).
        If DI < 21 Then
            ' Each upper bound is exclusive. DI 26.59 gets text 711, DI exactly 21 gets text 710,
            ' and 32 or more gets text 714.
            Label_Classe.Text = StringaTesto(709)
        ElseIf DI < 24 Then
            Label_Classe.Text = StringaTesto(710)
        ElseIf DI < 27 Then
            Label_Classe.Text = StringaTesto(711)
        ElseIf DI < 29 Then
            Label_Classe.Text = StringaTesto(712)
        ElseIf DI < 32 Then
            Label_Classe.Text = StringaTesto(713)
        Else
            Label_Classe.Text = StringaTesto(714)
        End If
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox2.KeyDown
        nonNumberEntered = False
        ' Any key pressed together with Ctrl marks its character as rejected.
        If e.Control Then nonNumberEntered = True
        ' Enter reads both boxes, not only the focused one, before recalculating.
        If e.KeyValue = Keys.Enter Then
            Try
                ta = CDbl(TextBox1.Text)
            Catch ex As Exception
                ' Text that does not convert counts as 0 °C; an unreadable humidity likewise
                ' becomes 0 %.
                ta = 0
            End Try
            Try
                ur = CDbl(TextBox2.Text)
            Catch ex As Exception
                ur = 0
            End Try
            Ricalcola()
        ElseIf (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) And (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
            If e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Subtract And e.KeyValue <> Keys.OemMinus And e.KeyValue <> Keys.Decimal And e.KeyValue <> Keys.OemPeriod And e.KeyValue <> Keys.Oemcomma Then
                nonNumberEntered = True
            End If
        End If
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        ElseIf SeparatoreDecimale = "," And e.KeyChar = "." Then
            ' Either decimal mark is typed as SeparatoreDecimale, so the text converts under that
            ' separator.
            e.KeyChar = ","
        ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
            e.KeyChar = "."
        End If
    End Sub

    ''' <summary>
    ''' File layout: the recognition line, then air temperature (°C) and relative humidity (%).
    ''' </summary>
    Private Sub ApriFileAuto(ByVal strfile As String)
        Dim righe() As String = File.ReadAllLines(strfile)
        If righe(0) = StrigaRiconoscimento Then
            ' The lines are converted to Double under the current culture, the same culture the
            ' save handler used to format them.
            ta = righe(1)
            ur = righe(2)
            Ricalcola()
        Else
            ' A file whose first line differs leaves the current values untouched.
            MsgBox(StringaTesto(480), MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "dsg files (*.dsg)|*.dsg"
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ApriFileAuto(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The numbers are formatted by string concatenation in the current culture, and each is
        ' followed by a new line.
        Dim testo As String = StrigaRiconoscimento & Environment.NewLine & ta & Environment.NewLine & ur & Environment.NewLine
        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "dsg"
            .Filter = "dsg files (*.dsg)|*.dsg"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' False overwrites the file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, testo, False)
            ' The explorer trees are refreshed only when they have a selected item, so the saved
            ' file shows up in them.
            If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then MDIParent1.ExpTree1.Refresh()
            If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then MDIParent1.ExpTree2.Refresh()
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

End Class
