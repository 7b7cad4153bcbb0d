' Loads the tables of a Garrinix installation into memory lists, builds one patient object per
' registry record, collects diabetes-related data for each patient into an export row, and writes
' those rows as CSV or Excel files, with or without identity columns. The calls must run in order:
' inizializza loads the tables, reduces prescriptions and builds the ATC drug-key lists;
' RiempieElencoPazienti creates the patients; PreparaDati copies each patient's records out of the
' shared tables; EstraiDati fills the rows; then one of the Salva methods writes them. Every step
' reports through the Status property with the Status_Updated event, and loops also raise
' ReportProgress.
Option Strict Off
Imports Garrinix.Btrieve.Nativo
Imports Garrinix.Btrieve

Public Class estrazioneQuick
    Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"
    Const kSI As String = "SI"
    Const kNO As String = "NO"
    Const k_err_std As String = "Errore in "
    Const k_msg_inizializzazione = "Inizializzazione in corso"
    Const k_msg_EstrazioneDati = "Estrazione dati in corso"
    Const k_msg_PreparazioneDati = "Preparazione dati in corso"
    ''' <summary>
    ''' Status_Updated carries no data, so handlers read the Status property, which each step sets
    ''' just before raising the event. ReportProgress is raised as (value, max, min), and every call
    ''' in this class passes 0 as min.
    ''' </summary>
    Public Event logDebug(ByVal e As ErrObject, ByVal info As String)
    Public Event logError(ByVal e As ErrObject, ByVal info As String)
    Public Event ReportProgress(ByVal value As Long, ByVal max As Long, ByVal min As Long)
    Public Event Status_Updated()


    ''' <summary>
    ''' There is one flag per loaded table or derived list. Each loading step in inizializza runs
    ''' only while its flag is False, so repeated calls skip tables already in memory unless the
    ''' flags are cleared first.
    ''' </summary>
    Private IsInitialized As Boolean
    Private IsInitializedAnagpaz As Boolean
    Private IsInitializedProblem As Boolean
    Private IsInitializedEsenzio As Boolean
    Private IsInitializedMisure As Boolean
    Private IsInitializedPrescriz As Boolean
    Private IsInitializedTSFBDF1 As Boolean
    Private IsInitializedAnamnesi As Boolean
    Private IsInitializedATC As Boolean
    ''' <summary>
    ''' Becomes True once RiduciListaTerapie has copied the prescriptions into
    ''' TabellaPrescrizioniRidotta and released TabellaPrescrizioni. PreparaDati and
    ''' CercaTerapiePaziente use this flag to choose which table to read.
    ''' </summary>
    Private IsTabellaPrescrizioniRidotta As Boolean
    Private IsInitializedEsdat2 As Boolean
    Private m_directoryGarrinix As String
    Public ListaPazIDAdesione As New List(Of Integer)
    Private m_status As String

    Private IsSavedToSQL_BDF01 As Boolean = False
    Private IsSavedToSQL_Prescriz As Boolean = False
    Private IsSavedToSQL_Esdat2 As Boolean = False
    Public ReadOnly Property Status As String
        Get
            Return m_status
        End Get
    End Property

    ''' <summary>
    ''' Sets the column order of the export. The CSV and Excel header rows use it directly, and the
    ''' Excel style bands and RimuoviDatiNominali index into it, so inserting a name shifts every
    ''' band. Of the 51 names, indexes 2 to 4 are the identity columns and indexes 35 to 50 are the
    ''' eight ATC value/date pairs, in the same order as elencoCodATC.
    ''' </summary>
    Private CampiQuick() As String = {"Medico", "Data estrazione", "Codice fiscale", "Nome assistito", "Cognome assistito", "Data nascita", "Sesso", "Diabete", "Data insorgenza diabete", "Pressione arteriosa MAX", "Data rilevazione PAMAX", "Pressione arteriosa MIN", "Data rilevazione PAMIN", "Altezza", "Data altezza", "Peso", "Data peso", "Circonferenza", "Data circonferenza", "Colesterolo totale", "Data colesterolo totale", "Colesterolo HDL", "Data colesterolo HDL", "Trigliceridi", "Data trigliceridi", "Creatinina", "Data creatinina", "Microalbuminuria", "Data microalbuminuria", "Glicemia", "Data glicemia", "Emoglobina glicata", "Data emoglobina glicata", "Fumo", "Data fumo", "ATC A10A", "Data prescrizione ATC A10A", "ATC A10BA", "Data prescrizione ATC A10BA", "ATC A10BB", "Data prescrizione ATC A10BB", "ATC A10BD", "Data prescrizione ATC A10BD", "ATC A10BF", "Data prescrizione ATC A10BF", "ATC A10BG", "Data prescrizione ATC A10BG", "ATC A10BH", "Data prescrizione ATC A10BH", "ATC A10BX", "Data prescrizione ATC A10BX"}
    Private m_NomeFileNominale As String = My.Settings.QuickNomeFile
    Private m_GMA As String = My.Settings.QuickFormatoData

    Private elencoProblemiICD9 As String() = {"250"}
    ''' <summary>
    ''' inizializza builds one FarmsToSearch entry per code, in this order. CercaTerapiePaziente
    ''' adds one therapy per entry, so the therapy list lines up with the ATC columns of CampiQuick.
    ''' </summary>
    Private elencoCodATC() As String = {"A10A", "A10BA", "A10BB", "A10BD", "A10BF", "A10BG", "A10BH", "A10BX"}
    Const K_ESENZ_TO_SEARCH As String = "013"
    ''' <summary>
    ''' Filled only once, in inizializza, from the drug table. The KeyFarms of each entry are
    ''' matched against the KeyFarm of each prescription.
    ''' </summary>
    Dim FarmsToSearch As New List(Of garrinix.helper.KeyfarmFromATC)

    Function getHeaderNominale() As String()
        Return CampiQuick
    End Function

    ' Drops the tax code, first name and surname columns (indexes 2 to 4).
    Private Function RimuoviDatiNominali(ByVal campi As String()) As String()
        Return campi.Where(Function(v, i) i < 2 OrElse i > 4).ToArray()
    End Function

#Region "Dati Diabete"
    ''' <summary>
    ''' These are in-memory copies of the tables, filled by inizializza and inizializzaAnagrafica
    ''' and handed to every patient by PreparaDati. TabellaPrescrizioni and TabellaBDF are set to
    ''' Nothing once they have been used, so later code must check the matching flags before reading
    ''' them.
    ''' </summary>
    Public Property TabellaProblemi As List(Of Type_problemi) = Nothing
    Public Property TabellaPazienti As List(Of Type_anagpaz) = Nothing
    Public Property TabellaMisure As List(Of Type_misure) = Nothing
    Public Property TabellaAnamnesi As List(Of Type_anmp) = Nothing
    Public Property TabellaEsenzioni As List(Of Type_esenz) = Nothing
    Public Property TabellaPrescrizioni As List(Of Type_prescriz) = Nothing
    Public Property TabellaPrescrizioniRidotta As New List(Of rigaTerapieRidotta)
    Public Property TabellaBDF As List(Of Type_tsfbdf01) = Nothing
    Public Property TabellaEsdat2 As List(Of Type_esdat2) = Nothing
    ''' <summary>
    ''' Filled only once by RiempieElencoPazienti. Every extraction and export loop walks this list
    ''' by index.
    ''' </summary>
    Public Property pazienti As New List(Of paziente)
    Public Property Percorsi As GarrinixPaths
    Private _pathDB As String
    Public Property pathDB As String
        Get
            Return _pathDB
        End Get
        Set(ByVal value As String)
            _pathDB = value
        End Set
    End Property
    Private _passDB As String
    Public Property passDB As String
        Get
            Return _passDB
        End Get
        Set(ByVal value As String)
            _passDB = value
        End Set
    End Property
    Private _nomeFileDB As String
    Public Property nomeFileDB As String
        Get
            Return _nomeFileDB
        End Get
        Set(ByVal value As String)
            _nomeFileDB = value
        End Set
    End Property
    Private m_fullnameDB As String
    ''' <summary>
    ''' Recomputed on every read from the current pathDB and nomeFileDB with Path.Combine.
    ''' </summary>
    Public ReadOnly Property fullNameDB As String
        Get
            Return IO.Path.Combine(pathDB, nomeFileDB)
        End Get
    End Property

    ''' <summary>
    ''' The constructor does not set DataInizioRicercaMisure or DataInizioEstrazione. They stay at
    ''' DateTime.MinValue until a caller assigns them, and while they do, the measurement search has
    ''' no lower bound.
    ''' </summary>
    Public Property DataInizioRicercaProblemi As DateTime
    Public Property DataInizioRicercaTerapie As DateTime
    Public Property DataInizioRicercaMisure As DateTime
    Public Property DataFineEstrazione As DateTime
    Public Property DataInizioEstrazione As DateTime
    Public Property NomeMedico As String


#End Region

#Region "Costruttore"
    ''' <summary>
    ''' Fixes the end of the extraction at the moment of construction and opens a three-year window
    ''' for diagnoses and for therapies: both start dates fall exactly three calendar years before
    ''' that end. No tables are loaded here, so inizializza must be called before any extraction.
    ''' </summary>
    Public Sub New(ByVal directoryGarrinix As String)
        m_directoryGarrinix = directoryGarrinix
        IsInitialized = False
        DataFineEstrazione = Date.Now
        DataInizioRicercaProblemi = DataFineEstrazione.AddYears(-3)
        DataInizioRicercaTerapie = DataFineEstrazione.AddYears(-3)
    End Sub
