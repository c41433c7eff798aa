' Reads chart metadata from MySQL tables named chart_data_<suffix> over the form's shared
' connection, and does nothing when the connection flag is false. One routine builds comma-led
' lists of per-curve column names for every non-empty collection, another counts rows whose first
' column has no semicolon into NumeroMisure, and a third blanks the channel and instrument
' description fields. Errors during database reads are swallowed, so the list comes back empty and
' the count stays zero.
#Region "Imports"

Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Text
Imports System.Drawing.Printing
Imports System.Math

Imports MySql.Data
Imports MySql.Data.MySqlClient

Imports ZedGraph
Imports Dundas.Gauges.WinControl

#End Region ' Imports

Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns an empty builder both when disconnected and on any error, so callers cannot tell
    ''' these apart from a table with no collections.
    ''' </summary>
    Private Function LoadCollection(db_name As String, tb_name As String) As StringBuilder
        Dim sb As StringBuilder = New StringBuilder

        If fg_VisualizzaDati_MySQL_Connect = False Then Return sb

        Try
            Dim dt As New DataTable()

            Dim query As String = String.Format("SELECT DISTINCT col_collection FROM {0}.chart_data_{1};", db_name, tb_name)
            Dim da As New MySqlDataAdapter(query, MySQL_VisualizzaDati_Connection)
            Dim commandBuilder As New MySqlCommandBuilder(da)
            da.Fill(dt)

            If dt.Rows.Count > 0 Then

                For r As Integer = 0 To dt.Rows.Count - 1

                    If dt.Rows(r)("col_collection").ToString <> "" Then

                        Dim dt_data As New DataTable()
                        query = String.Format("select * from {0}.chart_data_{1} where col_collection=@col_collection;", db_name, tb_name)
                        da = New MySqlDataAdapter(query, MySQL_VisualizzaDati_Connection)
                        da.SelectCommand.Parameters.AddWithValue("@col_collection", dt.Rows(r)("col_collection"))
                        commandBuilder = New MySqlCommandBuilder(da)
                        da.Fill(dt_data)

                        For rr As Integer = 0 To dt_data.Rows.Count - 1

                            ' col_curvename must hold at least two semicolon-separated parts;
                            ' fewer raises an index error that the Catch turns into an empty
                            ' result, discarding everything already appended.
                            Dim columnstring As String() = dt_data.Rows(rr)("col_curvename").ToString.Split(Convert.ToChar(";"))
                            Dim name1 As String = columnstring(0).Trim
                            Dim name2 As String = columnstring(1).Trim

                            ' For example "meas_3" gives 3; text that is not a number after
                            ' removing "meas_" throws and also empties the result.
                            Dim numcurve As Integer = Convert.ToInt16(name1.Replace("meas_", ""))

                            ' Only the e-columns get a zero pad below 10: curve 3 yields e03_1 to
                            ' e03_6, curve 12 yields e12_1 to e12_6, while text_, stat_ and the
                            ' others stay unpadded.
                            If numcurve < 10 Then
                                sb.Append(String.Format(",text_{0},stat_{1},type_{2},meas_{3},um_{4},res_{5},e0{6}_1,e0{7}_2,e0{8}_3,e0{9}_4,e0{10}_5,e0{11}_6",
                                      numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve))
                            Else
                                sb.Append(String.Format(",text_{0},stat_{1},type_{2},meas_{3},um_{4},res_{5},e{6}_1,e{7}_2,e{8}_3,e{9}_4,e{10}_5,e{11}_6",
                                      numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve, numcurve))
                            End If

                            ' Each curve becomes one line that starts with a comma and ends with
                            ' CRLF.
                            sb.Append(vbCrLf)
                        Next
                    End If

                Next

            End If

        Catch ex As Exception
            sb = New System.Text.StringBuilder
        End Try

        Return sb

    End Function

    Public Sub CalcolaNumeroMisure()

        Dim db_name As String = "db_renvifen"


        ' Reset before the connection check so a disconnected or failed read leaves zero rather
        ' than an earlier count.
        NumeroMisure = 0
        If fg_VisualizzaDati_MySQL_Connect = False Then Return

        Try
            Dim dt As New DataTable()
            ' Strips both prefixes so "chart_data_abc" becomes "abc", which the query turns back
            ' into chart_data_abc.
            Dim tb_name As String = NomeFileMySQL.Replace("chart_", "").Replace("data_", "")
            Dim query As String = String.Format("SELECT * FROM {0}.chart_data_{1};", db_name, tb_name)
            Dim da As New MySqlDataAdapter(query, MySQL_VisualizzaDati_Connection)
            Dim commandBuilder As New MySqlCommandBuilder(da)
            da.Fill(dt)

            Dim numMeas As Integer = 0

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim str As String = dt.Rows(i)(0).ToString

                    ' Rows whose first column contains a semicolon are not counted as
                    ' measurements.
                    If str.Contains(";") = False Then numMeas += 1
                Next

                NumeroMisure = numMeas

            End If


        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Clears channels 0 to 7 inclusive, so DescriptionCh needs at least eight elements.
    ''' </summary>
    Private Sub DescriptionFile_Init()
        Dim n As Integer

        For n = 0 To 7
            DescriptionCh(n).ch_probe = ""
            DescriptionCh(n).ch_cal = ""
            DescriptionCh(n).ch_sn = ""
        Next

        DescriptionFile.instrtype = ""
        DescriptionFile.instrmodel = ""
        DescriptionFile.instrsubmodel = ""
        DescriptionFile.instrfirmver = ""
        DescriptionFile.instrfirmdate = ""
        DescriptionFile.instrsn = ""
        DescriptionFile.usercode = ""
        DescriptionFile.loginterval = ""
        DescriptionFile.met = ""
        DescriptionFile.clo = ""
    End Sub


End Class
