' Exports the grid's visible columns to a delimited text file and opens it with its associated
' application, and also opens two other forms. The export reads the date, time, decimal and field
' separators from SetupText.txt, builds a header line and one line per row in a StringBuilder,
' writes Output.csv and starts it through the shell. UltimaColonnaVisibile finds the last visible
' column so that no field separator follows it.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Math


Partial Public Class FormAnalisiDati
    Inherits System.Windows.Forms.Form


    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        If (Not flagScritte) Then Exit Sub

        Dim split As String()
        Dim Parametri As String


        Try
            ' The file holds the date, time, decimal and field separators in that order, one per
            ' line; Trim drops the line feed that follows each CR split.
            Parametri = System.IO.File.ReadAllText(DirectFiles & "\SetupText.txt").Trim()
            split = Parametri.Split(CR)
            Separatore_Data_file_text = split(0).Trim()
            Separatore_Ora_file_text = split(1).Trim()
            Separatore_Decimale_file_text = split(2).Trim()
            ' The text "^t" stands for a tab character as the field separator.
            If split(3).Trim() = "^t" Then
                Separatore_Campo_file_text = Convert.ToChar(&H9)
            Else
                Separatore_Campo_file_text = split(3).Trim()
            End If

        Catch ex As Exception
            Separatore_Data_file_text = "/"
            Separatore_Ora_file_text = "."
            Separatore_Decimale_file_text = ","
            Separatore_Campo_file_text = ";"
        End Try

        Dim sb As New StringBuilder()
        Dim tempText As String = sb.ToString()


        Dim ColumnHeader As String = ""


        ' The variable is named row, but it indexes columns here.
        For row As Integer = 0 To DataGridView1.ColumnCount - 1

            If DataGridView1.Columns(row).Visible Then
                ' @@@@@@@@@@@@@@@@@@@@@@ INTESTAZIONE
                sb.Append(DataGridView1.Columns(row).HeaderText)
                ' With columns 0 to 3 and column 3 hidden, the last visible index is 2, so column
                ' 2 ends the line without a separator.
                If row <> UltimaColonnaVisibile() Then
                    sb.Append(Separatore_Campo_file_text)
                End If

            End If
        Next
        sb.Append(Environment.NewLine)

        ' @@@@@@@@@@@@@@@@@@@@@@ CORPO TABELLA

        For row As Integer = 0 To DataGridView1.RowCount - 1

            For j As Integer = 0 To DataGridView1.ColumnCount - 1
                If DataGridView1.Columns(j).Visible Then
                    Dim result As String
                    result = DataGridView1.Rows(row).Cells(j).Value.ToString()

                    ' Cells prefixed with "Date=" lose the prefix and get the file's date and time
                    ' separators; all other cells only have their decimal separator swapped.
                    If result.Contains("Date=") Then
                        result = result.Replace("Date=", "")
                        result = result.Replace(SeparatoreData, Separatore_Data_file_text)
                        result = result.Replace(SeparatoreOre, Separatore_Ora_file_text)
                    Else
                        result = result.Replace(SeparatoreDecimale, Separatore_Decimale_file_text)
                    End If

                    sb.Append(result)

                    If j <> UltimaColonnaVisibile() Then
                        sb.Append(Separatore_Campo_file_text)
                    End If

                End If
            Next
            sb.Append(Environment.NewLine)

        Next


        Try
            tempText = sb.ToString()

            Dim filepath As String = DirectFiles + "\Output.csv"
            ' An existing Output.csv is overwritten.
            System.IO.File.WriteAllText(filepath, tempText)
            Dim FileDoc As String = filepath
            Dim TestoSegnaposto As String = ""

            Dim proc As New System.Diagnostics.Process()
            With proc
                ' Shell execution opens the CSV with whatever application is associated with the
                ' extension.
                .StartInfo.UseShellExecute = True
                .StartInfo.Arguments = TestoSegnaposto
                .StartInfo.FileName = FileDoc
                .Start()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen",
                          MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try



    End Sub

    Private Function UltimaColonnaVisibile() As Integer
        For i As Integer = DataGridView1.ColumnCount - 1 To 0 Step -1
            If DataGridView1.Columns(i).Visible Then Return i
        Next
        ' Returns -1 when no column is visible, so no index ever matches it.
        Return -1
    End Function

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click

        FormSetupEsportaFileText.ShowDialog()
    End Sub


    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click

        If (Not flagScritte) Then Exit Sub
        ' Log types containing "B" skip this analysis.
        If TipoFileLog.Contains("B") Then Exit Sub


        ' The value is set before the form is shown so it is already in place when the form opens.
        AnalisiTipoAmbiente = 5

        FormTurbolence.Show()

    End Sub


End Class
