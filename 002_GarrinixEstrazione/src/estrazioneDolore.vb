' Builds a per-patient extraction for the pain project from Btrieve archives and writes it as CSV
' or as an Excel workbook, each in a nominal or an anonymous layout. inizializza loads the
' patient, problem, measure, anamnesis, exemption, prescription and drug tables, each guarded by
' its own flag. It shrinks prescriptions to rigaTerapieRidotta rows and turns the drug table into
' per-ATC lists of drug keys before dropping it. RiempieElencoPazienti builds paziente objects
' whose adesioneProgettoDolore comes from ListaPazIDAdesioneDolore, which CaricaAdesioni and
' SalvaAdesioni move to and from My.Settings. PreparaDati hands the tables to each enrolled
' patient, EstraiDati fills a fresh rigaEstrazioneDolore for each one, and the Salva methods read
' those rows. Status text and progress are published through Status_Updated and ReportProgress as
' each step runs.
Imports Garrinix.Btrieve
Imports CarlosAg.ExcelXmlWriter
Imports System.IO
Imports Garrinix.Btrieve.Nativo

Public Class estrazioneDolore
#Region "Public"
    Event logDebug(e As ErrObject, info As String)
    Event logError(e As ErrObject, info As String)
    ''' <summary>
    ''' Raised with the current step, the top of the range and a zero minimum. The patient loops
    ''' report their index against Count - 1, while inizializza reports steps 1 to 10 out of 10.
    ''' </summary>
    Public Event ReportProgress(value As Long, max As Long, min As Long)
    ''' <summary>
    ''' Raised after every write to m_status, so a handler reads Status to get the new text.
    ''' </summary>
    Public Event Status_Updated()
    ''' <summary>
    ''' Codes (codcli) of patients enrolled in the pain project. A patient's adesioneProgettoDolore
    ''' is set by testing membership here, and only flagged patients are prepared, extracted and
    ''' saved.
    ''' </summary>
    Public ListaPazIDAdesioneDolore As New List(Of Integer)
    Public ReadOnly Property Status As String
        Get
            Return m_status
        End Get
    End Property
    ''' <summary>
    ''' Raw record lists filled by the Btrieve queries in inizializza and inizializzaAnagrafica. The
    ''' constructor leaves them Nothing, so enumerating one before its query has run throws.
    ''' </summary>
    Public Property TabellaProblemi() As List(Of Nativo.Type_problemi)
    Public Property TabellaPazienti() As List(Of Nativo.Type_anagpaz)
    Public Property TabellaMisure() As List(Of Nativo.Type_misure)
    Public Property TabellaAnamnesi() As List(Of Nativo.Type_anmp)
    Public Property TabellaEsenzioni() As List(Of Nativo.Type_esenz)
    ''' <summary>
    ''' Set to Nothing by RiduciListaTerapie once its rows are copied, after which only
    ''' TabellaPrescrizioniRidotta holds prescriptions.
    ''' </summary>
    Public Property TabellaPrescrizioni() As List(Of Nativo.Type_prescriz)
    ''' <summary>
    ''' Created empty by the constructor and refilled by RiduciListaTerapie. PreparaDati and
    ''' CercaTerapiePaziente read it whenever IsTabellaPrescrizioniRidotta is set.
    ''' </summary>
    Public Property TabellaPrescrizioniRidotta() As List(Of rigaTerapieRidotta)
    ''' <summary>
    ''' Needed only to build arrlistKeyfarm. It is cleared and set to Nothing at the end of
    ''' inizializza.
    ''' </summary>
    Public Property TabellaBDF() As List(Of Nativo.Type_tsfbdf01)
    ''' <summary>
    ''' One paziente per anagpaz record, built by RiempieElencoPazienti. Every extraction and save
    ''' loop walks this list and skips patients who are not enrolled.
    ''' </summary>
    Public Property pazienti() As List(Of paziente)
    Public Property Percorsi() As GarrinixPaths
    ''' <summary>
    ''' Problems and therapies are searched between their start date and DataFineEstrazione. The
    ''' constructor puts both start dates three years before the end.
    ''' </summary>
    Public Property DataInizioRicercaProblemi() As Date
    Public Property DataInizioRicercaTerapie() As Date
    ''' <summary>
    ''' Not set by the constructor, so it keeps the default minimum Date value. Unless a caller sets
    ''' it, every measure up to DataFineEstrazione qualifies in CercaMisureDolore.
    ''' </summary>
    Public Property DataInizioRicercaBMI() As Date
    Public Property DataFineEstrazione() As Date
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Only stores the directory and the default search windows. No archive is read until
    ''' inizializza or inizializzaAnagrafica runs.
    ''' </summary>
    Public Sub New(ByVal directoryGarrinix As String)
        Me.TabellaProblemi = Nothing
        Me.TabellaPazienti = Nothing
        Me.TabellaMisure = Nothing
        Me.TabellaAnamnesi = Nothing
        Me.TabellaEsenzioni = Nothing
        Me.TabellaPrescrizioni = Nothing
        Me.TabellaPrescrizioniRidotta = New List(Of rigaTerapieRidotta)
        Me.TabellaBDF = Nothing
        Me.pazienti = New List(Of paziente)
        m_directoryGarrinix = directoryGarrinix
        IsInitialized = False
        ' The end date is taken once, when the object is built, and both three-year windows count
        ' back from it. Changing DataFineEstrazione later does not move the start dates.
        Me.DataFineEstrazione = Date.Now
        Me.DataInizioRicercaProblemi = Me.DataFineEstrazione.AddYears(-3)
        Me.DataInizioRicercaTerapie = Me.DataFineEstrazione.AddYears(-3)

    End Sub
#End Region
#Region "Private"
#Region "Costanti"
    Const k_msg_inizializzazione As String = "Inizializzazione in corso"
    Const k_msg_EstrazioneDati As String = "Estrazione dati in corso"
    Const k_msg_PreparazioneDati As String = "Preparazione dati in corso"