#End Region

    ''' <summary>
    ''' For each adhering patient, copies that patient's records out of the shared tables into the
    ''' patient object. It must run after inizializza and RiempieElencoPazienti, because EstraiDati
    ''' reads only these per-patient copies. Prescriptions come from the reduced table when the
    ''' reduction has been done.
    ''' </summary>
    Public Sub PreparaDati()
        m_status = k_msg_PreparazioneDati
        RaiseEvent Status_Updated()
        Try
            ' With no patients the range 0 To -1 is empty and nothing runs. With a single patient,
            ' ReportProgress is raised with a max of 0.
            For index As Long = 0 To pazienti.Count - 1
                With pazienti.Item(index)
                    RaiseEvent ReportProgress(index, pazienti.Count - 1, 0)
                    If .adesioneProgettoQuick Then
                        .RecuperaProblemi(TabellaProblemi)
                        .RecuperaMisure(TabellaMisure)
                        .RecuperaAnamnesi(TabellaAnamnesi)
                        .RecuperaEsenzioni(TabellaEsenzioni)
                        If IsTabellaPrescrizioniRidotta Then
                            .RecuperaPrescrizioni(TabellaPrescrizioniRidotta)
                        Else
                            .RecuperaPrescrizioni(TabellaPrescrizioni)
                        End If
                        .RecuperaEsitiEsami(TabellaEsdat2)
                    End If

                End With
            Next index

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Builds a fresh rigaEstrazioneQuick for each adhering patient and fills it from that
    ''' patient's prepared data. If the date check fails, the method returns without a status change
    ''' or an exception, and the rows left from any earlier run are kept.
    ''' </summary>
    Public Sub EstraiDati(Optional separatoreCSV As String = vbTab)
        m_status = k_msg_EstrazioneDati
        RaiseEvent Status_Updated()
        ' Runs only when the start is before the end and the end is not in the future. For
        ' example, a start left at DateTime.MinValue together with the end set by the constructor
        ' passes, because the current time is always later than the moment of construction.
        If DataInizioEstrazione < DataFineEstrazione AndAlso Date.Now >= DataFineEstrazione Then
            Try
                For index As Long = 0 To pazienti.Count - 1
                    With pazienti.Item(index)
                        RaiseEvent ReportProgress(index, pazienti.Count - 1, 0)
                        ' Lets the UI handle pending messages between patients, so a long
                        ' extraction keeps the window responsive on the calling thread.
                        System.Windows.Forms.Application.DoEvents()
                        If .adesioneProgettoQuick Then
                            ' The row must exist before the Cerca calls, because each of them
                            ' writes into it. CercaTerapiePaziente also clears the therapy list
                            ' before refilling it.
                            .rigaEstrazioneQuick = New rigaEstrazioneQuick(pazienti.Item(index), DataInizioEstrazione, DataFineEstrazione)
                            .rigaEstrazioneQuick.SeparatoreCSV = separatoreCSV
                            .rigaEstrazioneQuick.NomeMedico = NomeMedico
                            .rigaEstrazioneQuick.dataEstrazione = DataFineEstrazione
                            CercaFumo(pazienti.Item(index))
                            CercaProblemiQuick(pazienti.Item(index))
                            CercaMisureQuick(pazienti.Item(index))
                            CercaTerapiePaziente(pazienti.Item(index))
                            CercaEsitiEsami(pazienti.Item(index))
                        End If
                        ' The status shows the tax code only on indexes 0, 10, 20 and so on, which
                        ' keeps the number of events down.
                        If index Mod 10 = 0 Then
                            m_status = "Estrazione dati: " & pazienti.Item(index).anagrafica.codfis
                            RaiseEvent Status_Updated()
                        End If
                    End With
                Next index
                m_status = k_msg_EstrazioneDati & " - completata. Dati pronti per l'esportazione."
                RaiseEvent Status_Updated()
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole file text in memory: an optional header from CampiQuick, then one getCSV
    ''' line per adhering patient joined by CRLF. Only after that does it create the file. Rows come
    ''' from EstraiDati, so that method must have run first.
    ''' </summary>
    Public Sub SalvaFileCsvNominale(ByVal fullFileName As String, ByVal separatoreCampi As String, ByVal withHeader As Boolean)
        Dim streamWriter As IO.StreamWriter = Nothing
        Dim testoFile As String = Nothing
        m_status = "Salvataggio file CSV nominale"
        RaiseEvent Status_Updated()

        If withHeader Then
            For Each fld As String In CampiQuick
                testoFile = testoFile & fld & separatoreCampi
            Next
            ' With Option Strict Off the separator string is converted to a Char, so TrimEnd
            ' removes every trailing occurrence of the separator's first character. This drops the
            ' separator added after the last header name.
            testoFile = testoFile.TrimEnd(separatoreCampi) & vbCrLf
        Else
            testoFile = Nothing
        End If

        ' When withHeader is False the text starts as Nothing, and concatenation treats Nothing as
        ' empty. Each row's separator is overwritten before getCSV, so the header and the rows use
        ' the same separator.
        For indexRiga As Long = 0 To pazienti.Count - 1
            If pazienti.Item(indexRiga).adesioneProgettoQuick Then
                pazienti.Item(indexRiga).rigaEstrazioneQuick.SeparatoreCSV = separatoreCampi
                testoFile = testoFile & pazienti.Item(indexRiga).rigaEstrazioneQuick.getCSV(NomeMedico, DataFineEstrazione) & vbCrLf
            End If
        Next indexRiga

        Try
            ' CreateText overwrites an existing file. Because the text is already complete at this
            ' point, an error while building it never touches the file on disk.
            streamWriter = IO.File.CreateText(fullFileName)
            streamWriter.Write(testoFile)
        Catch ex As Exception
            ' A write error is shown in a message box and then rethrown, so the caller knows the
            ' save did not complete.
            MsgBox("Errore in SalvaFileCsvNominale. " & ex.Message)
            Throw
        Finally
            If Not streamWriter Is Nothing Then streamWriter.Close()
        End Try
        m_status = "Salvataggio file CSV nominale completato"
        RaiseEvent Status_Updated()
    End Sub


