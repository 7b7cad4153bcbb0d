' Builds a per-patient extraction of metabolic-syndrome data from the Garrinix archives and writes
' it to Excel workbooks. ElaboraStatistica and ElaboraStatisticaCompleta first choose which tables
' dbModel loads. CaricaDatiPazienti then fills the patient list and attaches exemptions, problems,
' measures, prescriptions and test results, and EstraiDati builds one rigaEstrazioneSM per patient
' from those data. The search dates and the per-sex counters are shared class state, so these
' steps must run in that order before SalvaFileStatistica reads the counters. CaricaArruolamenti
' reads enrolment codes from an XML file and must run before PazientiLoadAnagrafica for patients
' to be marked as enrolled.
Imports System.Xml
Imports CarlosAg.ExcelXmlWriter
Imports Garrinix.Btrieve
Imports Garrinix.Sqlite
Imports Garrinix.Btrieve.Nativo
Imports Garrinix.helper

''' <summary>
''' Loads patients, enrolments and clinical data from the Garrinix files, builds one extraction
''' row per patient, counts patients meeting each risk criterion by sex, and exports the counts
''' and rows to Excel.
''' </summary>
Public Class estrazioneSindromeMetabolica

#Region "LOCALI"
    'in LOCALE
    Private Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"

    ''' <summary>
    ''' CercaEse13 writes these into the row's ese13 field: "SI" when the exemption is found, "NO"
    ''' otherwise.
    ''' </summary>
    Private Const kSI As String = "SI"
    Private Const kNO As String = "NO"

    Private Const k_err_std As String = "Errore in "
    ''' <summary>
    ''' Each status text is copied into m_status before Status_Updated is raised, so listeners read
    ''' it through the Status property.
    ''' </summary>
    Private Const k_msg_inizializzazione As String = "Inizializzazione in corso"
    Private Const k_msg_EstrazioneDati As String = "Estrazione dati in corso"
    Private Const k_msg_PreparazioneDati As String = "Preparazione dati in corso"



    'in Private
    Private IsInitialized As Boolean
    ''' <summary>
    ''' These flags record which dbModel lists were actually loaded. CaricaDatiPazienti copies them
    ''' from dbModel, and PazientiLoadDatiUtili skips any source whose flag is False, which leaves
    ''' that part of the patient empty.
    ''' </summary>
    Private IsInitializedAnagpaz As Boolean
    Private IsInitializedProblem As Boolean
    Private IsInitializedEsenzio As Boolean
    Private IsInitializedMisure As Boolean
    Private IsInitializedPrescriz As Boolean
    Private IsInitializedTSFBDF1 As Boolean
    Private IsInitializedAnamnesi As Boolean
    Private IsInitializedATC As Boolean
    ''' <summary>
    ''' Set once RiduciListaTerapie has filtered the prescriptions, so a second call does not filter
    ''' them again.
    ''' </summary>
    Private IsTabellaPrescrizioniRidotta As Boolean
    Private IsInitializedEsdat2 As Boolean
    Private IsInitializedATCGlicemia As Boolean
    Private IsInitializedATCHDL As Boolean
    Private IsInitializedATCIpertensione As Boolean
    Private IsInitializedATCTrigliceridi As Boolean

    'FLAG PER SAPER SE IL FILE SQL  DLL'ULTIMA EST;RAZIONE E' STATO SALVATO
    Private IsSavedToSQL_BDF01 As Boolean = False
    Private IsSavedToSQL_Prescriz As Boolean = False
    Private IsSavedToSQL_Esdat2 As Boolean = False

    ''' <summary>
    ''' Lets ElaboraStatistica skip recomputing when it is called with ricalcola False after an
    ''' earlier run.
    ''' </summary>
    Private IsStatisticaCalcolata As Boolean
    Private IsStatisticaCompletaCalcolata As Boolean
    ''' <summary>
    ''' Per-sex counters, filled by the statistics loops and read by SalvaFileStatistica. Each
    ''' recomputation sets them back to zero before counting, so they describe only the latest run.
    ''' </summary>
    Private Maschi As Integer = 0
    Private Femmine As Integer = 0
    Private girovitaM As Integer = 0
    Private girovitaF As Integer = 0
    Private paM As Integer = 0
    Private paF As Integer = 0
    Private triglM As Integer = 0
    Private triglF As Integer = 0
    Private glicM As Integer = 0
    Private glicF As Integer = 0
    Private hdlM As Integer = 0
    Private hdlF As Integer = 0
    ''' <summary>
    ''' Patients counted by ElaboraStatisticaCompleta. SalvaFileStatistica adds one sheet row for
    ''' each of them, and the list is cleared at the start of each recomputation.
    ''' </summary>
    Private pazientiStatisticaCompleta As New List(Of paziente)

    ''' <summary>
    ''' New String(26) sets the upper bound to 26, so the initializer must list exactly 27
    ''' names.
    ''' </summary>
    Private CampiSM() As String = New String(26) {"Medico", "Data estrazione", "Codice fiscale", "Nome assistito", "Cognome assistito", _
                     "Data nascita", "Sesso", "Diabete", "Data insorgenza diabete", _
                     "Pressione arteriosa MAX", "Data rilevazione PAMAX", "Pressione arteriosa MIN", "Data rilevazione PAMIN", _
                     "Altezza", "Data altezza", _
                     "Peso", "Data peso", _
                     "Circonferenza", "Data circonferenza", _
                     "Colesterolo HDL", "Data colesterolo HDL", _
                     "Trigliceridi", "Data trigliceridi", _
                     "Glicemia", "Data glicemia", _
                     "Emoglobina glicata", "Data emoglobina glicata"}

    Private CampiTableHeader() As String = New String() {"", "Maschi", "Femmine", "Totale"}

    ''' <summary>
    ''' Read from the application settings once, when the object is created; later changes to these
    ''' settings are not seen by this instance.
    ''' </summary>
    Private m_NomeFileNominale As String = My.Settings.QuickNomeFile
    Private m_GMA As String = My.Settings.QuickFormatoData


    Private elencoProblemiICD9() As String = New String() {"250"} '250% diabete

    ''' <summary>
    ''' HasEse compares this code with exemption names both for equality and as a case-insensitive
    ''' prefix, so longer names that start with it also count.
    ''' </summary>
    Private Const K_ESENZ_TO_SEARCH As String = "013"   ' IPERTENSIONE ARTERIOSA

    ''' <summary>
    ''' CaricaDatiPazienti fills these with one entry per ATC code from the settings, but only when
    ''' treatment search is enabled. Otherwise they stay empty, CercaTerapie finds nothing, and
    ''' every treatment field in the row stays empty.
    ''' </summary>
    Private FarmsToSearchHDL As New List(Of KeyfarmFromATC)
    Private FarmsToSearchGlicemia As New List(Of KeyfarmFromATC)
    Private FarmsToSearchIpertensione As New List(Of KeyfarmFromATC)
    Private FarmsToSearchTrigliceridi As New List(Of KeyfarmFromATC)

#End Region

#Region "PROPERTIES"

    Public Event logDebug(e As ErrObject, info As String)
    Public Event logError(e As ErrObject, info As String)
    ''' <summary>
    ''' Raised once per patient with the current index, the last index and zero, so a progress bar's
    ''' maximum is Count - 1.
    ''' </summary>
    Public Event ReportProgress(value As Long, max As Long, min As Long)

    ''' <summary>
    ''' Carries no data; handlers read the Status property to get the new message.
    ''' </summary>
    Public Event Status_Updated()

    Public Event adesione_changed(codcli As Long, value As Boolean)

    ''' <summary>
    ''' avvisaAdesioneChanged handles this object's change event and relays it as adesione_changed,
    ''' passing the patient's codcli and the new enrolment value.
    ''' </summary>
    Private WithEvents avvisaAdesione As paziente

    Private Sub avvisaAdesioneChanged() Handles avvisaAdesione.adesioneProgettoSindromeMetabolica_changed
        RaiseEvent adesione_changed(avvisaAdesione.codcli, avvisaAdesione.adesioneProgettoSMetabolica)
    End Sub


    ''' <summary>
    ''' Root folder for Arruolamenti.btr, the EXPORTS folder and the GarrinixPaths created in
    ''' inizializzaATCWithBDF.
    ''' </summary>
    Private m_directoryGarrinix As String

    Private m_status As String
    Public ReadOnly Property Status As String
        Get
            Return m_status
        End Get
    End Property

    Property pathDB As String
    Property passDB As String
    Property nomeFileDB As String
    Private m_fullnameDB As String
    ''' <summary>
    ''' Rebuilt on every read from pathDB and nomeFileDB, so it reflects later changes to either
    ''' property.
    ''' </summary>
    ReadOnly Property fullNameDB As String
        Get
            Return IO.Path.Combine(pathDB, nomeFileDB)
        End Get
    End Property

    ''' <summary>
    ''' contiene tutti i dati estratti allo stato grezzo
    ''' </summary>
    Property dbModel As BtrSQL

    ' LAVORO CON QUESTA COLLECTION
    Property pazienti As New List(Of paziente)
    ''' <summary>
    ''' Holds the codcli values of enrolled patients. CaricaArruolamenti fills it, SalvaArruolamenti
    ''' writes it back, and PazientiLoadAnagrafica and impostaArruolamentoPazienti read it to set
    ''' each patient's flag.
    ''' </summary>
    Property arruolamenti As New List(Of Integer)


    ''' <summary>
    ''' Created from the Garrinix directory on first use in inizializzaATCWithBDF and reused after
    ''' that.
    ''' </summary>
    Property Percorsi As GarrinixPaths

    ''' <summary>
    ''' These dates bound every search. Problems and prescriptions are searched from their start
    ''' dates up to DataFineEstrazione, and measures from DataInizioRicercaMisure.
    ''' </summary>
    Property DataInizioRicercaProblemi As Date
    Property DataInizioRicercaTerapie As Date
    Property DataInizioRicercaMisure As Date
    Property DataFineEstrazione As Date
    Property DataInizioEstrazione As Date
    Property NomeMedico As String
