Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows.Forms
Imports Garrinix.Btrieve
Imports Garrinix.Btrieve.Nativo
Imports Garrinix.Estrazione
Imports Xunit

''' <summary>
''' 002's jobs on a Garrinix folder made by the test with the Btrieve stand-in: garrinix.ini (itself
''' a record file) pointing to the archives and to the drug table, three patients with problems,
''' measures, smoking history, exemptions, prescriptions and exam results. Dates are counted back
''' from today, the end date of the extraction.
''' </summary>
Public Class EstrazioneTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "gx" & Guid.NewGuid().ToString("N").Substring(0, 8))
    Private ReadOnly fine As Date = Date.Today

    Public Sub New()
        CreaCartellaGarrinix(dir, fine)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Directory.Delete(dir, True)
    End Sub

#Region "Cartella Garrinix"
    ''' <summary>
    ''' Makes dir\garrinix.ini (entry 0: archives, doctor and licence; entry 2: drug database) and the
    ''' record files. Patient 1 is diabetic with an open problem, patient 3's diabetes was closed
    ''' three years ago; patient 2's exemption 048 has expired.
    ''' </summary>
    Public Shared Sub CreaCartellaGarrinix(ByVal dir As String, ByVal fine As Date)
        Dim arc As String = Path.Combine(dir, "archivi"), bdf As String = Path.Combine(dir, "bdf")
        Directory.CreateDirectory(arc) : Directory.CreateDirectory(bdf)
        Dim d = Function(giorni As Integer) fine.AddDays(-giorni).ToOADate()

        Scrivi(dir, "garrinix.ini", "key", Rec(Of Type_GarrinixIni)("key", 0, "Dir1", arc, "nome", "DOTT. MARIO BIANCHI", "SN", "GX-0042-7781"),
               Rec(Of Type_GarrinixIni)("key", 1), Rec(Of Type_GarrinixIni)("key", 2, "Dir1", bdf))
        Scrivi(bdf, "TSFBDF01.TAB", "keyfarm", Farmaco(101, "A10BA02", "METFORALMIN"), Farmaco(102, "A10AE04", "LANTUS"),
               Farmaco(201, "N02BE01", "TACHIPIRINA"), Farmaco(202, "N02AA55", "DEPALGOS"), Farmaco(203, "N02AA55", "TARGIN"))
        Scrivi(arc, "ANAGPAZ.BTR", "codcli", Paziente(1, "ROSSI", "MARIO", "RSSMRA50E10H501X", "M", 1950),
               Paziente(2, "BIANCHI", "ANNA", "BNCNNA60A41H501Y", "F", 1960), Paziente(3, "VERDI", "LUCA", "VRDLCU70C03H501Z", "M", 1970))
        Scrivi(arc, "PROBLEMI.BTR", "codcli",
               Rec(Of Type_problemi)("codcli", 1, "diagnosi", "250.00", "status", "A", "dataA", d(3650), "dexDiagnosi", "DIABETE MELLITO"),
               Rec(Of Type_problemi)("codcli", 1, "diagnosi", "338.4", "status", "C", "dataA", d(700), "datam", d(60)),
               Rec(Of Type_problemi)("codcli", 1, "diagnosi", "053.9", "status", "C", "dataA", d(900), "datam", d(800)),
               Rec(Of Type_problemi)("codcli", 3, "diagnosi", "250", "status", "C", "dataA", d(3000), "datam", d(1100)))
        Scrivi(arc, "MISURE.BTR", "codcli",
               Rec(Of Type_misure)("codcli", 1, "datam", d(400), "peso", 90, "bmi", 30),
               Rec(Of Type_misure)("codcli", 1, "datam", d(200), "pmax", 140, "pmin", 90, "peso", 80, "altezza", 175, "bmi", 26.1, "addome", 100),
               Rec(Of Type_misure)("codcli", 1, "datam", d(30), "pmax", 130, "pmin", 85, "peso", 78, "bmi", 25.5),
               Rec(Of Type_misure)("codcli", 3, "datam", d(500), "pmax", 150))
        Scrivi(arc, "ANMPRS.BTR", "codcli", Rec(Of Type_anmp)("codcli", 1, "fumo", "S"), Rec(Of Type_anmp)("codcli", 2, "fumo", "N"))
        Scrivi(arc, "ESENZ.BTR", "codcli", Rec(Of Type_esenz)("codcli", 1, "codpat1", 48, "numesticket1", "048", "datasc1", d(-365)),
               Rec(Of Type_esenz)("codcli", 2, "codpat1", 48, "numesticket1", "048", "datasc1", d(1)))
        Scrivi(arc, "PRESCRIZ.BTR", "Codcli", Ricetta(1, 101, d(120), "METFORALMIN 500"), Ricetta(1, 101, d(60), "METFORALMIN 850"),
               Ricetta(1, 102, d(400), "LANTUS"), Ricetta(1, 201, d(10), "TACHIPIRINA"), Ricetta(1, 202, d(20), "DEPALGOS"), Ricetta(3, 101, d(500), "METFORALMIN 500"))
        Scrivi(arc, "ESDAT2.BTR", "Codcli", Esito(1, "HbA1c", 6.8, d(100)), Esito(1, "HbA1c", 7.2, d(40)), Esito(1, "Gli1", 130, d(40)),
               Esito(1, "Clst", 210, d(40)))
    End Sub

    Private Shared Function Paziente(ByVal codcli As Integer, ByVal cognome As String, ByVal nome As String, ByVal cf As String, ByVal sesso As String, ByVal anno As Integer) As Type_anagpaz
        Return Rec(Of Type_anagpaz)("codcli", codcli, "cognome", cognome, "Nome", nome, "codfis", cf, "sesso", sesso, "datan", New Date(anno, 5, 10).ToOADate())
    End Function

    Private Shared Function Farmaco(ByVal keyfarm As Integer, ByVal atc As String, ByVal nome As String) As Type_tsfbdf01
        Return Rec(Of Type_tsfbdf01)("keyfarm", keyfarm, "atc", atc, "nomecomm", nome)
    End Function

    Private Shared Function Ricetta(ByVal codcli As Integer, ByVal keyfarm As Integer, ByVal data As Double, ByVal dex As String) As Type_prescriz
        Return Rec(Of Type_prescriz)("Codcli", codcli, "KeyFarm", keyfarm, "Data", data, "Tipo", "F", "qta", 1, "Dex", dex)
    End Function

    Private Shared Function Esito(ByVal codcli As Integer, ByVal codes As String, ByVal valore As Single, ByVal data As Double) As Type_esdat2
        Return Rec(Of Type_esdat2)("Codcli", codcli, "Codes", codes, "Valore", valore, "DataEs", data)
    End Function

    ''' <summary>A record with the given fields set: name, value, name, value...</summary>
    Private Shared Function Rec(Of T As New)(ByVal ParamArray campi As Object()) As T
        Dim r As New T
        For i As Integer = 0 To campi.Length - 1 Step 2
            Dim fi = GetType(T).GetField(CStr(campi(i)))
            If fi.FieldType Is GetType(Char()) Then
                Dim c As Char() = fi.GetValue(r)
                General.CharsFromString(c, CStr(campi(i + 1)))
                fi.SetValue(r, c)
            Else
                fi.SetValue(r, Convert.ChangeType(campi(i + 1), fi.FieldType))
            End If
        Next
        Return r
    End Function

    ''' <summary>Creates dir\nome with key 0 on the field chiave and inserts the records through 001.</summary>
    Private Shared Sub Scrivi(Of T)(ByVal dir As String, ByVal nome As String, ByVal chiave As String, ByVal ParamArray dati As T())
        Dim v As Object = GetType(T).GetField(chiave).GetValue(Activator.CreateInstance(GetType(T)))
        Dim spec As String = Marshal.SizeOf(GetType(T)) & ";0:" & Marshal.OffsetOf(GetType(T), chiave).ToInt32() & ":" & Marshal.SizeOf(v) & ":integer"
        Dim pos(128) As Byte, data As Byte() = Encoding.ASCII.GetBytes(spec), nomeFile As Byte() = Encoding.ASCII.GetBytes(Path.Combine(dir, nome.ToUpper))
        Assert.Equal(0S, BtLib.Native.BtrCall(BtLib.Operation.Create, pos, data, CShort(data.Length), nomeFile, CShort(nomeFile.Length), 0S))
        Dim err As String = Nothing
        For Each r As T In dati
            Assert.True(Nativo.CRUD.InsertNativo("", dir, "", r, err), err)
        Next
        ' 001 opens garrinix.ini by its lower-case name but inserts through the upper-case one.
        If nome <> nome.ToUpper Then File.Move(Path.Combine(dir, nome.ToUpper), Path.Combine(dir, nome))
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>dd/MM/yyyy of the day giorni days before the end date.</summary>
    Private Function G(ByVal giorni As Integer) As String
        Return fine.AddDays(-giorni).ToString("dd/MM/yyyy")
    End Function

    ''' <summary>Reads or sets a user setting of the program (its My.Settings is Friend).</summary>
    Private Shared Function Impostazione(ByVal nome As String, Optional ByVal valore As Object = Nothing) As Object
        Dim s As Object = GetType(Quick).Assembly.GetType("Garrinix.Estrazione.My.MySettings").GetProperty("Default").GetValue(Nothing)
        If valore IsNot Nothing Then s(nome) = valore
        Return s(nome)
    End Function

    Private Shared Function Trova(Of T As Control)(ByVal f As Form, ByVal nome As String) As T
        Return CType(f.Controls.Find(nome, True).Single(), T)
    End Function