#Region "Salvataggio File Quick"
    ''' <summary>
    ''' Writes one worksheet: a header row in HeaderStyle, then one row per adhering patient, made
    ''' by splitting that row's getCSV output on its own separator. When WithStyles is set, each
    ''' cell's colour band depends on its column index.
    ''' </summary>
    Public Sub SalvaFileExcelNominale(ByVal FileName As String, ByVal WithStyles As Boolean)
        m_status = "Salvataggio file XLS nominale"
        RaiseEvent Status_Updated()
        Dim xlwX As New CarlosAg.ExcelXmlWriter.Workbook
        Dim xlwXSheet As CarlosAg.ExcelXmlWriter.Worksheet
        Dim xlwXRow As CarlosAg.ExcelXmlWriter.WorksheetRow
        Dim r As Integer
        Dim c As Integer
        Dim myArray As String()
        Dim myStyleID As String
        Dim myValue As String
        Dim myTextMassima As String
        Dim myTextMinima As String

        xlwXSheet = xlwX.Worksheets.Add("EstrazioneQuickGarrinix")
        ExcelHelper.AggiungiStyleDolore(xlwX)
        Try
            ' Only the first five columns get explicit widths; the rest keep the default width.
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(16))
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(105))
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(55))
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(98))
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(30))
            myArray = getHeaderNominale()
            xlwXRow = xlwXSheet.Table.Rows.Add()
            For c = 0 To myArray.Length - 1
                xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), "HeaderStyle"))
            Next c

            For rigaPaziente = 0 To pazienti.Count - 1
                If pazienti.Item(rigaPaziente).adesioneProgettoQuick Then
                    xlwXRow = xlwXSheet.Table.Rows.Add()
                    ' Split uses the separator last stored on the row, whether set by EstraiDati
                    ' or by SalvaFileCsvNominale, and it matches the separator getCSV joins with,
                    ' so the fields come back one per cell.
                    myArray = Split(pazienti.Item(rigaPaziente).rigaEstrazioneQuick.getCSV(NomeMedico, DataFineEstrazione), pazienti.Item(rigaPaziente).rigaEstrazioneQuick.SeparatoreCSV)
                    For c = 0 To myArray.Length - 1
                        myStyleID = "Default"
                        myTextMassima = "Default"

                        If WithStyles Then
                            ' The bands follow the CampiQuick indexes. Index 1 is bold, indexes 0
                            ' and 2 to 5 are plain, 6 to 9 are light blue, 10 to 33 are pink, and
                            ' 34 and up are green. The Case 1 test comes before Case Is < 6, so
                            ' index 1 stays bold. For example, index 7 (Diabete) is light blue and
                            ' index 10 (Data rilevazione PAMAX) is pink.
                            Select Case c
                                Case Is > 33
                                    myStyleID = "GreenStyle"
                                    myTextMassima = "GreenLiteStyle"
                                Case 10 To 33
                                    myStyleID = "RosaStyle"
                                    myTextMassima = "RosaLiteStyle"
                                Case 6 To 9
                                    myStyleID = "CelesteStyle"
                                    myTextMassima = "CelesteStyle"
                                Case 1
                                    myStyleID = "BoldStyle"
                                    myTextMassima = "BoldStyle"
                                Case Is < 6
                                    myStyleID = "Default"
                                    myTextMassima = "Default"
                            End Select
                        End If

                        ' Odd indexes take the strong style and even indexes take the lite
                        ' variant. For example, index 23 (Trigliceridi) gets RosaStyle and index
                        ' 24 (its date) gets RosaLiteStyle.
                        If c Mod 2 <> 0 Then
                            xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), myStyleID))
                        Else
                            xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), myTextMassima))
                        End If
                    Next c

                End If

            Next rigaPaziente

        Catch ex As Exception
            ' Errors while filling the sheet are wrapped with a generic message that keeps the
            ' original as the inner exception.
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try

        ' The file is saved outside the Try, so a save error surfaces unwrapped.
        ExcelHelper.SalvaFileExcel(xlwX, FileName, True)
        m_status = "Salvataggio file XLS nominale completato"
        RaiseEvent Status_Updated()
    End Sub

    ''' <summary>
    ''' This uses the nominal header list without the tax code and name columns. The style bands are shifted: indexes
    ''' 0-2 are plain, 3-6 light blue, 7-30 pink and 31 and up green. Odd and even indexes alternate
    ''' the same way as in the nominal export.
    ''' </summary>
    Public Sub SalvaFileExcelAnonimo(ByVal fullFileName As String, ByVal WithStyles As Boolean)
        m_status = "Salvataggio file XLS anonimo"
        RaiseEvent Status_Updated()
        Dim xlwX As New CarlosAg.ExcelXmlWriter.Workbook
        Dim xlwXSheet As CarlosAg.ExcelXmlWriter.Worksheet
        Dim xlwXRow As CarlosAg.ExcelXmlWriter.WorksheetRow
        Dim r As Integer
        Dim c As Integer
        Dim myArray As String()
        Dim myStyleID As String
        Dim myValue As String
        Dim myTextMassima As String
        Dim myTextMinima As String

        xlwXSheet = xlwX.Worksheets.Add("EstrazioneQuickGarrinix")
        ExcelHelper.AggiungiStyleDolore(xlwX)
        Try
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(16))
            xlwXSheet.Table.Columns.Add(New CarlosAg.ExcelXmlWriter.WorksheetColumn(30))
            ' The header and each data row both pass through RimuoviDatiNominali, so both lose the
            ' same three columns and stay aligned cell for cell.
            myArray = RimuoviDatiNominali(getHeaderNominale())
            xlwXRow = xlwXSheet.Table.Rows.Add()
            For c = 0 To myArray.Length - 1
                ' Unlike the nominal export, the header here uses HeaderStyle only when WithStyles
                ' is set.
                If WithStyles Then
                    xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), "HeaderStyle"))
                Else
                    xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), "Default"))
                End If
            Next c

            For rigaPaziente = 0 To pazienti.Count - 1
                If pazienti.Item(rigaPaziente).adesioneProgettoQuick Then
                    xlwXRow = xlwXSheet.Table.Rows.Add()
                    myArray = RimuoviDatiNominali(Split(pazienti.Item(rigaPaziente).rigaEstrazioneQuick.getCSV(NomeMedico, DataFineEstrazione), pazienti.Item(rigaPaziente).rigaEstrazioneQuick.SeparatoreCSV))
                    For c = 0 To myArray.Length - 1
                        myStyleID = "Default"
                        myTextMassima = "Default"

                        If WithStyles Then
                            Select Case c
                                Case Is > 30
                                    myStyleID = "GreenStyle"
                                    myTextMassima = "GreenLiteStyle"
                                Case 7 To 30
                                    myStyleID = "RosaStyle"
                                    myTextMassima = "RosaLiteStyle"
                                Case 3 To 6
                                    myStyleID = "CelesteStyle"
                                    myTextMassima = "CelesteStyle"
                                Case Is < 3
                                    myStyleID = "Default"
                                    myTextMassima = "Default"
                            End Select
                        End If

                        If c Mod 2 <> 0 Then
                            xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), myStyleID))
                        Else
                            xlwXRow.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(myArray(c), myTextMassima))
                        End If
                    Next c

                End If

            Next rigaPaziente

        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try

        ExcelHelper.SalvaFileExcel(xlwX, fullFileName, False)
        m_status = "Salvataggio file XLS anonimo completato"
        RaiseEvent Status_Updated()
    End Sub