#End Region

    ''' <summary>
    ''' Sets the end of the search window to the current moment and starts the problem and therapy
    ''' searches three years earlier. DataInizioRicercaMisure and DataInizioEstrazione keep Date's
    ''' minimum value unless the caller sets them, so every earlier measure is accepted and the
    ''' start-before-end check in EstraiDati passes. Example: created at moment T, problems and
    ''' prescriptions are searched from T minus three years up to T.
    ''' </summary>
    Public Sub New(directoryGarrinix As String)
        m_directoryGarrinix = directoryGarrinix
        IsInitialized = False
        'calcolo le date di ricerca in base alla configurazione
        DataFineEstrazione = Date.Now
        DataInizioRicercaProblemi = DataFineEstrazione.AddYears(-3)
        DataInizioRicercaTerapie = DataFineEstrazione.AddYears(-3)
    End Sub



    ''' <summary>
    ''' Returns the field array itself, so a caller that changes an element changes the header of
    ''' every later nominal export.
    ''' </summary>
    Public Function getTableHeader() As String()
        Return CampiSM
    End Function

    ''' <summary>
    ''' The array has upper bound 3, so it has four elements; only the first three are filled and
    ''' the fourth stays Nothing.
    ''' </summary>
    Public Function getIntestazione(medico As String, quadrimestre As Byte) As String()
        Dim intestazione(3) As String
        intestazione(0) = "Progetto Sindrome Metabolica" & vbCrLf
        intestazione(1) = "Medico: " & medico & vbCrLf
        intestazione(2) = "Periodo di riferimento: " & quadrimestre.ToString & " quadrimestre" & vbCrLf & vbCrLf
        Return intestazione
    End Function

    ''' <summary>
    ''' carica per ogni paziente i dati utili all'estrazione: esenzioni, problemi, misure, anamnesi, prescrizioni ed esiti esami
    ''' </summary>
    Public Sub PazientiLoadDatiUtili(soloArruolati As Boolean, FiltroEta As Boolean, FiltroSSN As Boolean, preset As opzioniSM.presetRicerca)

        ' Attaches raw data to each patient's lists. It reads the IsInitialized flags, so
        ' CaricaDatiPazienti must set them before this runs.
        m_status = k_msg_PreparazioneDati
        RaiseEvent Status_Updated()

        Try

            Dim i As Long = 0

            For i = 0 To pazienti.Count - 1
                RaiseEvent ReportProgress(i, pazienti.Count - 1, 0)
                With pazienti(i)
                    ' A patient is processed when enrolled or when soloArruolati is False; any
                    ' other patient keeps empty lists. Each source is read only when its flag says
                    ' the table was loaded.
                    If .adesioneProgettoSMetabolica Or (Not soloArruolati) Then
                        'soloArruolati esclude automaticamente i non arruolati
                        'esenzioni
                        If IsInitializedEsenzio Then .RecuperaEsenzioni(dbModel.ListaEsenz)
                        ' With RicercaMinima only exemptions are attached. Problems, measures,
                        ' anamnesis, prescriptions and test results are attached only for the
                        ' other presets.
                        If preset <> opzioniSM.presetRicerca.RicercaMinima Then
                            'problemi
                            If IsInitializedProblem Then .RecuperaProblemi(dbModel.ListaProblemi)
                            'misure
                            If IsInitializedMisure Then .RecuperaMisure(dbModel.ListaMisure)
                            'Anamnesi
                            If IsInitializedAnamnesi Then .RecuperaAnamnesi(dbModel.ListaAnamnesi)
                            'prescrizioni
                            .RecuperaPrescrizioni(dbModel.ListaPrescriz)
                            'infine se i dati Esdat2 sono stati caricati carico gli Esiti
                            If IsInitializedEsdat2 Then
                                .RecuperaEsitiEsami(dbModel.ListaEsiti)
                            End If
                        End If
                    End If
                End With

            Next


        Catch ex As Exception
            Throw ex
        End Try


    End Sub


    ''' <summary>
    ''' effettua l'esportazione vera e propria dei dati nominali dell'oggetto
    ''' </summary>
    Public Function EstraiDati(soloArruolati As Boolean, Optional separatoreCSV As String = vbTab) As Boolean

        m_status = k_msg_EstrazioneDati
        RaiseEvent Status_Updated()


        ' This only shows a warning; extraction goes on and every row gets an empty doctor name.
        If NomeMedico = String.Empty Then MsgBox("NOme MedicO nOn IniZialiZZatO in EstraiDAti")

        Dim i As Long

        ' Extraction runs only when the start date precedes the end date; otherwise no row is
        ' built and the result is False. An end date in the future is pulled back to the current
        ' moment, so an end set for tomorrow becomes now, and every search below compares with
        ' that clamped value.
        If DataInizioEstrazione < DataFineEstrazione Then
            If Date.Now <= DataFineEstrazione Then
                DataFineEstrazione = Date.Now
            End If

            Try


                For i = 0 To pazienti.Count - 1
                    RaiseEvent ReportProgress(i, pazienti.Count - 1, 0)
                    ' DoEvents lets the window repaint and respond to input between patients
                    ' during this long loop.
                    Application.DoEvents()
                    With pazienti(i)

                        If .adesioneProgettoSMetabolica Or (Not soloArruolati) Then
                            Dim ValoriGlicemia, ValoriHDL, ValoriIpertensione, ValoriTrigliceridi As List(Of ValueStringDate)

                            ' A new row replaces any row left by an earlier run. The doctor name,
                            ' separator and extraction date are stamped on it first, because the
                            ' searches that follow all write into this row.
                            .rigaEstrazioneSM = New rigaEstrazioneSindromeMetabolica(pazienti(i), DataInizioEstrazione, DataFineEstrazione)
                            .rigaEstrazioneSM.SeparatoreCSV = separatoreCSV
                            .rigaEstrazioneSM.NomeMedico = NomeMedico
                            .rigaEstrazioneSM.dataEstrazione = DataFineEstrazione
                            'Elaborazione DATI ANAMNESTICI
                            Call CercaEse13(pazienti(i))
                            'Elaborazione DATI PROBLEMI
                            Call CercaProblemi("250%", pazienti(i))
                            'elaborazione dati MISURE (ultimo misurato inferiore alla data di fine estrazione)
                            Call GEtLast_MisureSM(pazienti(i))
                            'elaborazione trattamenti
                            ValoriGlicemia = CercaTerapie(pazienti(i), FarmsToSearchGlicemia)
                            ' The treatment searches read the prescriptions that
                            ' PazientiLoadDatiUtili attached to the patient, not the global table.
                            ValoriHDL = CercaTerapie(pazienti(i), FarmsToSearchHDL)
                            ValoriIpertensione = CercaTerapie(pazienti(i), FarmsToSearchIpertensione)
                            ValoriTrigliceridi = CercaTerapie(pazienti(i), FarmsToSearchTrigliceridi)

                            ' A treatment flag is "S" when at least one of the patient's
                            ' prescriptions matches any code of that group, and empty otherwise.
                            ' Example: two matching glycemia prescriptions give Count 2 and "S".
                            .rigaEstrazioneSM.trattamentoGlicemia = IIf(ValoriGlicemia.Count > 0, "S", String.Empty)
                            .rigaEstrazioneSM.trattamentoHDL = IIf(ValoriHDL.Count > 0, "S", String.Empty)
                            .rigaEstrazioneSM.trattamentoIpertensione = IIf(ValoriIpertensione.Count > 0, "S", String.Empty)
                            .rigaEstrazioneSM.trattamentoTrigliceridemia = IIf(ValoriTrigliceridi.Count > 0, "S", String.Empty)
                            'elaborazione dati ESITI ESAMI (ultimo esito)
                            Call GetLast_EsitiEsamiSM(pazienti(i))

                        End If

                        ' Shows the current tax code about every tenth of the list. Requiring more
                        ' than 30 patients keeps the divisor Count \ 10 at 3 or more, so Mod never
                        ' divides by zero. Example: with 45 patients the divisor is 4, and
                        ' messages appear at indexes 0, 4, 8 and so on up to 44.
                        If pazienti.Count > 30 Then
                            If i Mod (pazienti.Count \ 10) = 0 Then
                                m_status = "Estrazione dati: " & pazienti(i).anagrafica.codfis
                                RaiseEvent Status_Updated()
                            End If
                        End If

                    End With


                Next

                m_status = "Estrazione dati in corso - completata. Dati pronti per l'esportazione."
                RaiseEvent Status_Updated()

                Return True

            Catch ex As Exception
                Throw ex

            End Try

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Works like ElaboraStatistica, but also keeps each counted patient so the workbook gets one
    ''' extra row per patient after the summary.
    ''' </summary>
    Public Sub ElaboraStatisticaCompleta(SoloArruolati As Boolean, Quadrimestre As Byte, Optional ricalcola As Boolean = True)

        ' When recomputing, the tables are reloaded and all patients and rows are rebuilt from
        ' scratch before counting.
        If Not IsStatisticaCompletaCalcolata Or ricalcola Then

            Dim i As Integer

            ' Anamnesis is never loaded for the statistics. Prescriptions and the drug catalogue
            ' are loaded only when AbilitaRicercaTrattamento is set. initListeFromBTR then reads
            ' the selected tables and is passed the useSQLIte setting.
            With dbModel
                .IsToLoad_Anagpaz = True
                .IsToLoad_Anamnesi = False
                .IsToLoad_Problemi = True
                .IsToLoad_Esenz = True
                .IsToLoad_Esiti = True
                .IsToLoad_Misure = True

                If My.Settings.AbilitaRicercaTrattamento Then
                    .IsToLoad_BDF01 = True
                    .IsToLoad_Prescriz = True
                Else
                    .IsToLoad_BDF01 = False
                    .IsToLoad_Prescriz = False
                End If

                dbModel.initListeFromBTR(True, My.Settings.useSQLIte)
            End With
            ' The order matters: CaricaDatiPazienti builds the patient list and attaches its data,
            ' then EstraiDati builds the rows that the loop below reads.
            CaricaDatiPazienti(SoloArruolati)

            EstraiDati(SoloArruolati, vbTab)

            ' The counters are zeroed before the loop so that repeated calls do not add up.
            triglM = 0
            triglF = 0
            glicF = 0
            glicM = 0
            hdlF = 0
            hdlM = 0
            girovitaF = 0
            girovitaM = 0
            paF = 0
            paM = 0

            Maschi = 0
            Femmine = 0
            pazientiStatisticaCompleta.Clear()

            Dim RigaStat As String


            For i = 0 To pazienti.Count - 1

                With pazienti(i)
                    ' Uses the same filter as EstraiDati, so every counted patient has a row built
                    ' by it.
                    If Not SoloArruolati Or pazienti(i).adesioneProgettoSMetabolica Then
                        'questo if previene il caso in cui siano selezionati solo i pazienti arruolati e il 
                        'paziente corrente non lo è.
                        Select Case .anagrafica.sesso
                            ' A patient whose sex is neither "M" nor "F" is added to no total.
                            ' Every limit is strict except triglycerides, where 150 itself counts.
                            ' Blood pressure needs both values over their limits: a man at 140/85
                            ' is not counted, because 85 is not above 85.
                            Case "M"
                                Maschi = Maschi + 1
                                If .rigaEstrazioneSM.addome.Value > 102 Then girovitaM += 1
                                If .rigaEstrazioneSM.pmax.Value > 130 AndAlso .rigaEstrazioneSM.pmin.Value > 85 Then paM += 1
                                If .rigaEstrazioneSM.trigliceridi.Value >= 150 Then triglM += 1
                                If .rigaEstrazioneSM.iperglicemia.Value > 110 Then glicM += 1
                                If .rigaEstrazioneSM.hdl.Value < 40 Then hdlM += 1
                            Case "F"
                                Femmine = Femmine + 1
                                If .rigaEstrazioneSM.addome.Value > 88 Then girovitaF += 1
                                If .rigaEstrazioneSM.pmax.Value > 130 AndAlso .rigaEstrazioneSM.pmin.Value > 85 Then paF += 1
                                If .rigaEstrazioneSM.trigliceridi.Value >= 150 Then triglF += 1
                                If .rigaEstrazioneSM.iperglicemia.Value > 110 Then glicF += 1
                                If .rigaEstrazioneSM.hdl.Value < 50 Then hdlF += 1
                        End Select
                        RigaStat = .anagrafica.codfis & vbTab _
                                            & .rigaEstrazioneSM.addome.Value & vbTab _
                                            & .rigaEstrazioneSM.iperglicemia.Value & vbTab _
                                            & .rigaEstrazioneSM.pmax.Value & "/" & .rigaEstrazioneSM.pmin.Value & vbTab _
                                            & .rigaEstrazioneSM.trigliceridi.Value & vbTab _
                                            & .rigaEstrazioneSM.hdl.Value
                        ' The patient is kept even when no criterion is met, so the sheet lists
                        ' every patient who passed the filter.
                        pazientiStatisticaCompleta.Add(pazienti(i))
                    End If

                End With

            Next

            ' Records that the counters are filled.
            IsStatisticaCalcolata = True
        End If

        ' The file is written even when nothing was recomputed. It goes under EXPORTS in the
        ' Garrinix directory and is overwritten each time.
        SalvaFileStatistica(m_directoryGarrinix & "\EXPORTS\SindromeMetabolicaCompleta.xls", Quadrimestre, pazientiStatisticaCompleta)

    End Sub
    ''' <summary>
    ''' Loads the tables, rebuilds the patients and their rows, counts each criterion by sex, and
    ''' writes the summary workbook with no per-patient rows. After a completed run, a call with
    ''' ricalcola False writes the stored counters again without reloading.
    ''' </summary>
    Public Sub ElaboraStatistica(SoloArruolati As Boolean, Quadrimestre As Byte, Optional ricalcola As Boolean = True)

        If Not IsStatisticaCalcolata Or ricalcola Then

            Dim i As Integer

            With dbModel
                .IsToLoad_Anagpaz = True
                .IsToLoad_Anamnesi = False
                .IsToLoad_Problemi = True
                .IsToLoad_Esenz = True
                .IsToLoad_Esiti = True
                .IsToLoad_Misure = True

                If My.Settings.AbilitaRicercaTrattamento Then
                    .IsToLoad_BDF01 = True
                    .IsToLoad_Prescriz = True
                Else
                    .IsToLoad_BDF01 = False
                    .IsToLoad_Prescriz = False
                End If

                dbModel.initListeFromBTR(True, My.Settings.useSQLIte)
            End With
            CaricaDatiPazienti(SoloArruolati)

            EstraiDati(SoloArruolati, vbTab)

            triglM = 0
            triglF = 0
            glicF = 0
            glicM = 0
            hdlF = 0
            hdlM = 0
            girovitaF = 0
            girovitaM = 0
            paF = 0
            paM = 0

            Maschi = 0
            Femmine = 0


            For i = 0 To pazienti.Count - 1

                With pazienti(i)
                    If Not SoloArruolati Or pazienti(i).adesioneProgettoSMetabolica Then
                        'questo if previene il caso in cui siano selezionati solo i pazienti arruolati e il 
                        'paziente corrente non lo è.
                        Select Case .anagrafica.sesso
                            ' Waist is counted above 102 for men and above 88 for women, and HDL
                            ' below 40 for men and below 50 for women; the pressure, triglyceride
                            ' and glycemia limits are the same for both sexes. Example: a woman
                            ' with waist 90 and HDL 45 adds one to girovitaF and one to hdlF.
                            Case "M"
                                Maschi = Maschi + 1
                                If .rigaEstrazioneSM.addome.Value > 102 Then girovitaM += 1
                                If .rigaEstrazioneSM.pmax.Value > 130 AndAlso .rigaEstrazioneSM.pmin.Value > 85 Then paM += 1
                                If .rigaEstrazioneSM.trigliceridi.Value >= 150 Then triglM += 1
                                If .rigaEstrazioneSM.iperglicemia.Value > 110 Then glicM += 1
                                If .rigaEstrazioneSM.hdl.Value < 40 Then hdlM += 1
                            Case "F"
                                Femmine = Femmine + 1
                                If .rigaEstrazioneSM.addome.Value > 88 Then girovitaF += 1
                                If .rigaEstrazioneSM.pmax.Value > 130 AndAlso .rigaEstrazioneSM.pmin.Value > 85 Then paF += 1
                                If .rigaEstrazioneSM.trigliceridi.Value >= 150 Then triglF += 1
                                If .rigaEstrazioneSM.iperglicemia.Value > 110 Then glicF += 1
                                If .rigaEstrazioneSM.hdl.Value < 50 Then hdlF += 1
                        End Select


                    End If

                End With

            Next

            ' Recorded so that a later call with ricalcola False can reuse the counters.
            IsStatisticaCalcolata = True
        End If

        ' The file is written even when nothing was recomputed. It goes under EXPORTS in the
        ' Garrinix directory and is overwritten each time.
        SalvaFileStatistica(m_directoryGarrinix & "\EXPORTS\SindromeMetabolica.xls", Quadrimestre)

    End Sub

    ''' <summary>
    ''' dopo il caricamento delle tabelle: segna quelle caricate, prepara i farmaci da cercare e
    ''' riempie l'elenco dei pazienti con i loro dati
    ''' </summary>
    Private Sub CaricaDatiPazienti(SoloArruolati As Boolean)
        ' The flags copy what dbModel reports as loaded; PazientiLoadDatiUtili relies on them to
        ' skip tables that are absent.
        IsInitializedEsenzio = dbModel.IsLoadedEsenz
        IsInitializedProblem = dbModel.IsLoadedProblemi
        IsInitializedMisure = dbModel.IsLoadedMisure
        IsInitializedAnamnesi = dbModel.IsLoadedAnamnesi
        IsInitializedPrescriz = dbModel.IsLoadedPrescriz
        IsInitializedEsdat2 = dbModel.IsLoadedEsiti
        IsInitializedTSFBDF1 = dbModel.IsLoadedTSFBDF1

        ' Each setting holds ATC codes separated by semicolons; for example "A10;C10" gives two
        ' search entries for that group. The first group built reads the drug catalogue, and the
        ' later groups reuse it.
        If My.Settings.AbilitaRicercaTrattamento Then
            FarmsToSearchGlicemia = inizializzaATCWithBDF(My.Settings.IperglicemiaATC.Split(";").ToList)
            FarmsToSearchHDL = inizializzaATCWithBDF(My.Settings.ColesterolemiaATC.Split(";").ToList)
            FarmsToSearchIpertensione = inizializzaATCWithBDF(My.Settings.IpertensioneATC.Split(";").ToList)
            FarmsToSearchTrigliceridi = inizializzaATCWithBDF(My.Settings.IpertrigliceridemiaATC.Split(";").ToList)
        End If

        ' The patient list must exist before data are attached to it. RicercaCompleta is always
        ' used here, so problems, measures and prescriptions are attached as well as exemptions.
        PazientiLoadAnagrafica()
        PazientiLoadDatiUtili(SoloArruolati, False, False, opzioniSM.presetRicerca.RicercaCompleta)
    End Sub