#End Region

    <Fact>
    Public Sub Avvio_finestra_principale_con_menu_che_apre_Quick()
        Impostazione("PathGarrinixINI", dir)
        Dim main As New MainContainer
        main.Show()
        Assert.Equal("Tool Estrazione dati Garrinix", main.Text)
        Dim estrazioni = CType(main.MainMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Visible), ToolStripMenuItem)
        Assert.Equal("ESTRAZIONI", estrazioni.Text)
        Assert.Equal({"Sindrome Metabolica", "Quick"}, estrazioni.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        estrazioni.DropDownItems(1).PerformClick()
        Dim q As Form = main.MdiChildren.Single()
        Assert.IsType(Of Quick)(q)
        Assert.Equal("Garrinix Estrazione Dati", q.Text)
        Assert.NotNull(q.Icon)
    End Sub

    ''' <summary>
    ''' The Quick run from a newly opened Quick window (no OPZIONI first), then "Esporta CSV": one row
    ''' of the 51 CampiQuick columns per patient, the doctor's name from garrinix.ini in the Medico
    ''' column. Rules it rests on: problems, measures and therapies of the last 12 months (an open
    ''' problem counts, one closed before the window does not), the latest non-zero value of each
    ''' measure, the latest result of each exam, the latest prescription of each ATC group (A10BA
    ''' holds A10BA02).
    ''' </summary>
    <Fact>
    Public Sub Quick_righe_CSV_per_paziente()
        For Each nome In {"PathGarrinixINI", "DolorePathEstrazione", "QuickPathEstrazione"}
            Impostazione(nome, dir)
        Next
        Dim f As New Quick
        f.Show()
        ' Under Mono the Dolore run's Excel files can't be opened after saving: its error box is closed.
        Dim chiudi As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler chiudi.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList().ForEach(Sub(x) x.Close())
        Trova(Of Button)(f, "btEstrazioneQuick").PerformClick()
        chiudi.Dispose()
        ' The run's Quick CSV leaves the Dolore file (90 columns) as the Dolore run wrote it.
        Assert.Equal(90, System.IO.File.ReadLines(Path.Combine(dir, "DoloreCronicoNominale.txt")).First().Split(";"c).Length)
        Trova(Of Button)(f, "btSalvaCSV").PerformClick()

        Dim righe As String() = System.IO.File.ReadAllLines(Path.Combine(dir, "Quick_Diabete.txt"))
        Assert.Equal(4, righe.Length)
        Assert.All(righe, Sub(r) Assert.Equal(51, r.Split(";"c).Length))
        Dim rossi As String() = righe.Single(Function(r) r.Contains("ROSSI")).Split(";"c)
        Assert.Equal({"DOTT. MARIO BIANCHI", G(0), "RSSMRA50E10H501X", "MARIO", "ROSSI", "10/05/1950", "M", "SI", G(3650)}, rossi.Take(9))
        Assert.Equal({"130", G(30), "85", G(30), "175", G(200), "78", G(30), "100", G(200)}, rossi.Skip(9).Take(10))
        Assert.Equal({"210", G(40), "", "", "", "", "", "", "", "", "130", G(40), (7.2D).ToString(), G(40)}, rossi.Skip(19).Take(14))
        Assert.Equal({"", "", "METFORALMIN 850", G(60), "", ""}, rossi.Skip(35).Take(6))
        Dim verdi As String() = righe.Single(Function(r) r.Contains("VERDI")).Split(";"c)
        Assert.Equal({"", "", "", ""}, verdi.Skip(7).Take(4))
        Assert.Equal({"", ""}, verdi.Skip(37).Take(2))
    End Sub

    ''' <summary>
    ''' The Dolore run of the Quick window on the enrolled patients (setting AdesioniDolore): named
    ''' and anonymous CSV and the anonymous Excel file. Rules: exemption 048 still valid at the end
    ''' date, diagnoses by exact ICD-9 code ended inside the window (or still open), drugs by ATC code
    ''' and the first two also by trade name (DEPALGOS, not TARGIN), the latest BMI.
    ''' </summary>
    <Fact>
    Public Sub Dolore_righe_e_file_dei_pazienti_arruolati()
        Dim adesioni As New System.Collections.Specialized.StringCollection
        adesioni.AddRange({"1", "2"})
        Impostazione("AdesioniDolore", adesioni)
        Dim e As New estrazioneDolore(dir)
        e.inizializza(False)
        e.DataFineEstrazione = fine
        e.DataInizioRicercaProblemi = fine.AddMonths(-12) : e.DataInizioRicercaTerapie = fine.AddMonths(-12)
        e.DataInizioRicercaBMI = e.DataInizioRicercaProblemi
        e.RiempieElencoPazienti() : e.CaricaAdesioni() : e.PreparaDati() : e.EstraiDati(";")
        e.SalvaFileCsvNominale(Path.Combine(dir, "nom.txt"), ";", True)
        e.SalvaFileCsvAnonimo(Path.Combine(dir, "ano.txt"), ";", True)
        e.SalvaFileExcelAnonimo(Path.Combine(dir, "ano.xls"), True)

        Dim nom As String() = System.IO.File.ReadAllLines(Path.Combine(dir, "nom.txt"))
        Assert.Equal(3, nom.Length)
        Dim testata As String() = nom(0).Split(";"c)
        Assert.Equal(90, testata.Length)
        Dim rossi As String() = nom(1).Split(";"c), bianchi As String() = nom(2).Split(";"c)
        Dim valore = Function(riga As String(), campo As String) riga(Array.IndexOf(testata, campo))
        Assert.Equal({"1", "ROSSI MARIO", "10/05/1950", "RSSMRA50E10H501X", "M"}, rossi.Take(5))
        Assert.Equal({(25.5).ToString(), "SI", "NO", "SI"}, rossi.Skip(6).Take(4))
        Assert.Equal({"SI", "NO", "NO"}, {"Sindrome da dolore cronico", "Herpes Zoster", "Diabete mellito"}.Select(Function(c) valore(rossi, c)))
        Assert.Equal({"SI", "NO", "SI", "NO"}, {"PARACETAMOLO + OSSICODONE", "PARACETAMOLO + NALOXONE", "PARACETAMOLO", "IBUPROFENE"}.Select(Function(c) valore(rossi, c)))
        Assert.Equal({"BIANCHI ANNA", "NO", "NO"}, {"Paziente", "Fumo", "Ese. 48"}.Select(Function(c) valore(bianchi, c)))

        Dim ano As String() = System.IO.File.ReadAllLines(Path.Combine(dir, "ano.txt"))
        Assert.Equal({"1", "M"}, ano(1).Split(";"c).Take(2))
        Assert.DoesNotContain("ROSSI", ano(1))
        Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        Dim righeXls = XDocument.Load(Path.Combine(dir, "ano.xls")).Descendants(ss + "Row").ToList()
        Assert.Equal(3, righeXls.Count)
        Assert.Equal(ano(1).Split(";"c), righeXls(1).Elements(ss + "Cell").Select(Function(c) c.Value))
    End Sub

    <Fact>
    Public Sub Opzioni_mostra_medico_e_licenza_e_rifiuta_cartella_senza_garrinix_ini()
        Impostazione("PathGarrinixINI", dir)
        Dim f As New Opzioni
        f.Show()
        Dim info = Trova(Of DataGridView)(f, "DataGridView1").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) Convert.ToString(r.Cells(1).Value))
        Assert.Equal("DOTT. MARIO BIANCHI", info("Medico"))
        Assert.Equal("GX-0042-7781", info("Licenza Garrinix").TrimEnd())
        Assert.Equal(Path.Combine(dir, "archivi"), info("Percorso Archivi"))

        Dim percorso = Trova(Of TextBox)(f, "tbPathGarrinixINI")
        percorso.Text = Path.Combine(dir, "archivi")
        Trova(Of TextBox)(f, "tbPathExport").Text = dir
        Dim formato = Trova(Of TextBox)(f, "tbDataCustom")
        formato.Text = "dd-MM-yy"
        Trova(Of Button)(f, "btSalvaImpostazioni").PerformClick()
        Dim errori = CType(GetType(Opzioni).GetProperty("ErrorProvider1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ErrorProvider)
        Assert.Equal("Garrinix.ini non trovato nel percorso specificato", errori.GetError(percorso))
        Assert.Equal("", errori.GetError(formato))
        Assert.Equal(dir, Impostazione("PathGarrinixINI"))
        Assert.Equal(dir, Impostazione("DolorePathEstrazione"))
    End Sub

    ''' <summary>
    ''' Rules of a patient's data: an open problem lasts until today and a closed one ends on its
    ''' date; the latest exam result wins whatever the order of the records; an ATC group takes every
    ''' drug whose code holds the group's.
    ''' </summary>
    <Fact>
    Public Sub Regole_problemi_esami_e_gruppi_ATC()
        Dim p As New paziente(7)
        p.RecuperaProblemi(New List(Of Type_problemi) From {
            Rec(Of Type_problemi)("codcli", 7, "diagnosi", "401.9", "status", "A", "dataA", fine.AddYears(-5).ToOADate()),
            Rec(Of Type_problemi)("codcli", 7, "diagnosi", "714.0", "status", "C", "dataA", fine.AddYears(-5).ToOADate(), "datam", fine.AddYears(-2).ToOADate()),
            Rec(Of Type_problemi)("codcli", 8, "diagnosi", "338.4", "status", "A")})
        Assert.True(p.DiagnosiExists("401.9", fine.AddYears(-1), fine))
        Assert.False(p.DiagnosiExists("714.0", fine.AddYears(-1), fine))
        Assert.True(p.DiagnosiExists("714.0", fine.AddYears(-3), fine))
        Assert.False(p.DiagnosiExists("338.4", fine.AddYears(-1), fine))

        p.RecuperaEsitiEsami(New List(Of Type_esdat2) From {Esito(7, "SIS1336", 8.1, fine.AddDays(-10).ToOADate()), Esito(7, "HbA1c", 6.5, fine.AddDays(-90).ToOADate()),
                                                            Esito(8, "HbA1c", 9, fine.ToOADate())})
        Assert.Equal(8.1D, p.GetLastEmoglobinaGlicata().Value)
        Assert.Equal(G(10), p.GetLastEmoglobinaGlicata().data.ToString("dd/MM/yyyy"))
        Assert.Equal(0D, p.GetLastGlicemia().Value)

        ' The Dolore row's age counts whole years: the birthday of tomorrow is still ahead.
        p.anagrafica.dataNascita = fine.AddYears(-40).AddDays(1)
        Assert.Equal("39", New rigaEstrazioneDolore(p).getCSVAnonimo().Split(vbTab)(2))

        Dim bdf As New List(Of Type_tsfbdf01) From {Farmaco(1, "A10AE04", "LANTUS"), Farmaco(2, "A10BA02", "METFORALMIN"), Farmaco(3, "A10AB01", "HUMULIN")}
        Assert.Equal({1, 3}, Garrinix.helper.KeyfarmFromATC.GetKeyfarms_byATC("A10A", bdf))
        Assert.Empty(New Garrinix.helper.KeyfarmFromATC("", bdf).KeyFarms)

        ' The latest prescription of a class wins, and each therapy column pair takes its own code.
        Dim ricetta = Function(k As Integer, atc As String, giorni As Integer, nome As String) New Garrinix.Estrazione.prescrizione With {.dataPrescrizione = fine.AddDays(-giorni), .farmaco = New farmaco With {.farmacoID = k, .ATC = atc, .NomeCommerciale = nome}}
        p.prescrizioni.AddRange({ricetta(2, "A10BA02", 40, "METFORALMIN"), ricetta(2, "A10BA02", 5, "METFORMINA"), ricetta(1, "A10AE04", 30, "LANTUS")})
        Assert.Equal("METFORMINA", p.GetLastATC("a10b", fine.AddYears(-1), fine).Value)
        Dim riga As New rigaEstrazioneQuick(p, fine.AddYears(-1), fine)
        riga.RiempiTerapie({"A10A", "A10BA", "A10BB", "A10BD", "A10BF", "A10BG", "A10BH", "A10BX"}.Select(Function(c) New Garrinix.helper.KeyfarmFromATC(c, bdf)).ToList())
        Assert.Equal({"LANTUS", "METFORMINA", Nothing}, riga.terapie.Take(3).Select(Function(t) t.Value))
    End Sub

End Class
