' Builds a fixed-width plain-text report of the input quantities and results shown on the form,
' then sends it to a printer. The click handler builds the report in the form-level string testo,
' one row per quantity: a caption, spaces up to a fixed column, the value, more spaces, then a
' unit. The values come from the input objects, the combo boxes, DataGridView1 and several labels.
' The text is saved to a .txt file under DirectFiles, named after StrigaRiconoscimento. That file
' is then reopened through the form-level reader objStreamToPrint for a PrintDocument whose pages
' go through objPrintDocument_PrintPage, so the file must be written before the reader is opened.
Imports System.Math
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Runtime
Imports System.Runtime.InteropServices
Imports System.Globalization 'X CULTURE 
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ServiceProcess
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ListView
Imports System.Windows.Interop
Imports Microsoft.Win32

Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when ToolStripDropDownButton1 is clicked. It rebuilds the whole report and rewrites the
    ''' file on every click, then prints only if the user confirms the dialog.
    ''' </summary>
    Private Sub PrintDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click
        Dim i As Integer
        ' Caption column width. A loop "For i = len To spazio" adds spazio - len + 1 spaces, so
        ' each caption is padded to 61 characters. For example, a 20-character caption gets 41
        ' spaces and its value starts at character 62. A caption longer than 60 gets no padding,
        ' and its value follows it directly.
        Dim spazio As Integer = 60
        'print file

        strFileName = DirectFiles + "\" + StrigaRiconoscimento + ".txt"
        ' Any earlier report with the same name is removed before the new text is written.
        If IO.File.Exists(strFileName) Then IO.File.Delete(strFileName)

        ' A plain assignment, not an append, starts testo afresh. Because testo lives on the form,
        ' text from a previous click would otherwise be carried into this report.
        testo = StringaTesto(482)

        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine

        testo &= StringaTesto(329) + ": " + StringaTesto(110)

        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine

        testo &= StringaTesto(147)
        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine

        ' Column-title row, laid out with the same two paddings as the data rows below it.
        testo &= StringaTesto(419)

        For i = StringaTesto(419).Length To spazio
            testo &= " "
        Next

        testo &= StringaTesto(479)
        ' The second padding uses 10 as its limit, which makes the value field 11 characters wide.
        ' A 4-character value such as "12,5" gets 7 spaces, so every unit starts at character 73
        ' whenever the caption and value fit their widths.
        For i = StringaTesto(479).Length To 10
            testo &= " "
        Next
        testo &= StringaTesto(478)
        testo &= System.Environment.NewLine
        testo &= System.Environment.NewLine

        testo &= StringaTesto(440)
        For i = StringaTesto(440).Length To spazio
            testo &= " "
        Next
        testo &= ta.ValDisplay
        ' ValDisplay is converted with CStr so its length can be measured for padding. Each input
        ' row repeats this caption, value, unit pattern.
        For i = CStr(ta.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= CStr(ComboBox7.SelectedItem)
        testo &= System.Environment.NewLine

        testo &= StringaTesto(441)
        For i = StringaTesto(441).Length To spazio
            testo &= " "
        Next
        testo &= tr.ValDisplay
        For i = CStr(tr.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= CStr(ComboBox1.SelectedItem)
        testo &= System.Environment.NewLine

        testo &= StringaTesto(473)
        For i = StringaTesto(473).Length To spazio
            testo &= " "
        Next
        testo &= Pa.ValDisplay
        For i = CStr(Pa.ValDisplay).Length To 10
            testo &= " "
        Next
        ' This row takes its unit from Label2 rather than from a combo box.
        testo &= Label2.Text
        testo &= System.Environment.NewLine

        testo &= StringaTesto(442)
        For i = StringaTesto(442).Length To spazio
            testo &= " "
        Next
        testo &= va.ValDisplay
        For i = CStr(va.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= CStr(ComboBox8.SelectedItem)
        testo &= System.Environment.NewLine

        ' An extra blank line separates the first four input rows from the next group.
        testo &= System.Environment.NewLine

        testo &= StringaTesto(444)
        For i = StringaTesto(444).Length To spazio
            testo &= " "
        Next
        testo &= vest.ValDisplay
        For i = CStr(vest.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= CStr(ComboBox2.SelectedItem)
        testo &= System.Environment.NewLine

        testo &= StringaTesto(445)
        For i = StringaTesto(445).Length To spazio
            testo &= " "
        Next
        testo &= activ.ValDisplay
        For i = CStr(activ.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= CStr(ComboBox3.SelectedItem)
        testo &= System.Environment.NewLine

        ' Rows 0 to 12 of DataGridView1 are copied cell by cell. Column 0 is the caption, column 1
        ' the value and column 2 the unit, with the same 61 and 11 character paddings as the rows
        ' above.
        testo &= DataGridView1(0, 0).Value
        For i = DataGridView1(0, 0).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 0).Value
        For i = DataGridView1(1, 0).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 0).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 1).Value
        For i = DataGridView1(0, 1).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 1).Value
        For i = DataGridView1(1, 1).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 1).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 2).Value
        For i = DataGridView1(0, 2).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 2).Value
        For i = DataGridView1(1, 2).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 2).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 3).Value
        For i = DataGridView1(0, 3).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 3).Value
        For i = DataGridView1(1, 3).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 3).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 4).Value
        For i = DataGridView1(0, 4).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 4).Value
        For i = DataGridView1(1, 4).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 4).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 5).Value
        For i = DataGridView1(0, 5).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 5).Value
        For i = DataGridView1(1, 5).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 5).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 6).Value
        For i = DataGridView1(0, 6).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 6).Value
        For i = DataGridView1(1, 6).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 6).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 7).Value
        For i = DataGridView1(0, 7).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 7).Value
        For i = DataGridView1(1, 7).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 7).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 8).Value
        For i = DataGridView1(0, 8).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 8).Value
        For i = DataGridView1(1, 8).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 8).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 9).Value
        For i = DataGridView1(0, 9).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 9).Value
        For i = DataGridView1(1, 9).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 9).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 10).Value
        For i = DataGridView1(0, 10).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 10).Value
        For i = DataGridView1(1, 10).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 10).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 11).Value
        For i = DataGridView1(0, 11).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 11).Value
        For i = DataGridView1(1, 11).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 11).Value
        testo &= System.Environment.NewLine

        testo &= DataGridView1(0, 12).Value
        For i = DataGridView1(0, 12).Value.Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 12).Value
        For i = DataGridView1(1, 12).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 12).Value
        testo &= System.Environment.NewLine

        ' Grid row 13 is printed under its own heading line. Its caption comes from
        ' StringaTesto(506) instead of its column 0 cell, so only columns 1 and 2 of that row are
        ' used.
        testo &= StringaTesto(505)
        testo &= System.Environment.NewLine
        testo &= StringaTesto(506)
        For i = StringaTesto(506).Length To spazio
            testo &= " "
        Next
        testo &= DataGridView1(1, 13).Value
        For i = DataGridView1(1, 13).Value.Length To 10
            testo &= " "
        Next
        testo &= DataGridView1(2, 13).Value
        testo &= System.Environment.NewLine

        testo &= System.Environment.NewLine
        ' The next two rows take their caption, value and unit all from form labels.
        testo &= Label25.Text
        For i = Label25.Text.Length To spazio
            testo &= " "
        Next
        testo &= Label10.Text
        For i = Label10.Text.Length To 10
            testo &= " "
        Next
        testo &= Label42.Text
        testo &= System.Environment.NewLine
        testo &= Label26.Text
        For i = Label26.Text.Length To spazio
            testo &= " "
        Next
        testo &= Label12.Text
        For i = Label12.Text.Length To 10
            testo &= " "
        Next
        testo &= Label43.Text
        testo &= System.Environment.NewLine

        ' Each remaining block is a heading line followed by one row. That row has a caption from
        ' StringaTesto and a value and unit from labels. The last row ends without a trailing
        ' newline.
        testo &= StringaTesto(507)
        testo &= System.Environment.NewLine
        testo &= StringaTesto(508)
        For i = StringaTesto(508).Length To spazio
            testo &= " "
        Next
        testo &= Label14.Text
        For i = Label14.Text.Length To 10
            testo &= " "
        Next
        testo &= Label20.Text
        testo &= System.Environment.NewLine
        testo &= StringaTesto(509)
        testo &= System.Environment.NewLine
        testo &= StringaTesto(510)
        For i = StringaTesto(510).Length To spazio
            testo &= " "
        Next
        testo &= Label16.Text
        For i = Label16.Text.Length To 10
            testo &= " "
        Next
        testo &= Label45.Text

        testo &= System.Environment.NewLine
        testo &= StringaTesto(511)
        testo &= System.Environment.NewLine
        testo &= StringaTesto(512)
        For i = StringaTesto(512).Length To spazio
            testo &= " "
        Next
        testo &= Label24.Text
        For i = Label24.Text.Length To 10
            testo &= " "
        Next
        testo &= Label46.Text

        ' Writes the finished report in one call. The printing branch below reads this file back,
        ' so the write has to come before the reader is opened.
        System.IO.File.WriteAllText(strFileName, testo)
        'Create a new instance of the PrintDocument class and set the document name

        Dim objPrintDocument As New System.Drawing.Printing.PrintDocument
        ' DocumentName is the job name the print system shows for this document.
        objPrintDocument.DocumentName = "Text File Print Demo"

        'Display the PrintDialog control and try to print the document

        PrintDialog1.AllowPrintToFile = False
        ' The dialog only offers printing the whole document. Page selection, page ranges and
        ' print-to-file are turned off.
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = objPrintDocument

        ' On Cancel nothing is printed, but the text file stays on disk. On OK, the file is opened
        ' into objStreamToPrint and the Courier New font is set up. Courier New is monospaced, so
        ' the space padding lines the columns up on paper. The PrintPage handler is then attached
        ' and the chosen printer settings are copied across. Because a new PrintDocument is
        ' created on each click, the handler is attached only once to each instance.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'Instantiate a stream reader to read the selected text file

            objStreamToPrint = New StreamReader(strFileName)

            'Instantiate a font object to use with the document.
            objPrintFont = New Font("Courier new", 10)

            'Set the document print routine
            AddHandler objPrintDocument.PrintPage, AddressOf Me.objPrintDocument_PrintPage

            'Set the PrintDocument print dialog settings to that chosen in the
            'PrintDialog control
            objPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings

            'Print the document
            Try
                ' Print raises PrintPage through the attached handler. The Finally block closes
                ' the reader even if printing throws, so the report file is not left open.
                objPrintDocument.Print()
            Finally
                'Close the stream
                objStreamToPrint.Close()
                ' Clearing the field after closing means a later click starts with no leftover
                ' reader.
                objStreamToPrint = Nothing
            End Try

        End If

    End Sub

End Class