#End Region

#Region "Sezione Inizialiazazione BTRIEVE"
    ''' <summary>
    ''' Clears the per-table flags so that the next inizializza(True) reloads those tables.
    ''' IsInitialized is cleared by the callers themselves.
    ''' </summary>
    Public Sub resetInizializzazione()
        IsInitializedAnagpaz = False
        IsInitializedAnamnesi = False
        IsInitializedEsenzio = False
        IsInitializedMisure = False
        IsInitializedPrescriz = False
        IsInitializedProblem = False
        IsInitializedTSFBDF1 = False
    End Sub
    Private Sub RiempieAdesioniPazienti()
        Try
            If ListaPazIDAdesione.Count > 0 Then
                For Each record As Type_anagpaz In TabellaPazienti
                    ListaPazIDAdesione.Add(record.codcli)
                Next
            End If
        Catch ex As Exception
            Throw New Exception("Errore in RiempiAdesioniPazienti", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one paziente per loaded registry record and copies in the personal, national health
    ''' service and privacy fields. If the list already holds patients it returns at once, so
    ''' calling inizializzaAnagrafica again does not rebuild the list. TabellaPazienti must already
    ''' be loaded.
    ''' </summary>
    Public Sub RiempieElencoPazienti()
        If pazienti.Count > 0 Then
            Exit Sub
        Else
            m_status = "Inizializzazione in corso: riempio elenco pazienti..."
            RaiseEvent Status_Updated()
        End If
        Try

            For Each record As Type_anagpaz In TabellaPazienti
                Dim paz As New paziente(record.codcli)
                With paz.anagrafica
                    .cognome = General.StringFromChars(record.cognome)
                    .nome = General.StringFromChars(record.Nome)
                    .codfis = General.StringFromChars(record.codfis)
                    .sesso = General.StringFromChars(record.sesso)
                    ' The stored dates are OLE Automation doubles. A stored 0 converts to 30
                    ' December 1899, so a missing death date shows up as that date, not as
                    ' Nothing.
                    .dataNascita = Date.FromOADate(record.datan)
                    .dataMorte = Date.FromOADate(record.datad)
                End With

                With paz.datiSSN
                    .setStato(record.status(0))
                    ' The fixed-length char fields are padded with NUL and spaces, so both are
                    ' trimmed before the codes are stored.
                    .codMedico = New String(record.codmed).TrimEnd(Chr(0)).TrimEnd
                    .codSSN = New String(record.codreg).TrimEnd(Chr(0)).TrimEnd
                    .dataFineAssistenzaSSN = Date.FromOADate(record.datar)
                    .dataInizioAssistenzaSSN = Date.FromOADate(record.datas)
                End With

                With paz.privacy
                    ' A consent counts only when the whole char field converts to exactly "S". A
                    ' blank or padded field gives False.
                    .AcconsenteRete = New String(record.acconsenterete) = "S"
                    .AcconsenteASL = New String(record.consensoASL) = "S"
                    .AcconsentePrivati = New String(record.consensoA89) = "S"
                End With

                ' Every loaded patient is marked as adhering, so every later loop processes and
                ' exports all of them.
                paz.adesioneProgettoQuick = True

                pazienti.Add(paz)

            Next
            m_status = "Inizializzazione in corso: elenco pazienti terminato"
            RaiseEvent Status_Updated()

        Catch ex As Exception
            Throw New Exception("Errore in RiempiElencoPazienti", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The patient registry is filtered by the region code from regione.GetCodTabellaGarrinix, while
    ''' the other tables use "I" as the condition.
    ''' </summary>
    Public Function inizializzaAnagrafica(Optional ByVal Reinizializza As Boolean = False) As Boolean
        Dim myCondizione As String
        Dim myErr As String = Nothing

        myCondizione = regione.GetCodTabellaGarrinix()
        Try

            ' Loads the registry only when it is not loaded yet or a reload is asked for. The
            ' method either returns True or throws; it never returns False.
            If (Not IsInitializedAnagpaz) Or (Reinizializza) Then
                IsInitializedAnagpaz = False

                m_status = k_msg_inizializzazione
                RaiseEvent Status_Updated()
                Percorsi = New GarrinixPaths(m_directoryGarrinix)
                With Percorsi
                    If Not IsInitializedAnagpaz Then
                        m_status = "Raccolgo Anagrafiche"
                        RaiseEvent Status_Updated()
                        ' QueryNativo reports failure through its Boolean result and the myErr
                        ' text. That text is thrown here and also prefixed to the message of the
                        ' wrapping exception.
                        If Nativo.CRUD.QueryNativo(Of Type_anagpaz)(.directoryGarrinix, .posizioneArchivi, myCondizione, TabellaPazienti, myErr) Then
                            IsInitializedAnagpaz = True
                        Else
                            Throw New Exception(myErr)
                        End If
                    End If

                    RaiseEvent ReportProgress(1, 10, 0)

                End With

                IsInitializedAnagpaz = True
                Return True
            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Errore in Inizializzazione tabella Anagrafica: " & myErr, ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds a BtrSQL over the installation directory and loads only the Anagpaz table.
    ''' </summary>
    Private Sub LoadAllFromBTR()
        Dim newBTRSQL As New BtrSQL(m_directoryGarrinix)
        newBTRSQL.Load(BtrSQL.Tables.Anagpaz, False)
    End Sub


    ''' <summary>
    ''' Copies each full prescription into a lighter rigaTerapieRidotta row, then drops the full
    ''' table to free memory. It throws if prescriptions are not loaded, and a second call does
    ''' nothing because of IsTabellaPrescrizioniRidotta.
    ''' </summary>
    Private Sub RiduciListaTerapie()
        If Not IsInitializedPrescriz Then Throw New Exception("Exception Occured in RiduciListaTerapie: IsInitializedPrescriz = false")
        Try
            If Not IsTabellaPrescrizioniRidotta Then
                Dim myRiga As rigaTerapieRidotta
                m_status = "Riduzione informazioni delle Prescrizioni totali"
                RaiseEvent Status_Updated()
                Me.TabellaPrescrizioniRidotta.Clear()
                For Each oldRec As Type_prescriz In Me.TabellaPrescrizioni
                    myRiga = New rigaTerapieRidotta
                    myRiga.Codcli = oldRec.Codcli
                    myRiga.keyFarm = oldRec.KeyFarm
                    ' Dates are converted from OLE Automation doubles once here, so later searches
                    ' compare DateTime values directly.
                    myRiga.Data = Date.FromOADate(oldRec.Data)
                    myRiga.quantità = oldRec.qta
                    myRiga.Tipo = New String(oldRec.Tipo)
                    myRiga.descrizione = New String(oldRec.Dex).TrimEnd(Chr(0)).TrimEnd
                    Me.TabellaPrescrizioniRidotta.Add(myRiga)
                Next
                ' After this, TabellaPrescrizioni is Nothing. Only the reduced path of
                ' CercaTerapiePaziente and PreparaDati can still read prescriptions.
                Me.TabellaPrescrizioni.Clear()
                Me.TabellaPrescrizioni = Nothing
                System.Windows.Forms.Application.DoEvents()
                IsTabellaPrescrizioniRidotta = True
                m_status = "Riduzione informazioni delle Prescrizioni totali - completato"
                RaiseEvent Status_Updated()
            End If
        Catch ex As Exception
            Throw New Exception("Exception Occured in RiduciListaTerapie", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loads every table the extraction needs, in a fixed order, and skips any table whose flag is
    ''' already set. With Reinizializza, the per-table flags are cleared first so those tables are
    ''' read again. It returns True or throws, with the failing step's text inside the inner
    ''' exception.
    ''' </summary>
    Public Function inizializza(Optional ByVal Reinizializza As Boolean = False) As Boolean
        Dim t0 As Long
        Dim toMS As Long
        Dim myID As String = "I"
        Dim myErr As String = Nothing

        Try
            If (Not IsInitialized) Or (Reinizializza) Then
                IsInitialized = False
                If Reinizializza Then
                    resetInizializzazione()
                End If
                m_status = k_msg_inizializzazione
                RaiseEvent Status_Updated()
                System.Windows.Forms.Application.DoEvents()
                myErr = Nothing
                Percorsi = New GarrinixPaths(m_directoryGarrinix)
                With Percorsi

                    myID = "I"

                    ' The registry is loaded first. Its own flag decides whether it is reloaded,
                    ' and it uses the regional condition instead of "I".
                    Me.inizializzaAnagrafica(Reinizializza)

                    RaiseEvent ReportProgress(1, 10, 0)
                    t0 = Date.Now.Ticks
                    If Not IsInitializedProblem Then
                        m_status = "Raccolgo Diagnosi"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_problemi)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaProblemi, myErr) Then
                            IsInitializedProblem = True
                        Else
                            Throw New Exception(" InitProblemi " & myErr)
                        End If
                    End If
                    toMS = (Date.Now.Ticks - t0) / 10000

                    RaiseEvent ReportProgress(2, 10, 0)
                    t0 = Date.Now.Ticks
                    If Not IsInitializedMisure Then
                        m_status = "Raccolgo Misure"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_misure)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaMisure, myErr) Then
                            IsInitializedMisure = True
                        Else
                            Throw New Exception(" InitMisure " & myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(3, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedAnamnesi Then
                        m_status = "Raccolgo Anamnesi"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_anmp)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaAnamnesi, myErr) Then
                            IsInitializedAnamnesi = True
                        Else
                            Throw New Exception(" InitAnamnesi " & myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(4, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedEsenzio Then
                        Me.TabellaEsenzioni = New List(Of Type_esenz)
                        m_status = "Raccolgo Esenzioni"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_esenz)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaEsenzioni, myErr) Then
                            IsInitializedEsenzio = True
                        Else
                            Throw New Exception(" InitEsenzioni " & myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(5, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedPrescriz Then
                        Me.TabellaPrescrizioni = New List(Of Type_prescriz)
                        m_status = "Raccolgo Prescrizioni"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_prescriz)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaPrescrizioni, myErr) Then
                            IsTabellaPrescrizioniRidotta = False
                            IsInitializedPrescriz = True
                            ' The flag is set to False just before the call, so a freshly loaded
                            ' table is always reduced at once.
                            RiduciListaTerapie()
                        Else
                            Throw New Exception(" InitPrescrizioni " & myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(6, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedTSFBDF1 Then
                        m_status = "Raccolgo Elenco Farmaci"
                        RaiseEvent Status_Updated()
                        ' The drug table is read from the posizioneBDF location, not from the
                        ' archive location used by the other tables.
                        If Nativo.CRUD.QueryNativo(Of Type_tsfbdf01)(.directoryGarrinix, .posizioneBDF, myID, Me.TabellaBDF, myErr) Then
                            IsInitializedTSFBDF1 = True
                        Else
                            Throw New Exception(myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(7, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedATC Then
                        m_status = "Elaborazione Elenco ATC"
                        RaiseEvent Status_Updated()
                        ' The ATC key lists are built from TabellaBDF, so this step must follow
                        ' the drug-table load. Once IsInitializedATC is set, FarmsToSearch is
                        ' never rebuilt, even on a reload.
                        For I As Integer = 0 To elencoCodATC.Count - 1
                            FarmsToSearch.Add(New garrinix.helper.KeyfarmFromATC(elencoCodATC(I), TabellaBDF))
                        Next
                        IsInitializedATC = True
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(9, 10, 0)

                    t0 = Date.Now.Ticks
                    If Not IsInitializedEsdat2 Then
                        m_status = "Elaborazione Tabella Esiti Esami"
                        RaiseEvent Status_Updated()
                        If Nativo.CRUD.QueryNativo(Of Type_esdat2)(.directoryGarrinix, .posizioneArchivi, myID, Me.TabellaEsdat2, myErr) Then
                            IsInitializedEsdat2 = True
                        Else
                            Throw New Exception(" InitPrescrizioni " & myErr)
                        End If
                    End If

                    toMS = (Date.Now.Ticks - t0) / 10000
                    RaiseEvent ReportProgress(10, 10, 0)

                    m_status = "Inizializzazione Terminata"
                    RaiseEvent Status_Updated()
                    ' The drug table is released once the key lists hold what they need. A later
                    ' rebuild of FarmsToSearch would first need the table reloaded.
                    Me.TabellaBDF.Clear()
                    Me.TabellaBDF = Nothing

                End With
                ' IsInitialized is True only when every listed flag is True.
                IsInitialized = IsInitializedATC And IsInitializedAnagpaz And IsInitializedAnamnesi And IsInitializedEsenzio And IsInitializedMisure And IsInitializedPrescriz And IsInitializedProblem And IsInitializedTSFBDF1
                Return True
            Else
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads only the drug table, using the same flag and failure handling as the matching step in
    ''' inizializza. It returns True or throws.
    ''' </summary>
    Public Function loadListOfBTR_BDF01(ByVal reinizializza As Boolean) As Boolean
        Dim t0 As Long
        Dim toMS As Long
        Dim myID As String = "I"
        Dim myErr As String = Nothing

        Try
            If (Not IsInitialized) Or (reinizializza) Then
                IsInitialized = False
                If reinizializza Then
                    resetInizializzazione()
                End If
                m_status = k_msg_inizializzazione
                RaiseEvent Status_Updated()
                myErr = Nothing
                Percorsi = New GarrinixPaths(m_directoryGarrinix)
                With Percorsi
                    myID = "I"

                    If Not IsInitializedTSFBDF1 Then
                        m_status = "Raccolgo Elenco Farmaci"
                        RaiseEvent Status_Updated()
                        t0 = Date.Now.Ticks
                        If Nativo.CRUD.QueryNativo(Of Type_tsfbdf01)(.directoryGarrinix, .posizioneBDF, myID, Me.TabellaBDF, myErr) Then
                            toMS = (Date.Now.Ticks - t0) / 10000
                            IsInitializedTSFBDF1 = True
                        Else
                            Throw New Exception(myErr)
                        End If
                    End If

                    m_status = "Inizializzazione Terminata"
                    RaiseEvent Status_Updated()

                End With
                Return True
            Else
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Used when prescriptions have not been reduced. For each ATC group it finds the patient's
    ''' latest prescription strictly inside the therapy window and stores its description and date.
    ''' </summary>
    Public Sub CercaTerapiePaziente_Full(ByVal paziente As paziente)
        Try
            ' Both ends of the window are exclusive. A prescription dated exactly at
            ' DataInizioRicercaTerapie or at DataFineEstrazione is left out.
            Dim subFarms = (From el As Type_prescriz In Me.TabellaPrescrizioni
                                  Where Date.FromOADate(el.Data) < Me.DataFineEstrazione _
                                  And Date.FromOADate(el.Data) > Me.DataInizioRicercaTerapie _
                                  And el.Codcli = paziente.codcli).ToList

            paziente.rigaEstrazioneQuick.terapie.Clear()

            Dim mytiming As Long = Date.Now.Ticks
            For farmIDx As Integer = 0 To Me.FarmsToSearch.Count - 1
                Dim myCustFarm = (From el As Type_prescriz In subFarms
                                  Where Me.FarmsToSearch(farmIDx).KeyFarms.Contains(el.KeyFarm)).ToList

                If myCustFarm.Count > 0 Then
                    ' The latest match is found by scanning from a new empty record and keeping
                    ' any row with a later date. When two rows share the latest date, the first
                    ' one scanned is kept.
                    Dim myLast As New Type_prescriz
                    For Each el As Type_prescriz In myCustFarm
                        If el.Data > myLast.Data Then
                            myLast = el
                        End If
                    Next
                    paziente.rigaEstrazioneQuick.terapie.Add(New ValueStringDate(New String(myLast.Dex), Date.FromOADate(myLast.Data)))
                Else
                    ' A group with no match still adds an empty value, so the therapy list always
                    ' has one entry per FarmsToSearch entry and the ATC columns stay aligned.
                    paziente.rigaEstrazioneQuick.terapie.Add(New ValueStringDate)
                End If
            Next
            Dim ms As Long = (Date.Now.Ticks - mytiming) / 10000
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same search as CercaTerapiePaziente_Full, run on the reduced table, whose dates are already
    ''' DateTime. It hands over to the full version while the reduction has not been done.
    ''' </summary>
    Public Sub CercaTerapiePaziente(ByVal paziente As paziente)
        If Not IsTabellaPrescrizioniRidotta Then
            CercaTerapiePaziente_Full(paziente)
            Exit Sub
        End If
        Try
            Dim subFarms = (From el As rigaTerapieRidotta In Me.TabellaPrescrizioniRidotta _
                                  Where el.Data < Me.DataFineEstrazione _
                                  And el.Data > Me.DataInizioRicercaTerapie _
                                  And el.Codcli = paziente.codcli).ToList

            paziente.rigaEstrazioneQuick.terapie.Clear()

            For farmIDx As Integer = 0 To Me.FarmsToSearch.Count - 1
                Dim myCustFarm = (From el As rigaTerapieRidotta In subFarms _
                                  Where Me.FarmsToSearch(farmIDx).KeyFarms.Contains(el.keyFarm)).ToList

                If myCustFarm.Count > 0 Then
                    Dim myLast As New rigaTerapieRidotta
                    For Each el As rigaTerapieRidotta In myCustFarm
                        If el.Data > myLast.Data Then
                            myLast = el
                        End If
                    Next
                    paziente.rigaEstrazioneQuick.terapie.Add(New ValueStringDate(New String(myLast.descrizione), myLast.Data))
                Else
                    paziente.rigaEstrazioneQuick.terapie.Add(New ValueStringDate)
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Marks the patient as diabetic when any problem whose diagnosis starts with "250" has an end
    ''' date inside the problem window, both ends inclusive. The onset date comes from the last such
    ''' problem in list order. Without a match, the row's fields are left as the new row set them.
    ''' </summary>
    Public Sub CercaProblemiQuick(ByVal paziente As paziente)
        Try
            With paziente
                Dim problemiContollati = (From el As problema In .problemi Where General.StringFromChars(el.diagnosi).StartsWith("250"))

                For Each prob250 As problema In problemiContollati
                    Dim problema250 As problema = (From el As problema In .problemi Select el).First

                    ' For example, with the default three-year window, a problem whose end date is
                    ' two years before the extraction end counts, while one that ended four years
                    ' before does not.
                    If prob250.dataFine >= Me.DataInizioRicercaProblemi AndAlso prob250.dataFine <= Me.DataFineEstrazione Then
                        .rigaEstrazioneQuick.dataInsorgenzaDiabete = prob250.dataInizio
                        .rigaEstrazioneQuick.Diabete = True
                    End If
                Next
            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaProblemiQuick", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the five measurement fields, then keeps for each one the most recent non-zero value
    ''' inside the measurement window, both ends inclusive. Each field is checked on its own, so
    ''' height and weight can come from different visits.
    ''' </summary>
    Public Sub CercaMisureQuick(ByVal paziente As paziente)
        Try
            Dim i As Integer
            With paziente
                .rigaEstrazioneQuick.pmax = New ValueDecimalDate
                .rigaEstrazioneQuick.pmin = New ValueDecimalDate
                .rigaEstrazioneQuick.altezza = New ValueDecimalDate
                .rigaEstrazioneQuick.peso = New ValueDecimalDate
                .rigaEstrazioneQuick.circonferenza = New ValueDecimalDate
                For i = 0 To .misure.Count - 1
                    If (.misure.Item(i).dataMisura >= Me.DataInizioRicercaMisure) And (.misure.Item(i).dataMisura <= Me.DataFineEstrazione) Then
                        ' A zero value means the measure was not taken at that visit and is
                        ' skipped. A value replaces the stored one only when its date is strictly
                        ' later, so among visits on the same date the first one scanned wins.
                        If (Not .misure.Item(i).pressioneMin = Decimal.Zero) AndAlso (.rigaEstrazioneQuick.pmin.data < .misure.Item(i).dataMisura) Then
                            .rigaEstrazioneQuick.pmin = New ValueDecimalDate(.misure.Item(i).pressioneMin, .misure.Item(i).dataMisura)
                        End If
                        If (Not .misure.Item(i).pressioneMax = Decimal.Zero) AndAlso (.rigaEstrazioneQuick.pmax.data < .misure.Item(i).dataMisura) Then
                            .rigaEstrazioneQuick.pmax = New ValueDecimalDate(.misure.Item(i).pressioneMax, .misure.Item(i).dataMisura)
                        End If

                        If (Not .misure.Item(i).altezza = Decimal.Zero) AndAlso (.rigaEstrazioneQuick.altezza.data < .misure.Item(i).dataMisura) Then
                            .rigaEstrazioneQuick.altezza = New ValueDecimalDate(.misure.Item(i).altezza, .misure.Item(i).dataMisura)
                        End If
                        If (Not .misure.Item(i).peso = Decimal.Zero) AndAlso (.rigaEstrazioneQuick.peso.data < .misure.Item(i).dataMisura) Then
                            .rigaEstrazioneQuick.peso = New ValueDecimalDate(.misure.Item(i).peso, .misure.Item(i).dataMisura)
                        End If

                        If (Not .misure.Item(i).addome = Decimal.Zero) AndAlso (.rigaEstrazioneQuick.circonferenza.data < .misure.Item(i).dataMisura) Then
                            .rigaEstrazioneQuick.circonferenza = New ValueDecimalDate(.misure.Item(i).addome, .misure.Item(i).dataMisura)
                        End If
                    Else
                    End If
                Next

            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaMisureQuick", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the smoking value from the patient's anamnesis. Only the value is set; the date keeps
    ''' whatever a new ValueStringDate holds.
    ''' </summary>
    Public Sub CercaFumo(ByVal paziente As paziente)
        Try
            With paziente
                .rigaEstrazioneQuick.fumo = New ValueStringDate
                .rigaEstrazioneQuick.fumo.Value = .anamnesi.fumo
            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaFumo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes "SI" or "NO" into the patient's rigaEstrazioneDolore, depending on whether an
    ''' exemption 048 is still valid at DataFineEstrazione.
    ''' </summary>
    Public Sub CercaEse48(ByVal paziente As paziente)
        Try
            paziente.rigaEstrazioneDolore.ese48 = IIf(HasEse48(paziente.esenzioni, DataFineEstrazione), kSI, kNO)
        Catch ex As Exception
            Throw New Exception("Errore in CercaEse48", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to the row's RiempiEsitiEsami and wraps any error with this method's name.
    ''' </summary>
    Public Sub CercaEsitiEsami(ByVal paziente As paziente)
        Try
            paziente.rigaEstrazioneQuick.RiempiEsitiEsami()
        Catch ex As Exception
            Throw New Exception("Errore in CercaEsitiEsami", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at the first disease-type exemption named "048" whose end date is on or after
    ''' dataRicerca. An empty list returns False.
    ''' </summary>
    Private Function HasEse48(ByVal item As List(Of esenzione), ByVal dataRicerca As Date) As Boolean
        Try

            For Each esen In item
                If esen.tipo = esenzione.setTipoEsenzione.malattia AndAlso (esen.nome = "048" And esen.dataFine >= dataRicerca) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Errore in HasEse48", ex)
        End Try
    End Function
End Class
