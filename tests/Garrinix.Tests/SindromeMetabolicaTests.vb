Imports System.IO
Imports System.Xml.Linq
Imports Garrinix.Btrieve.Nativo
Imports Garrinix.Estrazione
Imports Microsoft.Data.Sqlite
Imports Xunit

''' <summary>
''' Sindrome Metabolica on a Garrinix folder made with the Btrieve stand-in through BtrieveTests'
''' folder and helpers: the counts by sex in EXPORTS, the enrolment file and the SQLite copy.
''' </summary>
Public Class SindromeMetabolicaTests
    Implements IDisposable

    ''' <summary>
    ''' The BtrieveTests instance owns the test folder b.dir and the files made with Crea; xUnit
    ''' builds a new class instance for each test, so every test starts from its own folder, which
    ''' Dispose hands back.
    ''' </summary>
    Private ReadOnly b As New BtrieveTests()
    ''' <summary>
    ''' Today as an OLE Automation day number, so offsets such as oggi - 30 or oggi + 5 are whole
    ''' days back or ahead.
    ''' </summary>
    Private ReadOnly oggi As Double = Now.Date.ToOADate()
    ''' <summary>
    ''' The settings object is Shared and reached by reflection, so a value written by one test
    ''' would stay for later tests; the tests that change it put it back in Finally.
    ''' </summary>
    Private Shared ReadOnly Impostazioni As Configuration.SettingsBase = GetType(BtrSQL).Assembly.GetType("Garrinix.Estrazione.My.MySettings").GetProperty("Default").GetValue(Nothing)

    Public Sub New()
        ' Six INI records, keys 0 to 5, all carry the doctor name that Estrazione sets as
        ' NomeMedico and point Dir1 at the test folder.
        b.Crea(Of Type_GarrinixIni)("GARRINIX.INI", "0:key")
        For k As Integer = 0 To 5
            b.Inserisci(BtrieveTests.Rec(Of Type_GarrinixIni)("key", k, "nome", "DR. MARIO ROSSI", "Dir1", b.dir))
        Next
        ' GarrinixPaths looks for it under this name (the file system here tells case apart).
        File.Move(Path.Combine(b.dir, "GARRINIX.INI"), Path.Combine(b.dir, "garrinix.ini"))
        ' Every table starts empty with its key ("a+b" is a compound key); each test inserts only
        ' the rows it needs.
        b.Crea(Of Type_anagpaz)("ANAGPAZ.BTR", "0:codcli")
        b.Crea(Of Type_misure)("MISURE.BTR", "0:codcli+datam")
        b.Crea(Of Type_esdat2)("ESDAT2.BTR", "0:Codcli+DataEs")
        b.Crea(Of Type_esenz)("ESENZ.BTR", "0:codcli")
        b.Crea(Of Type_problemi)("PROBLEMI.BTR", "0:codcli")
        b.Crea(Of Type_prescriz)("PRESCRIZ.BTR", "0:Codcli+Data")
        b.Crea(Of Type_tsfbdf01)("TSFBDF01.TAB", "0:keyfarm")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        b.Dispose()
    End Sub

    ''' <summary>A patient with one measure a month ago and the exams trigl, Gli1 and ClstHDL.</summary>
    Private Sub Paziente(codcli As Integer, sesso As String, addome As Short, pmax As Short, pmin As Short, trigl As Single, gli As Single, hdl As Single)
        ' The codfis "CF" & codcli is the first cell the reports print for a patient, e.g. CF1.
        b.Inserisci(BtrieveTests.Rec(Of Type_anagpaz)("codcli", codcli, "cognome", "PAZIENTE" & codcli, "sesso", sesso, "codfis", "CF" & codcli))
        b.Inserisci(BtrieveTests.Rec(Of Type_misure)("codcli", codcli, "datam", oggi - 30, "addome", addome, "pmax", pmax, "pmin", pmin))
        ' The three results are dated 20 days back, ten days after the measure, under the exam
        ' codes the statistic counts for triglycerides, glycaemia and HDL.
        b.Inserisci(BtrieveTests.Rec(Of Type_esdat2)("Codcli", codcli, "DataEs", oggi - 20, "Codes", "trigl", "Valore", trigl),
                    BtrieveTests.Rec(Of Type_esdat2)("Codcli", codcli, "DataEs", oggi - 20, "Codes", "Gli1", "Valore", gli),
                    BtrieveTests.Rec(Of Type_esdat2)("Codcli", codcli, "DataEs", oggi - 20, "Codes", "ClstHDL", "Valore", hdl))
    End Sub

    Private Function Estrazione() As estrazioneSindromeMetabolica
        ' Each call builds a fresh object that reloads the saved enrolments with
        ' CaricaArruolamenti, so a later call sees what an earlier object saved.
        Dim sm As New estrazioneSindromeMetabolica(b.dir) With {.dbModel = New BtrSQL(b.dir), .NomeMedico = "DR. MARIO ROSSI"}
        sm.CaricaArruolamenti()
        Return sm
    End Function

    ''' <summary>
    ''' Runs a statistic. The program opens the saved file with the program the system has for it, and
    ''' fails at that last step where there is none, as here.
    ''' </summary>
    Private Shared Sub Elabora(statistica As Action)
        ' Only an exception whose InnerException is a Win32Exception is swallowed; any other
        ' failure still fails the test.
        Try
            statistica()
        Catch ex As Exception When TypeOf ex.InnerException Is ComponentModel.Win32Exception
        End Try
    End Sub

    ''' <summary>The non-empty rows of an EXPORTS workbook, cells joined by "|".</summary>
    Private Function Righe(nome As String) As String()
        ' SpreadsheetML namespace: the .xls exports are XML workbooks.
        Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        ' A row whose cells are all empty joins to "" and is dropped, so spacer rows don't shift
        ' the expected arrays.
        Return XDocument.Load(Path.Combine(b.dir, "EXPORTS", nome)).Descendants(ss + "Row").Select(Function(r) String.Join("|", r.Elements(ss + "Cell").Select(Function(c) c.Value))).Where(Function(r) r <> "").ToArray()
    End Function

    <Fact>
    Public Sub Statistica_per_sesso_nei_file_EXPORTS()
        ' Patient 1 is over every bound (waist 110 > 102, 150/95, trigl 200, glycaemia 130, HDL 35
        ' < 40); patient 2 is under all of them, with HDL 60 ≥ 50.
        Paziente(1, "M", 110, 150, 95, 200, 130, 35)
        Paziente(2, "F", 80, 120, 80, 100, 90, 60)
        ' Exemption "013" gives patient 1 ese13 "SI"; "48" gives patient 2 "NO".
        b.Inserisci(BtrieveTests.Rec(Of Type_esenz)("codcli", 1, "codpat1", 1, "numesticket1", "013"),
                    BtrieveTests.Rec(Of Type_esenz)("codcli", 2, "codpat1", 1, "numesticket1", "48"))
        ' Drug 10 has ATC C02AC01; its prescription to patient 1 makes trattamentoIpertensione
        ' "S", while trattamentoGlicemia stays "".
        b.Inserisci(BtrieveTests.Rec(Of Type_tsfbdf01)("keyfarm", 10, "atc", "C02AC01", "nomecomm", "CATAPRESAN"))
        b.Inserisci(BtrieveTests.Rec(Of Type_prescriz)("Codcli", 1, "Data", oggi - 10, "Tipo", "F", "KeyFarm", 10, "Dex", "CATAPRESAN"))
        Impostazioni("AbilitaRicercaTrattamento") = True
        Dim sm = Estrazione()
        Try
            ' The 2 shows in the heading as "2 quadrimestre"; False counts every patient, not only
            ' the enrolled ones.
            Elabora(Sub() sm.ElaboraStatistica(False, 2))
            Elabora(Sub() sm.ElaboraStatisticaCompleta(False, 2))
        Finally
            Impostazioni("AbilitaRicercaTrattamento") = False
        End Try

        Dim statistica = {"Progetto Sindrome Metabolica", "Medico: DR. MARIO ROSSI", "Periodo di riferimento: 2 quadrimestre", "|Maschi|Femmine|Totale",
                          "Numero pazienti arruolati|1|1|2", "girovita >102(M), >88(F)|1|0|1", "PA >130/85|1|0|1", "trigliceridi >150|1|0|1",
                          "glicemia >110mg/dl|1|0|1", "HDL <40(M), <50(F)|1|0|1"}
        Assert.Equal(statistica, Righe("SindromeMetabolica.xls"))
        ' The complete report adds a row for each patient counted.
        Assert.Equal(statistica.Concat({"CF1|110|130|150/95|200|35", "CF2|80|90|120/80|100|60"}), Righe("SindromeMetabolicaCompleta.xls"))
        ' Index 0 is patient 1 and index 1 patient 2, as the asserted values show.
        With sm.pazienti(0).rigaEstrazioneSM
            Assert.Equal({"SI", "S", ""}, { .ese13, .trattamentoIpertensione, .trattamentoGlicemia})
        End With
        Assert.Equal("NO", sm.pazienti(1).rigaEstrazioneSM.ese13)
    End Sub

    <Fact>
    Public Sub Soglie_ultimo_valore_e_solo_arruolati()
        ' Each pair sits on either side of a bound: 103/102 waist, 111/110 glycaemia, 39/40 and
        ' 49/50 HDL, trigl 150 counted and 149 not; PA needs both pmax > 130 and pmin > 85, so
        ' 131/85 and 130/86 fail.
        Paziente(1, "M", 103, 131, 86, 150, 111, 39)
        Paziente(2, "M", 102, 131, 85, 149, 110, 40)
        Paziente(3, "F", 89, 130, 86, 150, 111, 49)
        Paziente(4, "F", 88, 140, 90, 149, 110, 50)
        ' Older measures and results give way to the latest; a result dated after today is left out.
        b.Inserisci(BtrieveTests.Rec(Of Type_misure)("codcli", 2, "datam", oggi - 400, "addome", 120, "pmax", 180, "pmin", 100))
        ' If the older rows were used, patient 2 would count for waist, PA and triglycerides, and
        ' the future Gli1 of 200 would make patient 4 count for glycaemia; the counts of 1 show
        ' they are skipped.
        b.Inserisci(BtrieveTests.Rec(Of Type_esdat2)("Codcli", 2, "DataEs", oggi - 400, "Codes", "trigl", "Valore", 300),
                    BtrieveTests.Rec(Of Type_esdat2)("Codcli", 4, "DataEs", oggi + 5, "Codes", "Gli1", "Valore", 200))
        Dim sm = Estrazione()
        Elabora(Sub() sm.ElaboraStatistica(False, 1))
        ' Skip(4) drops the title, doctor, period and column-header rows.
        Assert.Equal({"Numero pazienti arruolati|2|2|4", "girovita >102(M), >88(F)|1|1|2", "PA >130/85|1|1|2", "trigliceridi >150|1|1|2",
                      "glicemia >110mg/dl|1|1|2", "HDL <40(M), <50(F)|1|1|2"}, Righe("SindromeMetabolica.xls").Skip(4))

        ' Enrolling 1 and 4 leaves one male and one female; patient 4 exceeds only PA (140/90),
        ' hence the female zeros and PA 2.
        sm.arruolamenti.AddRange({1, 4})
        Assert.True(sm.SalvaArruolamenti())
        sm = Estrazione()
        Elabora(Sub() sm.ElaboraStatistica(True, 1))
        Assert.Equal({"Numero pazienti arruolati|1|1|2", "girovita >102(M), >88(F)|1|0|1", "PA >130/85|1|1|2", "trigliceridi >150|1|0|1",
                      "glicemia >110mg/dl|1|0|1", "HDL <40(M), <50(F)|1|0|1"}, Righe("SindromeMetabolica.xls").Skip(4))

        ' The nominal workbook: the field names over one row per enrolled patient.
        Elabora(Sub() sm.SalvaFileExcelNominale(Path.Combine(b.dir, "EXPORTS", "Nominale.xls"), True))
        ' Row 0 holds the field names; each later row is one enrolled patient.
        Dim nominale = Righe("Nominale.xls").Select(Function(r) r.Split("|"c)).ToArray()
        Assert.Equal({"Codice fiscale", "Diabete", "Data insorgenza diabete", "Pressione arteriosa MAX"}, {nominale(0)(2), nominale(0)(7), nominale(0)(8), nominale(0)(9)})
        Assert.Equal({"CF1|131", "CF4|140"}, nominale.Skip(1).Select(Function(c) c(2) & "|" & c(9)))

        ' Measures out of date order: the most recent one is kept.
        Dim p As New paziente(9)
        ' Both measures fall inside the Date.MinValue–Now window set below, so only their dates
        ' decide: the five-day-old 90 wins over 120.
        p.misure.AddRange({New misura(Now.AddDays(-5)) With {.addome = 90}, New misura(Now.AddDays(-50)) With {.addome = 120}})
        p.rigaEstrazioneSM = New rigaEstrazioneSindromeMetabolica(p, Date.MinValue, Now)
        sm.GEtLast_MisureSM(p)
        Assert.Equal(90D, p.rigaEstrazioneSM.addome.Value)
    End Sub

    <Fact>
    Public Sub Arruolamenti_salvati_e_riletti()
        Dim sm = Estrazione()
        ' The first object saves 12 and 40; the second reloads them, adds 7 and saves all three,
        ' in that order.
        sm.arruolamenti.AddRange({12, 40})
        Assert.True(sm.SalvaArruolamenti())
        sm = Estrazione()
        sm.arruolamenti.Add(7)
        Assert.True(sm.SalvaArruolamenti())
        Assert.Equal({12, 40, 7}, Estrazione().arruolamenti)
    End Sub

    <Fact>
    Public Sub Copia_SQLite_di_anagpaz_e_prescriz()
        Paziente(1, "M", 110, 150, 95, 200, 130, 35)
        ' The date goes in as the raw day number 45000.0 and comes back as the text "45000.0".
        b.Inserisci(BtrieveTests.Rec(Of Type_prescriz)("Codcli", 1, "Data", 45000.0, "Tipo", "F", "KeyFarm", 10, "Dex", "TRIATEC"))
        Dim percorso = Impostazioni("garrinixSwapPathDB")
        ' BTR2SQLite writes into the folder named by garrinixSwapPathDB, so it is pointed at the
        ' test folder for these two copies only.
        Impostazioni("garrinixSwapPathDB") = b.dir
        Try
            Dim btr As New BtrSQL(b.dir)
            Assert.True(btr.BTR2SQLite(BtrSQL.Tables.Anagpaz, True))
            Assert.True(btr.BTR2SQLite(BtrSQL.Tables.Prescriz, True))
        Finally
            Impostazioni("garrinixSwapPathDB") = percorso
        End Try

        Using c As New SqliteConnection("Data Source=" & Path.Combine(b.dir, "garrinixSwap.sqlite"))
            c.Open()
            Dim cmd = c.CreateCommand()
            ' The join and the '|' concatenation turn the copied rows into one string;
            ' ExecuteScalar returns the first column of the first row.
            cmd.CommandText = "SELECT a.codcli || '|' || a.cognome || '|' || a.sesso || '|' || p.KeyFarm || '|' || p.Dex || '|' || p.Data FROM anagpaz a JOIN prescriz p ON p.Codcli = a.codcli"
            Assert.Equal("1|PAZIENTE1|M|10|TRIATEC|45000.0", cmd.ExecuteScalar())
        End Using
    End Sub

End Class