#End Region
    Private m_status As String
    ''' <summary>
    ''' Recomputed at the end of inizializza as the AND of the eight per-table flags. While it is
    ''' True, inizializza returns at once unless Reinizializza is passed.
    ''' </summary>
    Private IsInitialized As Boolean
    ''' <summary>
    ''' Tells which prescription list is live. When True, TabellaPrescrizioni is Nothing and only
    ''' the reduced list may be read.
    ''' </summary>
    Private IsTabellaPrescrizioniRidotta As Boolean
    ''' <summary>
    ''' One flag per loaded table, so inizializza skips tables already read. resetInizializzazione
    ''' clears six of them but leaves IsInitializedTSFBDF1 and IsInitializedATC set.
    ''' </summary>
    Private IsInitializedAnagpaz As Boolean
    Private IsInitializedProblem As Boolean
    Private IsInitializedEsenzio As Boolean
    Private IsInitializedMisure As Boolean
    Private IsInitializedPrescriz As Boolean
    Private IsInitializedTSFBDF1 As Boolean
    Private IsInitializedAnamnesi As Boolean
    Private IsInitializedATC As Boolean
    Private m_directoryGarrinix As String
    Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"
    Const kSI As String = "SI"
    Const kNO As String = "NO"
    ''' <summary>
    ''' The Excel writers colour columns by index, assuming this layout. A nominal row has 6
    ''' identity columns, then the 4 of k_CampiVarie, 24 problems and 56 drugs, 90 in all. An
    ''' anonymous row has 3 identity columns, 87 in all.
    ''' </summary>
    Const k_CampiIntestazioneAnonima = "ID,Sesso,Età"
    Const k_CampiIntestazioneNominale = "ID,Paziente,Dt.Nascita,CF,Sesso,Età"
    Const k_CampiVarie As String = "BMI,Fumo,Ex Fumatore,Ese. 48"
    Const k_CampiProblemi As String = "Sindrome da dolore cronico,Altri dolori cronici,Herpes Zoster,Diabete mellito,Nevralgia del trigemino,Cefalea,Emicrania,Artrosi diffusa,Sacroileite,Spondilite anchilosante,Ernia discale,Polimialgia reumatica,Algodistrofia,Fibromialgia,Entesopatie,Artrite reumatoide,Artrite reumatoide giovanile,Poliartrite,Artrite psoriasica,Lupus eritematoso sistemico,Sclerosi sistemica,Connettiviti sistemiche,Dismenorrea,Neuropatie tossiche ed infettive non specificate"
    Const k_CampiATC As String = "PARACETAMOLO + OSSICODONE,PARACETAMOLO + NALOXONE,PARACETAMOLO + CODEINA,PARACETAMOLO + TRAMADOLO,PARACETAMOLO,ACIDO ACETILSALICILICO,ACECLOFENAC,ACIDO MEFENAMICO,ACIDO TIAPROFENICO,DEXIBUPROFENE,DEXKETOPROFENE,DICLOFENAC,FLURBIPROFENE,IBUPROFENE,INDOMETACINA,KETOPROFENE,KETOROLAC,MELOXICAM,NABUMETONE,NAPROXENE,PIROXICAM,TENOXICAM,PREDNISONE,BETAMETASONE,CORTISONE ACETATO,DEFLAZACORT,DESAMETASONE,IDROCORTISONE,METILPREDNISOLONE,TRIAMCINOLONE,AMITRIPTILINA,NORTRIPTILINA,DULOXETINA,CARBAMAZEPINA,GABAPENTIN,PREGABALIN,CLONAZEPAM (Rivotril),TRAMADOLO,MORFINA,METADONE,CODEINA,PETIDINA,OSSICODONE,IDROMORFONE,BUPRENORFINA,BUPRENORFINA generico,PENTAZOCINA,FENTANIL,TAPENTADOLO,ALMOTRIPTAN,ELETRIPTAN,FROVATRIPTAN,RIZATRIPTAN,SUMATRIPTAN,ZOLMITRIPTAN,PARACETAMOLO/CAFFEINA"
    ''' <summary>
    ''' Same text as k_CampiVarie, k_CampiProblemi and k_CampiATC joined with commas. The headers
    ''' use only this copy, so an edit to any of the three lists must be repeated here.
    ''' </summary>
    Const k_NomeCampi = "BMI,Fumo,Ex Fumatore,Ese. 48,Sindrome da dolore cronico,Altri dolori cronici,Herpes Zoster,Diabete mellito,Nevralgia del trigemino,Cefalea,Emicrania,Artrosi diffusa,Sacroileite,Spondilite anchilosante,Ernia discale,Polimialgia reumatica,Algodistrofia,Fibromialgia,Entesopatie,Artrite reumatoide,Artrite reumatoide giovanile,Poliartrite,Artrite psoriasica,Lupus eritematoso sistemico,Sclerosi sistemica,Connettiviti sistemiche,Dismenorrea,Neuropatie tossiche ed infettive non specificate,PARACETAMOLO + OSSICODONE,PARACETAMOLO + NALOXONE,PARACETAMOLO + CODEINA,PARACETAMOLO + TRAMADOLO,PARACETAMOLO,ACIDO ACETILSALICILICO,ACECLOFENAC,ACIDO MEFENAMICO,ACIDO TIAPROFENICO,DEXIBUPROFENE,DEXKETOPROFENE,DICLOFENAC,FLURBIPROFENE,IBUPROFENE,INDOMETACINA,KETOPROFENE,KETOROLAC,MELOXICAM,NABUMETONE,NAPROXENE,PIROXICAM,TENOXICAM,PREDNISONE,BETAMETASONE,CORTISONE ACETATO,DEFLAZACORT,DESAMETASONE,IDROCORTISONE,METILPREDNISOLONE,TRIAMCINOLONE,AMITRIPTILINA,NORTRIPTILINA,DULOXETINA,CARBAMAZEPINA,GABAPENTIN,PREGABALIN,CLONAZEPAM (Rivotril),TRAMADOLO,MORFINA,METADONE,CODEINA,PETIDINA,OSSICODONE,IDROMORFONE,BUPRENORFINA,BUPRENORFINA generico,PENTAZOCINA,FENTANIL,TAPENTADOLO,ALMOTRIPTAN,ELETRIPTAN,FROVATRIPTAN,RIZATRIPTAN,SUMATRIPTAN,ZOLMITRIPTAN,PARACETAMOLO/CAFFEINA"
    ''' <summary>
    ''' These three values are read from My.Settings when the instance is created.
    ''' </summary>
    Private m_NomeFileAnonimo As String = My.Settings.DoloreNomeFileAnonimo
    Private m_NomeFileNominale As String = My.Settings.DoloreNomeFileNominale
    Private m_GMA As String = My.Settings.DoloreFormatoData

    ''' <summary>
    ''' 24 ICD-9 codes in the same order as k_CampiProblemi. CercaProblemiDolore appends one flag
    ''' per entry, so entry n fills the n-th problem column.
    ''' </summary>
    Private elencoProblemiICD9 As String() = {"338.4", "338.29", "053.9", "250", "350.1", "784.0", "346.90", "715.00", "720.2", "720.0", "722.2", "725", "733.7", "729.0", "726.9", "714.0", "714.30", "714.9", "696.0", "710.0", "710.1", "710.9", "625.3", "357.9"}
    ''' <summary>
    ''' 56 ATC codes aligned with k_CampiATC, one per drug column. A code that repeats after the
    ''' first two entries gets the same key list each time, so those columns always carry the same
    ''' flag.
    ''' </summary>
    Private elencoCodATC As String() = {"N02AA55", "N02AA55", "N02BE51", "N02AX52", "N02BE01", "N02BA01", "M01AB16", "M01AG01", "M01AE11", "M01AE14", "M01AE17", "M01AB05", "M01AE09", "M01AE01", "M01AB01", "M01AE03", "M01AB15", "M01AC06", "M01AX01", "M01AE02", "M01AC01", "M01AC02", "H02AB07", "H02AB01", "H02AB10", "H02AB13", "H02AB02", "H02AB09", "H02AB04", "H02AB08", "N06AA09", "N06AA10", "N06AX21", "N03AF01", "N03AX12", "N03AX16", "N03AE01", "N02AX02", "N02AA01", "N07BC02", "N02BE51", "N02AB02", "N02AA05", "N02AA03", "N02AE01", "N07BC01", "N02AD01", "N02AB03", "N02AX06", "N02CC05", "N02CC06", "N02CC07", "N02CC04", "N02CC01", "N02CC03", "N02BE51"}
    ''' <summary>
    ''' Commercial names paired by index with the leading entries of elencoCodATC. Its length, 2, is
    ''' how many leading ATC entries must also match nomecomm, which is what separates the two
    ''' columns that share code N02AA55.
    ''' </summary>
    Private elencoNomeComm As String() = {"DEPALGOS", "TARGIN"}
    ''' <summary>
    ''' Compared with esenzione.nome in HasEse48.
    ''' </summary>
    Private Const K_ESENZ_TO_SEARCH As String = "048"
    Private listaFarmaci As List(Of Btrieve.Nativo.Type_tsfbdf01) = Nothing
    ''' <summary>
    ''' One list of keyfarm values per elencoCodATC entry, built in inizializza. A patient's drug
    ''' column is True when any prescription in the window has a KeyFarm in the matching list.
    ''' </summary>
    Private arrlistKeyfarm As List(Of Integer)()
    ''' <summary>
    ''' Copies each full prescription into a small rigaTerapieRidotta holding patient, drug key,
    ''' date, quantity, type and description, then drops the full table. It refuses to run before
    ''' prescriptions are loaded and returns at once when already reduced, so repeated calls do no
    ''' work.
    ''' </summary>
    Private Sub RiduciListaTerapie()
        If Not Me.IsInitializedPrescriz Then Throw New Exception("Exception Occured in RiduciListaTerapie: IsInitializedPrescriz = false")
        Try
            If Me.IsTabellaPrescrizioniRidotta Then
                Exit Sub
            End If
            m_status = "Riduzione informazioni delle Prescrizioni totali"
            RaiseEvent Status_Updated()
            Me.TabellaPrescrizioniRidotta.Clear()

            For Each p As Nativo.Type_prescriz In Me.TabellaPrescrizioni
                Dim i As New rigaTerapieRidotta
                With p
                    i.Codcli = .Codcli
                    i.keyFarm = .KeyFarm
                    ' The OLE Automation number is converted to a Date once here.
                    ' CercaTerapiePaziente can then compare dates directly, while
                    ' CercaTerapiePaziente_Full converts on every comparison.
                    i.Data = Date.FromOADate(.Data)
                    i.quantità = .qta
                    i.Tipo = .Tipo
                    ' Dex is a fixed-length char array; trailing NULs and then trailing blanks are
                    ' stripped.
                    i.descrizione = New String(.Dex).TrimEnd(vbNullChar).TrimEnd
                End With
                Me.TabellaPrescrizioniRidotta.Add(i)
            Next
            ' From here TabellaPrescrizioni is Nothing. Any reader must first check
            ' IsTabellaPrescrizioniRidotta, as PreparaDati and CercaTerapiePaziente do.
            Me.TabellaPrescrizioni.Clear()
            Me.TabellaPrescrizioni = Nothing
            Application.DoEvents()
            ' Set only after the full list is released. A failure while copying leaves the flag
            ' False with TabellaPrescrizioni still loaded, and the next call clears the partial
            ' reduced list before starting again.
            Me.IsTabellaPrescrizioniRidotta = True
            m_status = "Riduzione informazioni delle Prescrizioni totali - completato"
            RaiseEvent Status_Updated()
        Catch ex As Exception
            Throw New Exception("Exception Occured in RiduciListaTerapie", ex)
        End Try
    End Sub
#End Region
#Region "Public Subroutines"
    ''' <summary>
    ''' Splitting on commas gives the 90 header cells that SalvaFileExcelNominale writes, in row
    ''' order.
    ''' </summary>
    Function getHeaderNominale() As String()
        Return Split(String.Format("{0},{1}", k_CampiIntestazioneNominale, k_NomeCampi), ",")
    End Function
    ''' <summary>
    ''' Same as the nominal header but with three identity fields, 87 cells in all.
    ''' </summary>
    Function getHeaderAnonimo() As String()
        Return Split(String.Format("{0},{1}", k_CampiIntestazioneAnonima, k_NomeCampi), ",")
    End Function
    ''' <summary>
    ''' Hands the loaded tables to each enrolled patient through the paziente Recupera methods;
    ''' other patients only advance the progress count. The prescription source follows
    ''' IsTabellaPrescrizioniRidotta because TabellaPrescrizioni is Nothing after reduction.
    ''' </summary>
    Public Sub PreparaDati()
        m_status = k_msg_PreparazioneDati
        RaiseEvent Status_Updated()
        Try
            For itm As Int64 = 0 To Me.pazienti.Count - 1
                Dim p As paziente = Me.pazienti(itm)
                ' With 5 patients, progress runs 0 to 4 against a maximum of 4. With one patient
                ' the maximum is 0.
                RaiseEvent ReportProgress(itm, Me.pazienti.Count - 1, 0)
                If p.adesioneProgettoDolore Then
                    p.RecuperaProblemi(Me.TabellaProblemi)
                    p.RecuperaMisure(Me.TabellaMisure)
                    p.RecuperaAnamnesi(Me.TabellaAnamnesi)
                    p.RecuperaEsenzioni(Me.TabellaEsenzioni)
                    If Me.IsTabellaPrescrizioniRidotta Then
                        p.RecuperaPrescrizioni(Me.TabellaPrescrizioniRidotta)
                    Else
                        p.RecuperaPrescrizioni(Me.TabellaPrescrizioni)
                    End If
                End If
                ' Clears only the local reference; the paziente stays in the list.
                p = Nothing
            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Builds a new rigaEstrazioneDolore for every enrolled patient and fills BMI, smoking,
    ''' exemption 048, problems and therapies. A fresh row matters because CercaProblemiDolore only
    ''' appends, so reusing a row would add another 24 problem flags.
    ''' </summary>
    Public Sub EstraiDati(Optional ByVal separatoreCSV As String = vbTab)
        m_status = k_msg_EstrazioneDati
        RaiseEvent Status_Updated()
        Try
            For itm As Int64 = 0 To Me.pazienti.Count - 1
                With pazienti(itm)
                    RaiseEvent ReportProgress(itm, Me.pazienti.Count - 1, 0)
                    ' Lets the Windows Forms message loop process pending messages, such as
                    ' progress repaints, between patients.
                    Application.DoEvents()
                    If .adesioneProgettoDolore Then
                        .rigaEstrazioneDolore = New rigaEstrazioneDolore(Me.pazienti(itm))
                        .rigaEstrazioneDolore.SeparatoreCSV = separatoreCSV
                        CercaMisureDolore(Me.pazienti(itm))
                        CercaFumo(Me.pazienti(itm))
                        CercaEse48(Me.pazienti(itm))
                        CercaProblemiDolore(Me.pazienti(itm))
                        CercaTerapiePaziente(Me.pazienti(itm))
                    End If
                End With
            Next
            m_status = "Estrazione dati in corso - completata. Dati pronti per l'esportazione."
            RaiseEvent Status_Updated()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Builds the whole file as one string: an optional header with commas turned into
    ''' separatoreCampi, then one line per enrolled patient from the row EstraiDati built. Each
    ''' row's SeparatoreCSV is overwritten with separatoreCampi, and a later Excel save splits on
    ''' that same value. File.CreateText replaces any existing file and writes UTF-8. With no header
    ''' and no enrolled patient, the file is created empty.
    ''' </summary>
    Sub SalvaFileCsvNominale(fullFileName As String, separatoreCampi As String, withHeader As Boolean)
        m_status = "Salvataggio file CSV nominale"
        RaiseEvent Status_Updated()
        Dim str_toWrite As String
        If withHeader Then
            str_toWrite = String.Format("{0},{1}", k_CampiIntestazioneNominale, k_NomeCampi).Replace(",", separatoreCampi) & vbNewLine
        Else
            str_toWrite = Nothing
        End If

        For iRow As Int64 = 0 To pazienti.Count - 1
            If pazienti(iRow).adesioneProgettoDolore Then pazienti(iRow).rigaEstrazioneDolore.SeparatoreCSV = separatoreCampi : str_toWrite = str_toWrite & pazienti(iRow).rigaEstrazioneDolore.getCSVNominale & vbNewLine
        Next
        Dim sw As StreamWriter
        sw = File.CreateText(fullFileName)
        sw.Write(str_toWrite)
        sw.Close()
        m_status = "Salvataggio file CSV nominale completato"
        RaiseEvent Status_Updated()
    End Sub

    ''' <summary>
    ''' Same procedure as the nominal CSV, but it writes getCSVAnonimo rows under the 87-name
    ''' anonymous header.
    ''' </summary>
    Sub SalvaFileCsvAnonimo(fullFileName As String, separatoreCampi As String, withHeader As Boolean)
        m_status = "Salvataggio file CSV anonimo"
        RaiseEvent Status_Updated()
        Dim str_toWrite As String = Nothing
        If withHeader Then
            str_toWrite = String.Format("{0},{1}", k_CampiIntestazioneAnonima, k_NomeCampi).Replace(",", separatoreCampi) & vbNewLine
        Else
            str_toWrite = Nothing
        End If

        For iRow As Int64 = 0 To pazienti.Count - 1
            If pazienti(iRow).adesioneProgettoDolore Then
                pazienti(iRow).rigaEstrazioneDolore.SeparatoreCSV = separatoreCampi
                str_toWrite = String.Concat(str_toWrite, pazienti(iRow).rigaEstrazioneDolore.getCSVAnonimo & vbNewLine)
            End If
        Next

        Dim sw As StreamWriter
        sw = File.CreateText(fullFileName)
        sw.Write(str_toWrite)
        sw.Close()
        m_status = "Salvataggio file CSV anonimo completato"
        RaiseEvent Status_Updated()
    End Sub

    ''' <summary>
    ''' Rebuilds each row by splitting getCSVNominale on the row's SeparatoreCSV, so each cell index
    ''' follows the header layout. With WithStyles, the index picks a colour band. The header row
    ''' always uses HeaderStyle here, whatever WithStyles says. Errors while filling are wrapped in
    ''' one message.
    ''' </summary>
    Public Sub SalvaFileExcelNominale(ByVal FileName As String, ByVal WithStyles As Boolean)
        m_status = "Salvataggio file XLS nominale"
        RaiseEvent Status_Updated()
        Dim workbook1 As Workbook = New Workbook()
        Dim worksheet1 As Worksheet = workbook1.Worksheets.Add("EstrazioneDoloreGarrinix")
        ExcelHelper.AggiungiStyleDolore(workbook1)
        Try
            ' Only the first five columns get explicit widths.
            worksheet1.Table.Columns.Add(New WorksheetColumn(16))
            worksheet1.Table.Columns.Add(New WorksheetColumn(105))
            worksheet1.Table.Columns.Add(New WorksheetColumn(55))
            worksheet1.Table.Columns.Add(New WorksheetColumn(98))
            worksheet1.Table.Columns.Add(New WorksheetColumn(30))

            Dim Header() As String = getHeaderNominale()
            Dim row As WorksheetRow = worksheet1.Table.Rows.Add()
            Dim stileCella As String
            Dim StileCella2 As String
            For iCol As Integer = 0 To Header.Length - 1
                row.Cells.Add(New WorksheetCell(Header(iCol), "HeaderStyle"))
            Next
            For iPx As Integer = 0 To Me.pazienti.Count - 1
                If Me.pazienti(iPx).adesioneProgettoDolore Then
                    row = worksheet1.Table.Rows.Add()
                    Dim slituraRiga() As String = Split(pazienti(iPx).rigaEstrazioneDolore.getCSVNominale, pazienti(iPx).rigaEstrazioneDolore.SeparatoreCSV)
                    For iCol As Integer = 0 To slituraRiga.Length - 1
                        stileCella = "Default"
                        StileCella2 = "Default"
                        If WithStyles Then
                            ' Bands follow the nominal layout: 0–5 identity, with column 1
                            ' (Paziente) in bold, 6–9 BMI to Ese. 48, 10–33 the 24 problems, and
                            ' 34 onward the 56 drugs. Cases are tested top-down, so column 1
                            ' reaches Case 1 before Case Is < 6.
                            Select Case iCol
                                Case Is > 33
                                    stileCella = "GreenStyle"
                                    StileCella2 = "GreenLiteStyle"
                                Case 10 To 33
                                    stileCella = "RosaStyle"
                                    StileCella2 = "RosaLiteStyle"
                                Case 6 To 9
                                    stileCella = "CelesteStyle"
                                    StileCella2 = "CelesteStyle"
                                Case 1
                                    stileCella = "BoldStyle"
                                    StileCella2 = "BoldStyle"
                                Case Is < 6
                                    stileCella = "Default"
                                    StileCella2 = "Default"
                            End Select
                        End If
                        ' Odd columns take the strong style and even columns the light one, so
                        ' column 35 is GreenStyle and column 34 GreenLiteStyle. In the Celeste,
                        ' Bold and Default bands both styles are the same.
                        If Not iCol Mod 2 = 0 Then
                            row.Cells.Add(New WorksheetCell(slituraRiga(iCol), stileCella))
                        Else
                            row.Cells.Add(New WorksheetCell(slituraRiga(iCol), StileCella2))
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try

        ' Saving runs outside the Try, so a save failure is not wrapped in the filling message.
        ExcelHelper.SalvaFileExcel(workbook1, FileName, True)
        m_status = "Salvataggio file XLS nominale completato"
        RaiseEvent Status_Updated()
    End Sub
    ''' <summary>
    ''' Same procedure for the anonymous layout. Three identity columns shift every band three
    ''' places left: 3–6 hold BMI to Ese. 48, 7–30 the problems and 31 onward the drugs. Here the
    ''' header gets HeaderStyle only when WithStyles is set.
    ''' </summary>
    Public Sub SalvaFileExcelAnonimo(ByVal fullFileName As String, ByVal WithStyles As Boolean)
        m_status = "Salvataggio file XLS anonimo"
        RaiseEvent Status_Updated()
        Dim workbook1 As Workbook = New Workbook()
        Dim worksheet1 As Worksheet = workbook1.Worksheets.Add("EstrazioneDoloreGarrinix")
        ExcelHelper.AggiungiStyleDolore(workbook1)
        Try
            worksheet1.Table.Columns.Add(New WorksheetColumn(16))
            worksheet1.Table.Columns.Add(New WorksheetColumn(30))

            Dim Header() As String = getHeaderAnonimo()
            Dim row As WorksheetRow = worksheet1.Table.Rows.Add()
            Dim stileCella As String
            Dim StileCella2 As String
            For iCol As Integer = 0 To Header.Length - 1
                If WithStyles Then row.Cells.Add(New WorksheetCell(Header(iCol), "HeaderStyle")) Else row.Cells.Add(New WorksheetCell(Header(iCol), "Default"))
            Next
            For iPx As Integer = 0 To Me.pazienti.Count - 1
                If Me.pazienti(iPx).adesioneProgettoDolore Then
                    row = worksheet1.Table.Rows.Add()
                    Dim slituraRiga() As String = Split(pazienti(iPx).rigaEstrazioneDolore.getCSVAnonimo, pazienti(iPx).rigaEstrazioneDolore.SeparatoreCSV)
                    For iCol As Integer = 0 To slituraRiga.Length - 1
                        stileCella = "Default"
                        StileCella2 = "Default"
                        If WithStyles Then
                            Select Case iCol
                                Case Is > 30
                                    stileCella = "GreenStyle"
                                    StileCella2 = "GreenLiteStyle"
                                Case 7 To 30
                                    stileCella = "RosaStyle"
                                    StileCella2 = "RosaLiteStyle"
                                Case 3 To 6
                                    stileCella = "CelesteStyle"
                                    StileCella2 = "CelesteStyle"
                                Case Is < 3
                                    stileCella = "Default"
                                    StileCella2 = "Default"
                            End Select
                        End If
                        If Not iCol Mod 2 = 0 Then
                            row.Cells.Add(New WorksheetCell(slituraRiga(iCol), stileCella))
                        Else
                            row.Cells.Add(New WorksheetCell(slituraRiga(iCol), StileCella2))
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try
        ExcelHelper.SalvaFileExcel(workbook1, fullFileName, False)
        m_status = "Salvataggio file XLS anonimo completato"
        RaiseEvent Status_Updated()
    End Sub
    ''' <summary>
    ''' Replaces the AdesioniDolore setting collection with the current codes written as strings. It
    ''' does not call My.Settings.Save itself, and any exception is swallowed, so callers never see
    ''' a failure.
    ''' </summary>
    Public Sub SalvaAdesioni()
        Try
            My.Settings.AdesioniDolore.Clear()
            For Each p As Integer In ListaPazIDAdesioneDolore
                My.Settings.AdesioniDolore.Add(p.ToString)
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads enrolment from the AdesioniDolore setting and re-flags every patient already in
    ''' pazienti, so it works before or after RiempieElencoPazienti. Each string is converted
    ''' implicitly to Integer when added, so a non-numeric entry throws.
    ''' </summary>
    Public Sub CaricaAdesioni()
        Me.ListaPazIDAdesioneDolore.Clear()
        For Each s As String In My.Settings.AdesioniDolore
            Me.ListaPazIDAdesioneDolore.Add(s)
        Next
        For Each p As paziente In Me.pazienti
            p.adesioneProgettoDolore = Me.ListaPazIDAdesioneDolore.Contains(p.codcli)
        Next
    End Sub
    ''' <summary>
    ''' Clears six load flags so the next inizializza reads those tables again. The drug-list and
    ''' ATC flags stay set, so a reinitialisation keeps the arrlistKeyfarm built earlier and does
    ''' not reread the drug table.
    ''' </summary>
    Public Sub resetInizializzazione()
        IsInitializedAnagpaz = False
        IsInitializedAnamnesi = False
        IsInitializedEsenzio = False
        IsInitializedMisure = False
        IsInitializedPrescriz = False
        IsInitializedProblem = False
    End Sub
#End Region
#Region "Private Subroutines"
    ''' <summary>
    ''' Loads the saved enrolment. Only if at least one code was loaded, it appends the code of
    ''' every anagpaz record and saves the list back. Codes already present are added again, so the
    ''' saved list can hold duplicates, and an empty saved list stays empty.
    ''' </summary>
    Private Sub RiempieAdesioniPazienti()
        CaricaAdesioni()
        Try
            If Me.ListaPazIDAdesioneDolore.Count > 0 Then
                For Each p As nativo.Type_anagpaz In Me.TabellaPazienti
                    Me.ListaPazIDAdesioneDolore.Add(p.codcli)
                Next
            End If
        Catch ex As Exception
            Throw New Exception("Errore in RiempiAdesioniPazienti", ex)
        End Try

        SalvaAdesioni()
    End Sub
    ''' <summary>
    ''' Returns at once if any patient is already in the list, so a rebuild needs pazienti cleared
    ''' first. Reads TabellaPazienti from inizializzaAnagrafica, turning Btrieve char fields into
    ''' strings and OLE Automation numbers into dates.
    ''' </summary>
    Public Sub RiempieElencoPazienti()
        If Me.pazienti.Count > 0 Then Exit Sub
        m_status = "Inizializzazione in corso: riempio elenco pazienti..."
        RaiseEvent Status_Updated()
        Try
            For Each p As nativo.Type_anagpaz In Me.TabellaPazienti
                Dim paz As New paziente(p.codcli)
                With paz.anagrafica
                    .cognome = Btrieve.General.StringFromChars(p.cognome)
                    .nome = Btrieve.General.StringFromChars(p.Nome)
                    .codfis = Btrieve.General.StringFromChars(p.codfis)
                    .sesso = Btrieve.General.StringFromChars(p.sesso)
                    ' A zero stored value converts to the OLE Automation base date, not to an
                    ' empty Date.
                    .dataNascita = Date.FromOADate(p.datan)
                    .dataMorte = Date.FromOADate(p.datad)
                End With

                With paz.datiSSN
                    ' Only the first character of status is passed to setStato.
                    .setStato(p.status(0))
                    .codMedico = New String(p.codmed).TrimEnd(vbNullChar).TrimEnd
                    .codSSN = New String(p.codreg).TrimEnd(vbNullChar).TrimEnd
                    .dataFineAssistenzaSSN = Date.FromOADate(p.datar)
                    .dataInizioAssistenzaSSN = Date.FromOADate(p.datas)
                End With

                With paz.privacy
                    ' The whole char array is compared with "S", so consent is True only when the
                    ' field holds exactly that one character.
                    .AcconsenteRete = (New String(p.acconsenterete) = "S")
                    .AcconsenteASL = (New String(p.consensoASL) = "S")
                    .AcconsentePrivati = (New String(p.consensoA89) = "S")
                End With
                ' Uses ListaPazIDAdesioneDolore as it stands now; a later CaricaAdesioni re-flags
                ' the patient.
                paz.adesioneProgettoDolore = Me.ListaPazIDAdesioneDolore.Contains(paz.codcli)
                Me.pazienti.Add(paz)
            Next

        Catch ex As Exception
            Throw New Exception("Errore in RiempiElencoPazienti", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the patient archive, building Percorsi from the stored directory. It returns True
    ''' whether it loaded or skipped and reports failure only by throwing, with the Btrieve error
    ''' text appended to the message.
    ''' </summary>
    Public Function inizializzaAnagrafica(Optional ByVal Reinizializza As Boolean = False) As Boolean
        Dim strErr As String = Nothing
        ' Evaluated before the Try, so an exception here is not wrapped in the initialisation
        ' message.
        Dim tabCond As String = regione.GetCodTabellaGarrinix
        Try
            If Not Me.IsInitializedAnagpaz Or Reinizializza Then
                Me.IsInitializedAnagpaz = False
                m_status = k_msg_inizializzazione
                RaiseEvent Status_Updated()
                Me.Percorsi = New GarrinixPaths(Me.m_directoryGarrinix)
                With Percorsi
                    If Not Me.IsInitializedAnagpaz Then
                        m_status = "Raccolgo Anagrafiche"
                        RaiseEvent Status_Updated()

                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_anagpaz)(.directoryGarrinix, .posizioneArchivi, tabCond, Me.TabellaPazienti, strErr) Then
                            Me.IsInitializedAnagpaz = True
                        Else
                            Throw New Exception(strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(1, 10, 0)
                End With
                Me.IsInitializedAnagpaz = True

                Return True
            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Errore in Inizializzazione tabella Anagrafica: " & strErr, ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads, in fixed order, patients, problems, measures, anamnesis, exemptions, prescriptions
    ''' and the drug list, reporting steps 1 to 10 of 10, then builds arrlistKeyfarm. Tables whose
    ''' flag is set are skipped, so after a failure a second call resumes at the failed table.
    ''' Success always returns True; any failure is rethrown wrapped.
    ''' </summary>
    Public Function inizializza(Optional ByVal Reinizializza As Boolean = False) As Boolean
        Try
            If Not Me.IsInitialized Or Reinizializza Then
                Me.IsInitialized = False
                ' Reinizializza clears six table flags; the drug list and the ATC key lists are
                ' not rebuilt.
                If Reinizializza Then resetInizializzazione()

                m_status = k_msg_inizializzazione
                RaiseEvent Status_Updated()

                Dim strErr As String = Nothing
                Me.Percorsi = New GarrinixPaths(Me.m_directoryGarrinix)
                With Percorsi
                    ' The same condition string is passed to every query after the patient one.
                    Dim tabCondProb As String = "I"

                    inizializzaAnagrafica(Reinizializza)

                    RaiseEvent ReportProgress(1, 10, 0)

                    If Not Me.IsInitializedProblem Then
                        m_status = "Raccolgo Diagnosi"
                        RaiseEvent Status_Updated()
                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_problemi)(.directoryGarrinix, .posizioneArchivi, tabCondProb, Me.TabellaProblemi, strErr) Then
                            Me.IsInitializedProblem = True
                        Else
                            Throw New Exception(" InitProblemi " & strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(2, 10, 0)
                    If Not Me.IsInitializedMisure Then
                        m_status = "Raccolgo Misure"
                        RaiseEvent Status_Updated()
                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_misure)(.directoryGarrinix, .posizioneArchivi, tabCondProb, Me.TabellaMisure, strErr) Then
                            Me.IsInitializedMisure = True
                        Else
                            Throw New Exception(" InitMisure " & strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(3, 10, 0)
                    If Not Me.IsInitializedAnamnesi Then
                        m_status = "Raccolgo Anamnesi"
                        RaiseEvent Status_Updated()

                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_anmp)(.directoryGarrinix, .posizioneArchivi, tabCondProb, Me.TabellaAnamnesi, strErr) Then
                            Me.IsInitializedAnamnesi = True
                        Else
                            Throw New Exception(" InitAnamnesi " & strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(4, 10, 0)
                    If Not Me.IsInitializedEsenzio Then
                        m_status = "Raccolgo Esenzioni"
                        RaiseEvent Status_Updated()
                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_esenz)(.directoryGarrinix, .posizioneArchivi, tabCondProb, Me.TabellaEsenzioni, strErr) Then
                            Me.IsInitializedEsenzio = True
                        Else
                            Throw New Exception(" InitEsenzioni " & strErr)
                        End If
                    End If

                    RaiseEvent ReportProgress(5, 10, 0)
                    If Not Me.IsInitializedPrescriz Then
                        m_status = "Raccolgo Prescrizioni"
                        RaiseEvent Status_Updated()
                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_prescriz)(.directoryGarrinix, .posizioneArchivi, tabCondProb, Me.TabellaPrescrizioni, strErr) Then
                            Me.IsInitializedPrescriz = True
                            ' A fresh prescription load marks the list as not reduced.
                            ' RiduciListaTerapie then rebuilds TabellaPrescrizioniRidotta from the
                            ' new rows instead of returning early.
                            Me.IsTabellaPrescrizioniRidotta = False
                            RiduciListaTerapie()
                        Else
                            Throw New Exception(" InitPrescrizioni " & strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(6, 10, 0)
                    If Not Me.IsInitializedTSFBDF1 Then
                        m_status = "Raccolgo Elenco Farmaci"
                        RaiseEvent Status_Updated()
                        ' The drug table is read from posizioneBDF rather than posizioneArchivi.
                        If Btrieve.Nativo.CRUD.QueryNativo(Of Nativo.Type_tsfbdf01)(.directoryGarrinix, .posizioneBDF, tabCondProb, Me.TabellaBDF, strErr) Then
                            Me.IsInitializedTSFBDF1 = True
                        Else
                            Throw New Exception(strErr)
                        End If
                    End If
                    RaiseEvent ReportProgress(7, 10, 0)
                    If Not Me.IsInitializedATC Then
                        m_status = "Elaborazione Elenco ATC"
                        RaiseEvent Status_Updated()
                        Me.listaFarmaci = New List(Of Nativo.Type_tsfbdf01)
                        ' The array is sized to the 56 ATC entries. The first loop fills indexes 0
                        ' and 1, which also need a commercial-name match; the second loop fills
                        ' the rest.
                        ReDim Me.arrlistKeyfarm(Me.elencoCodATC.Count - 1)
                        For itmCod As Integer = 0 To Me.elencoNomeComm.Count - 1
                            Me.arrlistKeyfarm(itmCod) = New List(Of Integer)
                            ' Trimmed strings are compared, so space padding in atc or nomecomm
                            ' does not block a match. With no match the list stays empty and that
                            ' drug column is always False.
                            Dim qFarmaci = From el As Nativo.Type_tsfbdf01 In TabellaBDF Where New String(el.atc).Trim = Me.elencoCodATC(itmCod) And New String(el.nomecomm).Trim = Me.elencoNomeComm(itmCod)
                            For Each itm As Nativo.Type_tsfbdf01 In qFarmaci
                                Me.arrlistKeyfarm(itmCod).Add(itm.keyfarm)
                            Next
                        Next
                        RaiseEvent ReportProgress(9, 10, 0)
                        For itmCod As Integer = Me.elencoNomeComm.Count To Me.elencoCodATC.Count - 1
                            Me.arrlistKeyfarm(itmCod) = New List(Of Integer)
                            Dim qFarmaci = From el As Nativo.Type_tsfbdf01 In TabellaBDF Where New String(el.atc).Trim = Me.elencoCodATC(itmCod)
                            For Each itm As Nativo.Type_tsfbdf01 In qFarmaci
                                Me.arrlistKeyfarm(itmCod).Add(itm.keyfarm)
                            Next

                        Next
                        Me.IsInitializedATC = True
                    End If
                    RaiseEvent ReportProgress(10, 10, 0)

                    m_status = "Inizializzazione Terminata"

                    RaiseEvent Status_Updated()

                    ' Only arrlistKeyfarm survives past this point. Because IsInitializedTSFBDF1
                    ' stays True, the drug table is not reread on later calls.
                    If Me.TabellaBDF IsNot Nothing Then Me.TabellaBDF.Clear()
                    Me.TabellaBDF = Nothing
                End With
                ' Every branch above either sets its flag or throws, so reaching this line means
                ' all eight flags are True.
                Me.IsInitialized = Me.IsInitializedATC And Me.IsInitializedAnagpaz And Me.IsInitializedAnamnesi And Me.IsInitializedEsenzio And Me.IsInitializedMisure And Me.IsInitializedPrescriz And Me.IsInitializedProblem And Me.IsInitializedTSFBDF1
                Return True
            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
        End Try

    End Function
    ''' <summary>
    ''' Used while prescriptions are not reduced. It filters the full table to this patient inside
    ''' the therapy window, converting each OA date as it goes, then appends one flag per
    ''' arrlistKeyfarm list. Both window ends are exclusive, so a prescription dated exactly on
    ''' either bound is ignored.
    ''' </summary>
    Public Sub CercaTerapiePaziente_Full(ByVal paziente As paziente)
        Try
            Dim presnew = (From pres As Nativo.Type_prescriz In TabellaPrescrizioni _
                       Where Date.FromOADate(pres.Data) < Me.DataFineEstrazione And Date.FromOADate(pres.Data) > Me.DataInizioRicercaTerapie And pres.Codcli = paziente.codcli).ToList


            ' Cleared first, so Terapie always ends with exactly one entry per ATC list, in
            ' elencoCodATC order.
            paziente.rigaEstrazioneDolore.Terapie.Clear()
            For keys As Integer = 0 To Me.arrlistKeyfarm.Length - 1
                Dim predcodice = (From pres As Nativo.Type_prescriz In presnew Where Me.arrlistKeyfarm(keys).Contains(pres.KeyFarm)).ToList
                paziente.rigaEstrazioneDolore.Terapie.Add(predcodice.Count > 0)
            Next
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Falls back to the full-table variant when prescriptions were not reduced; otherwise it
    ''' applies the same exclusive window to the reduced rows. Example: an in-window prescription
    ''' whose keyFarm is in the list at index 13 sets the 14th drug flag, the IBUPROFENE column, to
    ''' True.
    ''' </summary>
    Public Sub CercaTerapiePaziente(ByVal paziente As paziente)
        If Not Me.IsTabellaPrescrizioniRidotta Then CercaTerapiePaziente_Full(paziente) : Exit Sub
        Try
            Dim presnew = (From pres As rigaTerapieRidotta In TabellaPrescrizioniRidotta _
                       Where pres.Data < Me.DataFineEstrazione And pres.Data > Me.DataInizioRicercaTerapie And pres.Codcli = paziente.codcli).ToList


            paziente.rigaEstrazioneDolore.Terapie.Clear()
            For keys As Integer = 0 To Me.arrlistKeyfarm.Length - 1
                Dim predcodice = (From pres As rigaTerapieRidotta In presnew Where Me.arrlistKeyfarm(keys).Contains(pres.keyFarm)).ToList
                paziente.rigaEstrazioneDolore.Terapie.Add(predcodice.Count > 0)
            Next
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delegates each check to paziente.PrescrizioneExists with only the therapy start date. It
    ''' fills Terapie in the same order, but EstraiDati does not call it.
    ''' </summary>
    Public Sub CercaTerapieDolore(ByVal paziente As paziente)
        Try
            paziente.rigaEstrazioneDolore.Terapie.Clear()
            For keys As Integer = 0 To Me.arrlistKeyfarm.Length - 1
                paziente.rigaEstrazioneDolore.Terapie.Add(paziente.PrescrizioneExists(Me.arrlistKeyfarm(keys), Me.DataInizioRicercaTerapie))
            Next
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapieDolore", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Appends one DiagnosiExists result per ICD-9 code without clearing Problemi, so it relies on
    ''' a freshly built row. Calling it twice on one row gives 48 flags and shifts every later
    ''' column.
    ''' </summary>
    Public Sub CercaProblemiDolore(ByVal paziente As paziente)
        Try
            For ICD9 As Integer = 0 To Me.elencoProblemiICD9.Length - 1
                paziente.rigaEstrazioneDolore.Problemi.Add(paziente.DiagnosiExists(Me.elencoProblemiICD9(ICD9), Me.DataInizioRicercaProblemi, Me.DataFineEstrazione))
            Next
        Catch ex As Exception
            Throw New Exception("Errore in CercaProblemiDolore", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the latest measure dated within DataInizioRicercaBMI to DataFineEstrazione, both ends
    ''' inclusive, by comparing with the row's dataBmi. With in-range measures t1 &lt; t2, the bmi
    ''' of t2 wins. Equal dates keep the first one seen because the test is strictly less-than.
    ''' </summary>
    Public Sub CercaMisureDolore(ByVal paziente As paziente)
        Try
            With paziente
                For itm As Integer = 0 To .misure.Count - 1
                    If .misure(itm).dataMisura >= Me.DataInizioRicercaBMI And .misure(itm).dataMisura <= Me.DataFineEstrazione Then
                        If .rigaEstrazioneDolore.dataBmi < .misure(itm).dataMisura Then
                            .rigaEstrazioneDolore.bmi = .misure(itm).bmi
                            .rigaEstrazioneDolore.dataBmi = .misure(itm).dataMisura
                        End If

                    End If
                Next
            End With

        Catch ex As Exception
            Throw New Exception("Errore in CercaMisureDolore", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Regolare gives Fumo SI and No gives NO; anything else, Ex included, leaves Fumo empty. Ex
    ''' Fumatore is SI only for Ex, so an ex-smoker's row reads empty and SI.
    ''' </summary>
    Public Sub CercaFumo(ByVal paziente As paziente)
        Try

            With paziente
                Select Case .anamnesi.fumo
                    Case anamnesi.setRegolarita.Regolare
                        .rigaEstrazioneDolore.fumo = kSI
                    Case anamnesi.setRegolarita.No
                        .rigaEstrazioneDolore.fumo = kNO
                    Case Else
                        .rigaEstrazioneDolore.fumo = Nothing
                End Select
                .rigaEstrazioneDolore.exFumo = kNO
                If .anamnesi.fumo = anamnesi.setRegolarita.Ex Then
                    .rigaEstrazioneDolore.exFumo = kSI
                End If

            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaFumo", ex)
        End Try
    End Sub

    Public Sub CercaEse48(ByVal paziente As paziente)
        Try
            ' IIf evaluates HasEse48 and both texts before choosing. The column is SI only when an
            ' exemption 048 is still valid at DataFineEstrazione.
            paziente.rigaEstrazioneDolore.ese48 = IIf(HasEse48(paziente.esenzioni, DataFineEstrazione), kSI, kNO)
        Catch ex As Exception
            Throw New Exception("Errore in CercaEse48", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True at the first exemption of type malattia whose nome equals K_ESENZ_TO_SEARCH and
    ''' whose dataFine is on or after dataRicerca. One ending exactly at the search date counts,
    ''' another type with the same name does not, and an empty list gives False.
    ''' </summary>
    Private Function HasEse48(ByVal item As List(Of esenzione), ByVal dataRicerca As Date) As Boolean
        Try

            For Each es As esenzione In item
                If es.tipo = esenzione.setTipoEsenzione.malattia AndAlso (es.nome = K_ESENZ_TO_SEARCH And es.dataFine >= dataRicerca) Then Return True
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Errore in HasEse48", ex)
        End Try

    End Function

#End Region

End Class