#Region "PRIVATE ARRUOLAMENTI"
    ''' <summary>
    ''' Changes only the first patient with that codcli. The arruolamenti list is not touched, so
    ''' SalvaArruolamenti does not see this change.
    ''' </summary>
    Private Sub ArruolaPaziente(codcli As Integer, Arruola As Boolean)
        For i As Integer = 0 To pazienti.Count - 1
            If pazienti(i).codcli = codcli Then
                pazienti(i).adesioneProgettoSMetabolica = Arruola
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the enrolled codes for project 2 from the XML file Arruolamenti.btr in the Garrinix
    ''' directory and appends them to arruolamenti. Returns False when the file is missing or
    ''' read-only, or when reading fails; in the last case it also shows the error message.
    ''' </summary>
    Public Function CaricaArruolamenti() As Boolean


        Dim NomeFileArruolamenti As String = "Arruolamenti.btr"
        Dim testo As String
        Try


            Dim pathFileArruolamenti As String = IO.Path.Combine(m_directoryGarrinix, NomeFileArruolamenti)


            Dim ProgettoDolore As System.IO.FileInfo = New System.IO.FileInfo(pathFileArruolamenti)


            If ProgettoDolore.Exists Then
                If ProgettoDolore.IsReadOnly Then
                    Return False
                End If
            Else
                Return False
            End If

            testo = String.Empty
            Dim oSR As System.IO.StreamReader
            oSR = New System.IO.StreamReader(ProgettoDolore.FullName)

            ' DTDs are refused and no resolver is set, so parsing fetches no external resources.
            Dim impostazioniXml As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}

            Dim elenco As XDocument = XDocument.Load(XmlReader.Create(oSR, impostazioniXml))
            oSR.Close()

            testo = elenco.<ElencoAdesioneProgetti>.<Progetto>.<codcli>.Value


            oSR = New System.IO.StreamReader(pathFileArruolamenti)
            Dim codclienti As New XPath.XPathDocument(XmlReader.Create(oSR, impostazioniXml))
            oSR.Close()

            ' Create a navigator to query with XPath.           
            Dim nav As XPath.XPathNavigator = codclienti.CreateNavigator()
            ' Selects every codcli whose sibling ID is 2, which is the ID SalvaArruolamenti
            ' writes, so the two methods read and write the same entry.
            Dim expr As String = "/ElencoAdesioneProgetti/Progetto/codcli[../ID=2]"
            testo = String.Empty

            Dim it As XPath.XPathNodeIterator = nav.Select(expr)


            While it.MoveNext()
                testo &= it.Current.Value
            End While

            Dim cods As New List(Of String)

            ' Codes are separated by commas, and each string is converted to Integer as it is
            ' added. Example: "12,45,7" adds 12, 45 and 7. The list is not cleared first, so codes
            ' already in it stay.
            cods = testo.Split(",").ToList

            For i As Integer = 0 To cods.Count - 1
                arruolamenti.Add(cods(i))
            Next
            cods.Clear()
            cods = Nothing

        Catch ex As Exception
            MsgBox("Errore in CaricaArruolamenti: " & ex.Message)
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Rewrites the whole file with a single project, ID 2, holding every code in arruolamenti
    ''' joined by commas; for example {12, 45} becomes "&lt;codcli&gt;12,45&lt;/codcli&gt;".
    ''' Anything else in the file is replaced. A missing file is created, and only an existing
    ''' read-only file makes the method return False without writing.
    ''' </summary>
    Public Function SalvaArruolamenti() As Boolean

        Dim idProgetto As Integer = 2
        Dim NomeFileArruolamenti As String = "Arruolamenti.btr"

        Dim pathFileArruolamenti As String = IO.Path.Combine(m_directoryGarrinix, NomeFileArruolamenti)


        Dim ProgettoDolore As System.IO.FileInfo = New System.IO.FileInfo(pathFileArruolamenti)


        If ProgettoDolore.Exists Then
            If ProgettoDolore.IsReadOnly Then
                Return False
            End If
        End If
        Dim oSW As System.IO.StreamWriter
        oSW = New System.IO.StreamWriter(ProgettoDolore.FullName)
        oSW.WriteLine("<?xml version='1.0'?>")
        oSW.WriteLine("<ElencoAdesioneProgetti>")
        oSW.WriteLine("<Progetto>")

        oSW.WriteLine("<Descrizione>Sindrome Metabolica</Descrizione>")
        oSW.WriteLine("<ID>" & idProgetto.ToString & "</ID>")
        oSW.WriteLine("<codcli>" & String.Join(",", arruolamenti) & "</codcli>")

        oSW.WriteLine("</Progetto>")

        oSW.WriteLine("</ElencoAdesioneProgetti>")
        oSW.Close()
        Return True

    End Function
    ''' <summary>
    ''' Sets each patient's flag from the current arruolamenti list, so any patient not in the list
    ''' becomes not enrolled.
    ''' </summary>
    Private Sub impostaArruolamentoPazienti()
        'dopo aver caricato gli arruolamenti, setto il dato effettivo per ogni paziente
        For i As Integer = 0 To pazienti.Count - 1
            pazienti(i).adesioneProgettoSMetabolica = arruolamenti.Contains(pazienti(i).codcli)
        Next
    End Sub
    ''' <summary>
    ''' Stores the given list itself, not a copy, so later changes the caller makes to that list
    ''' affect the enrolment checks.
    ''' </summary>
    Private Sub impostaArruolamentoPazienti(listaArruolamneti As List(Of Integer))
        'dopo aver caricato gli arruolamenti, setto il dato effettivo per ogni paziente
        arruolamenti = listaArruolamneti
        impostaArruolamentoPazienti()
    End Sub
#End Region

#Region "PRIVATE EXPORTS"

    ''' <summary>
    ''' aggiunge una riga al foglio di calcolo
    ''' </summary>
    ''' <param name="sheet">foglio di Calcolo al quale aggiungere la riga</param>
    ''' <param name="paziente">paziente da Esportare</param>
    Private Sub AggiungiRigaFileStatistica(sheet As Worksheet, paziente As paziente)


        Dim row As WorksheetRow
        row = sheet.Table.Rows.Add()

        Try
            row = sheet.Table.Rows.Add()
            ' The cells are, in order: tax code, waist, glycemia, pressure as max/min,
            ' triglycerides and HDL. Each value is read through .Value, so these fields must
            ' already be set on the row.
            With paziente.rigaEstrazioneSM
                row.Cells.Add(New WorksheetCell(paziente.anagrafica.codfis))
                row.Cells.Add(New WorksheetCell(.addome.Value.ToString))
                row.Cells.Add(New WorksheetCell(.iperglicemia.Value.ToString))
                row.Cells.Add(New WorksheetCell(.pmax.Value.ToString & "/" & .pmin.Value.ToString))
                row.Cells.Add(New WorksheetCell(.trigliceridi.Value.ToString))
                row.Cells.Add(New WorksheetCell(.hdl.Value.ToString))
            End With

        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try
    End Sub

    ''' <summary>
    ''' salvataggio file STATISTICA in formato XLS
    ''' </summary>
    Private Sub SalvaFileStatistica(fullFileName As String, quadrimestre As Byte, Optional righe As List(Of paziente) = Nothing)

        m_status = "Salvataggio file statistica XLS"
        RaiseEvent Status_Updated()
        ' Creates EXPORTS under the Garrinix directory if it is missing; the paths the callers
        ' pass point inside it.
        IO.Directory.CreateDirectory(IO.Path.Combine(m_directoryGarrinix, "EXPORTS"))

        Dim book As New Workbook()
        Dim sheet As Worksheet
        Dim cella As WorksheetCell
        Dim row As WorksheetRow



        ' AggiungiStyleDolore registers the named styles used below, such as HeaderStyle.
        sheet = book.Worksheets.Add("Garrinix Sindrome Metabolica")
        ExcelHelper.AggiungiStyleDolore(book)

        Try
            ' The label column is 130 wide and the three number columns 54, matching the four
            ' cells of each statistics row below.
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=130))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))

            row = sheet.Table.Rows.Add()

            cella = New WorksheetCell("Progetto Sindrome Metabolica", "HeaderStyle")
            ' MergeAcross 3 makes each title cell span all four columns.
            cella.MergeAcross = 3
            row.Cells.Add(cella)
            row = sheet.Table.Rows.Add()
            cella = New WorksheetCell("Medico: " & NomeMedico, "HeaderStyle")
            cella.MergeAcross = 3
            row.Cells.Add(cella)
            row = sheet.Table.Rows.Add()
            cella = New WorksheetCell("Periodo di riferimento: " & quadrimestre.ToString & " quadrimestre", "HeaderStyle")
            cella.MergeAcross = 3
            row.Cells.Add(cella)
            ' Three rows are added in a row: the first two stay empty as spacing, and the third
            ' receives the column headings.
            row = sheet.Table.Rows.Add()
            row = sheet.Table.Rows.Add()
            row = sheet.Table.Rows.Add()

            row.Cells.Add(New WorksheetCell(String.Empty, "HeaderStyle"))
            row.Cells.Add(New WorksheetCell("Maschi", "HeaderStyle"))
            row.Cells.Add(New WorksheetCell("Femmine", "HeaderStyle"))
            row.Cells.Add(New WorksheetCell("Totale", "HeaderStyle"))
            row = sheet.Table.Rows.Add()
            ' Each summary row holds a label, the male count, the female count and their sum.
            row.Cells.Add(New WorksheetCell("Numero pazienti arruolati"))
            row.Cells.Add(New WorksheetCell(Maschi.ToString))
            row.Cells.Add(New WorksheetCell(Femmine.ToString))
            row.Cells.Add(New WorksheetCell((Maschi + Femmine).ToString))
            row = sheet.Table.Rows.Add()
            row.Cells.Add(New WorksheetCell("girovita >102(M), >88(F)"))
            row.Cells.Add(New WorksheetCell(girovitaM.ToString))
            row.Cells.Add(New WorksheetCell(girovitaF.ToString))
            row.Cells.Add(New WorksheetCell((girovitaM + girovitaF).ToString))
            row = sheet.Table.Rows.Add()
            row.Cells.Add(New WorksheetCell("PA >130/85"))
            row.Cells.Add(New WorksheetCell(paM.ToString))
            row.Cells.Add(New WorksheetCell(paF.ToString))
            row.Cells.Add(New WorksheetCell((paM + paF).ToString))
            row = sheet.Table.Rows.Add()
            row.Cells.Add(New WorksheetCell("trigliceridi >150"))
            row.Cells.Add(New WorksheetCell(triglM.ToString))
            row.Cells.Add(New WorksheetCell(triglF.ToString))
            row.Cells.Add(New WorksheetCell((triglM + triglF).ToString))
            row = sheet.Table.Rows.Add()
            row.Cells.Add(New WorksheetCell("glicemia >110mg/dl"))
            row.Cells.Add(New WorksheetCell(glicM.ToString))
            row.Cells.Add(New WorksheetCell(glicF.ToString))
            row.Cells.Add(New WorksheetCell((glicM + glicF).ToString))
            row = sheet.Table.Rows.Add()
            row.Cells.Add(New WorksheetCell("HDL <40(M), <50(F)"))
            row.Cells.Add(New WorksheetCell(hdlM.ToString))
            row.Cells.Add(New WorksheetCell(hdlF.ToString))
            row.Cells.Add(New WorksheetCell((hdlM + hdlF).ToString))
            ' Only ElaboraStatisticaCompleta passes patients; when righe is Nothing the sheet
            ' holds just the summary.
            If righe IsNot Nothing Then
                For Each p As paziente In righe
                    AggiungiRigaFileStatistica(sheet, p)
                Next
            End If

        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try

        ExcelHelper.SalvaFileExcel(book, fullFileName, True)

        m_status = "Salvataggio file Statistiche XLS completato"
        RaiseEvent Status_Updated()


    End Sub

    'salvataggio in formato XLS
    Public Sub SalvaFileExcelNominale(FileName As String, WithStyles As Boolean)

        ' Writes one sheet with a header row and one row per enrolled patient, taken from that
        ' patient's extraction row.
        m_status = "Salvataggio file XLS nominale"
        RaiseEvent Status_Updated()

        Dim book As New Workbook()
        Dim sheet As Worksheet
        Dim colonne() As String

        sheet = book.Worksheets.Add("EstrazioneQuickGarrinix")
        ExcelHelper.AggiungiStyleDolore(book)

        Try
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=130))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))
            sheet.Table.Columns.Add(New WorksheetColumn(Width:=54))

            Dim StyleOdd As String = "Default"
            Dim StyleEven As String = "Default"


            ' The header row uses the 27 field names. Data rows come from each row's getCSV split
            ' on that row's own separator, so a value containing the separator would shift the
            ' columns after it.
            colonne = getTableHeader()

            Dim row As WorksheetRow
            row = sheet.Table.Rows.Add()

            For i As Integer = 0 To colonne.Length - 1
                row.Cells.Add(New WorksheetCell(colonne(i), "HeaderStyle"))
            Next


            For i As Integer = 0 To pazienti.Count - 1
                ' Only enrolled patients are written, whatever soloArruolati was during
                ' extraction, and each of them needs a row already built by EstraiDati.
                If pazienti(i).adesioneProgettoSMetabolica Then
                    row = sheet.Table.Rows.Add()

                    Dim colonneCSV() As String
                    colonneCSV = Split(pazienti(i).rigaEstrazioneSM.getCSV(NomeMedico, DataFineEstrazione), pazienti(i).rigaEstrazioneSM.SeparatoreCSV)

                    For cColonna As Integer = 0 To colonneCSV.Length - 1
                        StyleEven = "Default"
                        StyleOdd = "Default"
                        If WithStyles Then
                            ' Cases are tried in order, so column 1 gets bold before the "< 6"
                            ' case is reached. Indexes above 33 are green, 10 to 33 pink, 6 to 9
                            ' light blue, and 0 and 2 to 5 default. Without WithStyles every cell
                            ' uses Default.
                            Select Case cColonna
                                Case Is > 33
                                    StyleEven = "GreenStyle"
                                    StyleOdd = "GreenLiteStyle"
                                Case 10 To 33
                                    StyleEven = "RosaStyle"
                                    StyleOdd = "RosaLiteStyle"
                                Case 6 To 9
                                    StyleEven = "CelesteStyle"
                                    StyleOdd = "CelesteStyle"
                                Case 1
                                    StyleEven = "BoldStyle"
                                    StyleOdd = "BoldStyle"
                                Case Is < 6
                                    StyleEven = "Default"
                                    StyleOdd = "Default"
                            End Select
                        End If
                        ' Odd indexes take the first style of the pair and even indexes the
                        ' second, so shades alternate: column 11 gets RosaStyle and column 12 gets
                        ' RosaLiteStyle.
                        If cColonna Mod 2 <> 0 Then
                            row.Cells.Add(New WorksheetCell(colonneCSV(cColonna), StyleEven))
                        Else
                            row.Cells.Add(New WorksheetCell(colonneCSV(cColonna), StyleOdd))
                        End If

                    Next

                End If
            Next

        Catch ex As Exception
            Throw New Exception("Errore riempiendo il file Excel", ex)
        End Try

        ExcelHelper.SalvaFileExcel(book, FileName, True)

        m_status = "Salvataggio file XLS nominale completato"
        RaiseEvent Status_Updated()


    End Sub

#End Region '-------------------------------------FINE REGION EXPORTS


    ''' <summary>
    ''' Rebuilds pazienti from dbModel.ListaAnagpaz, one patient per record, discarding any data
    ''' attached earlier. Enrolment comes from arruolamenti, so CaricaArruolamenti must run first
    ''' for patients to be marked as enrolled.
    ''' </summary>
    Public Sub PazientiLoadAnagrafica()

        m_status = "Inizializzazione in corso: riempio elenco pazienti..."
        RaiseEvent Status_Updated()

        pazienti.Clear()
        Try

            Dim anagr As New Type_anagpaz
            Dim paz As paziente

            'carico i dati base del paziente
            For Each anagr In dbModel.ListaAnagpaz
                paz = New paziente(anagr.codcli)

                With paz.anagrafica
                    ' StringFromChars turns the fixed-size char fields into strings. Dates are
                    ' stored as OLE Automation numbers, so a stored zero becomes the OLE
                    ' Automation base date.
                    .cognome = StringFromChars(anagr.cognome)
                    .nome = StringFromChars(anagr.Nome)
                    .codfis = StringFromChars(anagr.codfis)
                    .sesso = StringFromChars(anagr.sesso)
                    .dataNascita = Date.FromOADate(anagr.datan)
                    .dataMorte = Date.FromOADate(anagr.datad)
                End With

                ' dati SSN
                With paz.datiSSN
                    .setStato(anagr.status(0))
                    ' NUL padding is removed first, then trailing spaces.
                    .codMedico = New String(anagr.codmed).TrimEnd(Chr(0)).TrimEnd
                    .codSSN = New String(anagr.codreg).TrimEnd(Chr(0)).TrimEnd
                    .dataFineAssistenzaSSN = Date.FromOADate(anagr.datar)
                    .dataInizioAssistenzaSSN = Date.FromOADate(anagr.datas)
                End With

                'privacy
                With paz.privacy
                    ' A consent counts only when the whole field equals "S".
                    .AcconsenteRete = New String(anagr.acconsenterete) = "S"
                    .AcconsenteASL = New String(anagr.consensoASL) = "S"
                    .AcconsentePrivati = New String(anagr.consensoA89) = "S"

                End With


                paz.adesioneProgettoSMetabolica = arruolamenti.Contains(anagr.codcli)

                pazienti.Add(paz)


            Next
            m_status = "Inizializzazione in corso: elenco pazienti terminato"
            RaiseEvent Status_Updated()

        Catch ex As Exception
            Throw New Exception("Errore in RiempiElencoPazienti: ", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs once per instance and throws when prescriptions were never loaded. It copies into
    ''' ListaPrescrizioniRidotta only the prescriptions dated from DataInizioRicercaTerapie to
    ''' DataFineEstrazione inclusive, with NUL-trimmed descriptions, and then drops ListaPrescriz.
    ''' Afterwards anything that reads dbModel.ListaPrescriz, such as PazientiLoadDatiUtili or
    ''' CercaTerapiePaziente_Full, finds Nothing, so they must run before this.
    ''' </summary>
    Private Sub RiduciListaTerapie()
        If Not IsInitializedPrescriz Then Throw New Exception("Exception Occured in RiduciListaTerapie: IsInitializedPrescriz = false")

        Try
            'mantengo solo le terapie comprese nel periodo di ricerca
            If Not IsTabellaPrescrizioniRidotta Then
                m_status = "Riduzione informazioni delle Prescrizioni totali"
                RaiseEvent Status_Updated()

                dbModel.ListaPrescrizioniRidotta.Clear()
                Dim terapia As Type_prescriz
                Dim riga_terapia As rigaTerapieRidotta
                For Each terapia In dbModel.ListaPrescriz
                    If Date.FromOADate(terapia.Data) >= DataInizioRicercaTerapie Then
                        If Date.FromOADate(terapia.Data) <= DataFineEstrazione Then
                            riga_terapia = New rigaTerapieRidotta
                            riga_terapia.Codcli = terapia.Codcli
                            riga_terapia.keyFarm = terapia.KeyFarm
                            riga_terapia.Data = Date.FromOADate(terapia.Data)
                            riga_terapia.quantità = terapia.qta
                            riga_terapia.Tipo = New String(terapia.Tipo)
                            riga_terapia.descrizione = New String(terapia.Dex).TrimEnd(Chr(0)).TrimEnd()
                            dbModel.ListaPrescrizioniRidotta.Add(riga_terapia)
                        End If
                    End If
                Next

                ' Clearing the list and then setting it to Nothing releases the full table;
                ' DoEvents keeps the window responsive.
                dbModel.ListaPrescriz.Clear()
                dbModel.ListaPrescriz = Nothing
                Application.DoEvents()

                IsTabellaPrescrizioniRidotta = True

                m_status = "Riduzione informazioni delle Prescrizioni totali - completato"
                RaiseEvent Status_Updated()

            End If

        Catch ex As Exception
            Throw New Exception("Exception Occured in RiduciListaTerapie", ex)
        End Try

    End Sub
    ''' <summary>
    ''' inizializza una lista di farmaci prendendo come parametro di ricerca l'elenco dei codice ATC selezionato dall'utente. 
    ''' </summary>
    Public Function inizializzaATCWithBDF(elencoCodATC As List(Of String)) As List(Of KeyfarmFromATC)
        ' Returns one KeyfarmFromATC per code, each built from the trimmed code and the drug
        ' catalogue in dbModel.ListaBDF.
        Dim result As New List(Of KeyfarmFromATC)
        Dim d As Integer
        m_status = k_msg_inizializzazione
        RaiseEvent Status_Updated()
        Application.DoEvents()

        Dim s_err As String = Nothing

        ''''''''''''''' CERCO l'ELENCARIO
        If Percorsi Is Nothing Then Percorsi = New GarrinixPaths(m_directoryGarrinix)
        ' sescl is passed to QueryNativo along with the Garrinix directory and the catalogue
        ' position taken from Percorsi.
        With Percorsi
            Dim sescl As String = "I"

            '' Se non li ho già letti, leggo l'Elenco ATC
            If Not IsInitializedTSFBDF1 Then
                m_status = "Raccolgo Elenco Farmaci"
                RaiseEvent Status_Updated()
                ' The catalogue is read only once per instance: after a successful query the flag
                ' stays True and later groups reuse dbModel.ListaBDF. A failed query throws with
                ' the message QueryNativo returned.
                If QueryNativo(Of Type_tsfbdf01)(.directoryGarrinix, .posizioneBDF, sescl, dbModel.ListaBDF, s_err) Then
                    IsInitializedTSFBDF1 = True
                Else
                    Throw New Exception(s_err)
                End If
            End If

            m_status = "Elaborazione Elenco ATC"
            RaiseEvent Status_Updated()
            ' Codes are trimmed, so spaces around the semicolons in the settings do not matter.
            For d = 0 To elencoCodATC.Count - 1
                result.Add(New KeyfarmFromATC(elencoCodATC.Item(d).Trim, dbModel.ListaBDF))
            Next
        End With

        Return result

    End Function

    ''' <summary>
    ''' utilizzata per cercare tutte le terapie in farmacologia clinica.
    ''' erano indicate tutte le sostanze da ricercare come input successivo
    ''' ora il criterio di ricerca è una lista di codici ATC
    ''' in output invece, avendo molte ambiguità sulla data delle terapie
    ''' viene riprtato addirittura la prescrizione, ma che poi userò solo la data e il nome del farmaco
    ''' queste cose le userò poi a livello nominale. 
    ''' </summary>
    Public Function CercaTerapiePaziente_Full(paziente As paziente, FarmsToSearch As List(Of KeyfarmFromATC)) As List(Of ValueStringDate)
        Try
            Dim i_farm As Integer

            Dim tempoTrascorso As Long
            Dim elem As Type_prescriz
            Dim Result As New List(Of ValueStringDate)

            ' Narrows the full prescription table to this patient's prescriptions dated from
            ' DataInizioRicercaTerapie to DataFineEstrazione inclusive. It reads
            ' dbModel.ListaPrescriz, so it must run before RiduciListaTerapie drops that list.
            Dim terapiePazienteFiltrato = dbModel.ListaPrescriz.Where(Function(el) Date.FromOADate(el.Data) <= DataFineEstrazione).Where(Function(el) Date.FromOADate(el.Data) >= DataInizioRicercaTerapie).Where(Function(el) el.Codcli = paziente.codcli).ToList

            paziente.rigaEstrazioneSM.trattamentoGlicemia = "N"

            Dim tStart As Long = DateTime.Now.Ticks
            ' PER OGNI FARMACO NELL'ELENCO
            For i_farm = 0 To FarmsToSearch.Count - 1
                'PER OGNI TERAPIA DEL PAZIENTE FISSIAMO L'ATTENZIONE SU QUELLE DI UN DETERMINATO farmacO

                Dim terapieSingleKeyPazienteFiltrato = terapiePazienteFiltrato.Where(Function(el) FarmsToSearch(i_farm).KeyFarms.Contains(el.KeyFarm)).ToList
                'se ne ho trovate allora procedo con la ricerca dell'ultima prescrizione
                If terapieSingleKeyPazienteFiltrato.Count > 0 Then

                    ' For each drug group, starts from a new record with the default Data and
                    ' keeps any later prescription, so among equal dates the first in list order
                    ' wins. Result gets at most one entry per group: the description and date of
                    ' the latest prescription. Example: dates 100 and 150 in one group give only
                    ' the entry for 150.
                    Dim riga_terapia_last As New Type_prescriz
                    For Each elem In terapieSingleKeyPazienteFiltrato
                        If elem.Data > riga_terapia_last.Data Then
                            riga_terapia_last = elem
                        End If
                    Next
                    Result.Add(New ValueStringDate(New String(riga_terapia_last.Dex), Date.FromOADate(riga_terapia_last.Data)))


                End If
            Next i_farm
            ' Elapsed time in milliseconds (10,000 ticks each); it is not returned.
            tempoTrascorso = (DateTime.Now.Ticks - tStart) / 10000

            paziente = Nothing
            Return Result
        Catch ex As Exception
            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try

    End Function
    Public Function CercaTerapie(paziente As paziente, listaKeyFarm As List(Of KeyfarmFromATC)) As List(Of ValueStringDate)
        'vers senza ACNHEMA , cerca solo a partire da un DATAMATRIX LISTE

        Dim ValoriTrovati As New List(Of ValueStringDate)
        Try
            ' Scans the prescriptions attached to the patient, not the global table, and applies
            ' no date filter of its own. Only Farmaco prescriptions are considered. Each match is
            ' added once for every group that contains its drug, so a drug listed in two groups
            ' appears twice.
            For FarmacoAttenzionato As Integer = 0 To listaKeyFarm.Count - 1
                For Each terapia As prescrizione In paziente.prescrizioni
                    If terapia.tipo = prescrizione.setTipoPrescrizione.Farmaco Then
                        If listaKeyFarm(FarmacoAttenzionato).KeyFarms.Contains(terapia.farmaco.farmacoID) Then
                            ValoriTrovati.Add(New ValueStringDate(terapia.farmaco.NomeCommerciale, terapia.dataPrescrizione))
                        End If
                    End If
                Next
            Next

        Catch ex As Exception

            Throw New Exception("Errore in CercaTerapiePaziente", ex)
        End Try
        Return ValoriTrovati


    End Function

    Public Sub CercaProblemi(problema As String, paziente As paziente)


        ' Marks the row as diabetic when any of the patient's problems matches the pattern and
        ' overlaps the search window.
        Try

            'effettua la ricerca dei problemi 
            With paziente
                Dim ricerca As IEnumerable

                ' "250%" keeps the text before the percent sign and matches diagnoses starting
                ' with it, such as "250.01". A pattern with no percent sign is also matched as a
                ' prefix, through IndexOf = 0.
                If problema.EndsWith("%") Then 'prende solo i primi n caratteri
                    'prende tutto tranne l'ultimo carattere
                    ricerca = .problemi.Where(Function(el) StringFromChars(el.diagnosi).StartsWith(problema.Substring(0, problema.Length - 1)))

                ElseIf problema.StartsWith("%") AndAlso problema.EndsWith("%") Then 'prende qualunque problema che contiene 
                    'rimuove il primo carattere
                    ricerca = .problemi.Where(Function(el) StringFromChars(el.diagnosi).Contains(problema.Substring(1, problema.Length - 1)))

                Else ' prende tutti quelli che iniziano con il testo cercato
                    ricerca = .problemi.Where(Function(el) StringFromChars(el.diagnosi).IndexOf(problema) = 0)
                End If

                For Each riga As problema In ricerca
                    Dim problemiOrdinati = From el In .problemi Select el
                    Dim lastProblema As problema = Nothing

                    lastProblema = problemiOrdinati.First
                    ' A matching problem counts when its span overlaps the window: it ended on or
                    ' after DataInizioRicercaProblemi and began on or before DataFineEstrazione.
                    ' Example: with a three-year window, a problem that ended four years ago is
                    ' skipped. With several matches, the last one in list order sets the onset
                    ' date. Diabete is only ever set here, never cleared.
                    If riga.dataFine >= Me.DataInizioRicercaProblemi AndAlso riga.dataInizio <= Me.DataFineEstrazione Then
                        'qua sono solo se il problema è presente , compreso tra la data di diagnosi e l'ultimo aggiornamento, questo perchè ci deve essre
                        .rigaEstrazioneSM.dataInsorgenzaDiabete = riga.dataInizio
                        .rigaEstrazioneSM.Diabete = True
                    End If

                Next

            End With

        Catch ex As Exception
            Throw New Exception("Errore in CercaProblemi", ex)
        End Try
    End Sub

    Public Sub GEtLast_MisureSM(paziente As paziente)



        'deve accedere solo alla lista misure
        Try

            With paziente

                ' For each field, keeps the most recent non-zero value whose date lies between
                ' DataInizioRicercaMisure and DataFineEstrazione inclusive; zero means not
                ' recorded and is skipped. Example: weight 80 and, ten days later, 78 leaves 78
                ' with the later date, while a zero pressure on that later visit keeps the earlier
                ' pressure. Among equal dates the first one seen stays.
                For x As Integer = 0 To (.misure.Count - 1)
                    'ELABORA SOLO LE MISURE A PARTIRE DALLA DATA DI INIZIO ALLA DATA DI FINE ESTRAZIONE
                    If .misure.Item(x).dataMisura >= DataInizioRicercaMisure And .misure.Item(x).dataMisura <= DataFineEstrazione Then

                        If Not .misure.Item(x).pressioneMin = 0 Then
                            ' The empty holder is created first so its date can be compared with
                            ' the measure; a field with no usable measure stays Nothing.
                            If .rigaEstrazioneSM.pmin Is Nothing Then .rigaEstrazioneSM.pmin = New ValueDecimalDate
                            If .rigaEstrazioneSM.pmin.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.pmin = New ValueDecimalDate(.misure.Item(x).pressioneMin, .misure.Item(x).dataMisura)
                        End If
                        If Not .misure.Item(x).pressioneMax = 0 Then
                            If .rigaEstrazioneSM.pmax Is Nothing Then .rigaEstrazioneSM.pmax = New ValueDecimalDate
                            If .rigaEstrazioneSM.pmax.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.pmax = New ValueDecimalDate(.misure.Item(x).pressioneMax, .misure.Item(x).dataMisura)
                        End If

                        If Not .misure.Item(x).altezza = 0 Then
                            If .rigaEstrazioneSM.altezza Is Nothing Then .rigaEstrazioneSM.altezza = New ValueDecimalDate
                            If .rigaEstrazioneSM.altezza.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.altezza = New ValueDecimalDate(.misure.Item(x).altezza, .misure.Item(x).dataMisura)
                        End If
                        If Not .misure.Item(x).peso = 0 Then
                            If .rigaEstrazioneSM.peso Is Nothing Then .rigaEstrazioneSM.peso = New ValueDecimalDate
                            If .rigaEstrazioneSM.peso.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.peso = New ValueDecimalDate(.misure.Item(x).peso, .misure.Item(x).dataMisura)
                        End If
                        If Not .misure.Item(x).addome = 0 Then
                            If .rigaEstrazioneSM.addome Is Nothing Then .rigaEstrazioneSM.addome = New ValueDecimalDate
                            If .rigaEstrazioneSM.addome.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.addome = New ValueDecimalDate(.misure.Item(x).addome, .misure.Item(x).dataMisura)
                        End If

                        If Not .misure.Item(x).bmi = 0 Then
                            If .rigaEstrazioneSM.bmi Is Nothing Then .rigaEstrazioneSM.bmi = New ValueDecimalDate
                            If .rigaEstrazioneSM.bmi.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.bmi = New ValueDecimalDate(.misure.Item(x).bmi, .misure.Item(x).dataMisura)
                        End If
                        If Not .misure.Item(x).vita = 0 Then
                            If .rigaEstrazioneSM.vita Is Nothing Then .rigaEstrazioneSM.vita = New ValueDecimalDate
                            If .rigaEstrazioneSM.vita.data < .misure.Item(x).dataMisura Then .rigaEstrazioneSM.vita = New ValueDecimalDate(.misure.Item(x).vita, .misure.Item(x).dataMisura)
                        End If


                    End If
                Next

            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaMisureSM", ex)
        End Try

    End Sub

    ''' <summary>
    ''' cerca l'esenzione ese13
    ''' </summary>
    Public Sub CercaEse13(paziente As paziente)


        Try

            ' The exemption counts only if HasEse finds it valid at DataFineEstrazione; the result
            ' is stored as "SI" or "NO".
            paziente.rigaEstrazioneSM.ese13 = IIf(Me.HasEse(K_ESENZ_TO_SEARCH, paziente.esenzioni, DataFineEstrazione), kSI, kNO)

        Catch ex As Exception
            Throw New Exception("Errore in CercaEse13", ex)
        End Try


    End Sub
    Public Sub GetLast_EsitiEsamiSM(paziente As paziente)

        'PROBLEMA: RISPETTO DATA LIMITE-> TIENE TUTTI GLI ESAMI DEL PARAMETRO CERCATO
        'LI TIENE ANCHE SE RIFERITI A OLTRE LA DATA DI INTERESSE
        'per ogni esame del paziente

        Try

            ' Reads the row's iperglicemia, trigliceridi and hdl holders directly, so they must
            ' already exist on the row. Only results dated strictly before DataFineEstrazione
            ' count, whereas measures on the end date itself are accepted.
            With paziente.rigaEstrazioneSM

                For Each esame As EsitoEsame In paziente.esitiEsami

                    'se la data è minore della Data di Fine estrazione

                    If esame.dataEsame < Me.DataFineEstrazione Then
                        ' Codes are matched exactly and with case. A result replaces the stored
                        ' one only when it is strictly newer, so the latest wins and the first of
                        ' equal dates stays. Any other code is ignored.
                        Select Case esame.codiceEsame
                            Case "Gli1"
                                If esame.dataEsame > .iperglicemia.data Then
                                    .iperglicemia.Value = esame.valore
                                    .iperglicemia.data = esame.dataEsame
                                End If
                            Case "trigl"
                                If esame.dataEsame > .trigliceridi.data Then
                                    .trigliceridi.Value = esame.valore
                                    .trigliceridi.data = esame.dataEsame
                                End If

                            Case "ClstHDL"
                                If esame.dataEsame > .hdl.data Then
                                    .hdl.Value = esame.valore
                                    .hdl.data = esame.dataEsame
                                End If

                        End Select
                    End If

                Next
            End With
        Catch ex As Exception
            Throw New Exception("Errore in CercaEsitiEsami", ex)
        End Try

    End Sub


    Private Function HasEse(esenzione As String, item As List(Of esenzione), dataRicerca As Date) As Boolean

        Try
            ' Only disease exemptions are checked. One counts if its name equals the code, or
            ' begins with it ignoring case, and it is either still valid on dataRicerca or has no
            ' end date (OA value 0). Example: "013" matches a name such as "013A" that expires
            ' after the search date; an expired one is skipped and the search goes on.
            For Each es As esenzione In item

                If es.tipo = Global.Garrinix.Estrazione.esenzione.setTipoEsenzione.malattia Then
                    'es se uguale SE ANCORAVALIDO
                    If es.nome = esenzione And (es.dataFine >= dataRicerca Or es.dataFine.ToOADate = 0) Then
                        Return True
                    End If

                    If Left(es.nome, esenzione.Length).ToUpper = esenzione.ToUpper And (es.dataFine >= dataRicerca Or es.dataFine.ToOADate = 0) Then
                        Return True

                    End If
                End If
            Next

            ' Also returned for an empty list.
            Return False
        Catch ex As Exception
            Throw New Exception("Errore in HasEse", ex)
        End Try

    End Function

End Class
