Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports RenviFen

' The rules of the shared modules that the jobs rest on: the stored MySQL password, the
' tables of the SQL templates (on the MariaDB server of the README, 127.0.0.1:23306 root/root, in a
' scratch database), the licence check, the integrity code of the saved data files, the reading of
' a data file's header and the report strings.
Public Class ModuleTests
    Implements IDisposable

    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "rf_modules_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly db As String = "rf_moduletests_" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private Const Server As String = "server=127.0.0.1;port=23306;user id=root;password=root"
    ' The globals the tests change, given back to the tests that follow.
    Private ReadOnly prima() As Object = {Variabili.DirectFiles, Variabili.Language, Variabili.csiPathFile, Variabili.TipoFile,
                                          ModuleVarReportWBGT.StringaReport.Clone(), Variabili.DimStringaReport}
    ' Closes every message box the code opens, as a user pressing OK.
    Private ReadOnly chiudi As New Timer With {.Interval = 100}

    Public Sub New()
        Directory.CreateDirectory(cartella)
        Variabili.DirectFiles = cartella
        Dizionario.CaricaLabel()
        AddHandler chiudi.Tick, Sub()
                                    For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                        d.Close()
                                    Next
                                End Sub
        chiudi.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        chiudi.Dispose()
        Directory.Delete(cartella, True)
        Using c As New MySqlConnection(Server)
            c.Open()
            Call New MySqlCommand($"DROP DATABASE IF EXISTS {db}", c).ExecuteNonQuery()
        End Using
        Variabili.DirectFiles = CStr(prima(0)) : Variabili.Language = CStr(prima(1))
        Variabili.csiPathFile = CStr(prima(2)) : Variabili.TipoFile = CInt(prima(3))
        ModuleVarReportWBGT.StringaReport = CType(prima(4), String()) : Variabili.DimStringaReport = CInt(prima(5))
    End Sub

    ' The password MDIParent1 keeps in MySQL_CurrentSession.xml: stored encrypted, read back as typed.
    <Fact>
    Public Sub MySQL_password_round_trips_through_RijndaelSimple_with_the_programs_constants()
        Dim cifrata = RijndaelSimple.Encrypt("root", passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        Assert.DoesNotContain("root", cifrata)
        Assert.Equal("root", RijndaelSimple.Decrypt(cifrata, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
    End Sub

    ' Each template makes its table (again at every connect: IF NOT EXISTS), holding every column
    ' its column list names for the writers' inserts.
    <Theory>
    <InlineData("infonet")>
    <InlineData("chart_data_hd32_1_test")>
    <InlineData("addressbook")>
    Public Sub SQL_template_creates_its_table_with_the_columns_of_its_list(ByVal tabella As String)
        Dim crea, colonne As String
        Select Case tabella
            Case "infonet" : crea = Template_Infonet(db) : colonne = Template_Infonet_Col()
            Case "addressbook" : crea = Template_Address(db, tb_addressbook) : colonne = Template_Address_Col()
            Case Else : crea = Template_Chart(db, "data_hd32_1_test") : colonne = Template_Chart_col()
        End Select
        Using c As New MySqlConnection(Server)
            c.Open()
            Call New MySqlCommand($"CREATE DATABASE IF NOT EXISTS {db}", c).ExecuteNonQuery()
            Call New MySqlCommand(crea, c).ExecuteNonQuery()
            Call New MySqlCommand(crea, c).ExecuteNonQuery()
            Dim q As New MySqlCommand("select column_name from information_schema.columns where table_schema=@d and table_name=@t", c)
            q.Parameters.AddWithValue("@d", db)
            q.Parameters.AddWithValue("@t", tabella)
            Dim presenti As New List(Of String)
            Using r = q.ExecuteReader()
                While r.Read() : presenti.Add(r.GetString(0).ToLowerInvariant()) : End While
            End Using
            Dim nomi = colonne.Trim().Trim("("c, ")"c).Split(","c)
            Assert.True(nomi.Length > 7)
            Assert.All(nomi, Sub(n) Assert.Contains(n.Trim().ToLowerInvariant(), presenti))
        End Using
    End Sub

    ' With no activation the maker's decoder could read, every option stays disabled however it
    ' was set, an activation text decodes to text 706 (what every caller takes as "not valid") and
    ' no code can be made for a log (the caller's Catch leaves the option off).
    <Fact>
    Public Sub Licence_check_refuses_every_option()
        For i = 0 To 5
            Variabili.Licenza(i) = True
            xTripleDES.VerificaLicenza(i)
            Assert.False(Variabili.Licenza(i))
        Next
        Assert.Equal(Dizionario.StringaTesto(706), xTripleDES.decripta("0123456789ABCDEF" & vbCrLf & "<numerodiserie>12345678</numerodiserie>", "12345678"))
        Assert.ThrowsAny(Of Exception)(Function() criptaDES("60", "12345678"))
    End Sub

    ' A data file saved with InserisciCodice (as MDIStopMonitor and FormSplitFile save it) passes
    ' FormSplitFile's integrity check, which lists its samples; one changed value fails it.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Integrity_code_is_accepted_and_refused_after_an_edit(ByVal modificato As Boolean)
        Dim log = "Model HD32.1" & vbCrLf & "SN=12345678" & vbCrLf & "Sample interval=60" & vbCrLf &
                  "2024/01/01 10.00.00;20.0;50.0" & vbCrLf & "2024/01/01 10.01.00;20.1;50.2" & vbCrLf &
                  "-->End of Log Session 01<--" & vbCrLf
        Dim salvato = InserisciCodice(log, Mid("SN=12345678", 4))
        If modificato Then salvato = salvato.Replace(";20.1;", ";21.1;")
        Variabili.csiPathFile = Path.Combine(cartella, "log.dlg")
        My.Computer.FileSystem.WriteAllText(Variabili.csiPathFile, salvato, False)
        Variabili.TipoFile = 1
        Using f As New FormSplitFile
            f.Show()
            Application.DoEvents()
            Assert.Equal(If(modificato, 0, 2), f.ComboBox1.Items.Count)
            Assert.Equal(modificato, f.IsDisposed OrElse Not f.Visible)
        End Using
    End Sub

    ' A data file's header "name;unit": the type code the analyses look for (Ta 303, Va 26, the
    ' HD32.1 B/C quantities 256 on, unknown 255), decimals, and the unit code (degree sign lost or
    ' not, unknown 0).
    <Theory>
    <InlineData("Ta", "°C", "303", 1, 1)>
    <InlineData("Va", "m/s", "26", 2, 11)>
    <InlineData("Tp", "?C", "261", 1, 1)>
    <InlineData("XYZ", "furlong", "255", 1, 0)>
    Public Sub Header_gives_type_resolution_and_unit(ByVal nome As String, ByVal unita As String, ByVal tipo As String, ByVal risoluzione As Integer, ByVal um As Integer)
        ' the table of symbols MDIParent1 loads at its start
        Dim finestra = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(MDIParent1))
        GC.SuppressFinalize(finestra)
        GetType(MDIParent1).GetMethod("LoadStringaMisura", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(finestra, Nothing)
        Dim t As String = "", r As Integer
        EstraiTypeMeasRes(nome, t, r)
        Assert.Equal({tipo, CStr(risoluzione), CStr(um)}, {t, CStr(r), CStr(EstraiUnitMeas(unita))})
    End Sub

    ' The report strings of the report type in the language chosen, from the program's files:
    ' English from its _ENG file, Italian from the base file.
    <Theory>
    <InlineData("ENG", "Input channel")>
    <InlineData("ITA", "Canale di ingresso")>
    Public Sub CaricaStringhe_loads_the_report_strings_of_the_language(ByVal lingua As String, ByVal testo As String)
        Dim programma = Path.GetDirectoryName(GetType(Dizionario).Assembly.Location)
        For Each nome In {"Stringhe_WBGT.txt", "Stringhe_WBGT_ENG.txt"}
            File.Copy(Path.Combine(programma, nome), Path.Combine(cartella, nome))
        Next
        Variabili.Language = lingua
        CaricaStringhe(TipoReport.WBGT)
        Assert.Equal(testo, ModuleVarReportWBGT.StringaReport(32))
    End Sub

End Class
