''' <summary>
''' Windows form that runs two extractions from a Garrinix installation, one through
''' estrazioneDolore and one through estrazioneQuick, and writes their results as text and Excel
''' files. On load it checks, on 32-bit Windows only, that a runtime product is installed, then
''' reads the doctor's name from garrinix.ini in the folder held in My.Settings.PathGarrinixINI. The
''' extraction button builds or reuses both extractor objects, sets their date windows from the
''' chosen end date and the settings, and runs Dolore before Quick. Quick raises events that update
''' the status label and progress bar, and the save buttons rewrite files from the data of the last
''' run.
''' </summary>
Public Class Quick

#Region " DECLARETIONS "

    ''' <summary>
    ''' Return codes of the Windows Installer product query; the form tests only for DEFAULT, which
    ''' it takes to mean installed.
    ''' </summary>
    Private Enum INSTALLSTATE
        NOTUSED = -7
        BADCONFIG = -6
        INCOMPLETE = -5
        SOURCEABSENT = -4
        MOREDATA = -3
        INVALIDARG = -2
        UNKNOWN = -1
        BROKEN = 0
        ADVERTISED = 1
        REMOVED = 1
        ABSENT = 2
        LOCAL = 3
        SOURCE = 4
        [DEFAULT] = 5
    End Enum

    ''' <summary>
    ''' Takes a product code and returns that product's install state as an INSTALLSTATE value.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("msi.dll")> _
    Private Shared Function MsiQueryProductState(ByVal product As String) As INSTALLSTATE
    End Function

    ''' <summary>
    ''' The two tables are added to this data set in the form's Load handler, before garrinix.ini is
    ''' read.
    ''' </summary>
    Private ds As New System.Data.DataSet("Estrattore")
    Private dta As New System.Data.DataTable("Adesioni")
    Private dtp As New System.Data.DataTable("Pazienti")

    Private IsInitializedDTPazienti As Boolean
    Private m_posizione As String
    Private m_posizioneArchivi As String
    Private m_posizioneTabelle As String
    Private m_codiceRegione As String
    Private m_directoryGarrinix As String
    Private m_SeparatoreCSV As String
    Private m_elencoAdesioniDolore() As String
    Private m_NomeCognomeMedico As String

    ''' <summary>
    ''' Rebuilt in AvviaEstrazioneQuick whenever estrazioneQuick is rebuilt, so both extractors
    ''' always come from the same garrinix.ini path.
    ''' </summary>
    Private WithEvents estrazioneDolo As estrazioneDolore

    Private WithEvents estrazioneQuick As estrazioneQuick
    ''' <summary>
    ''' PathGarrinixINI value that the current extractors were built from; a different setting value
    ''' triggers a rebuild.
    ''' </summary>
    Private m_pathEstrazioneQuick As String

    ''' <summary>
    ''' Thrown by both garrinix.ini readers when the file is missing from the given folder.
    ''' </summary>
    Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"

#End Region

#Region " FORM "

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' On a 64-bit OS the check is skipped and loading goes straight to the tables and the
            ' ini.
            If Not Environment.Is64BitOperatingSystem Then
                Dim statoInstallazione As INSTALLSTATE = MsiQueryProductState("{1F1C2DFC-2D24-3E06-BCB8-725134ADF989}")
                ' Any state other than DEFAULT, including UNKNOWN or an error code, starts the
                ' install flow.
                If statoInstallazione <> INSTALLSTATE.DEFAULT Then

                    Dim pathVC__ As String = Application.StartupPath + "\vcredist_x86.exe"
                    Dim installer As Process = Nothing
                    MsgBox("E' necessario eseguire l'installazione di un componente: VC++2008")
                    If System.IO.File.Exists(pathVC__) Then
                        ' The installer is started with the /qb switch; with no local copy, the
                        ' download page opens instead and installer stays Nothing.
                        installer = Process.Start(pathVC__, " /qb")
                    Else
                        Dim Webpage As String = "www.vendor-downloads.example/ftp/xp/service/vcredist_x86.exe"
                        Process.Start(Webpage)
                    End If

                    ' The form load stays in this loop, polling every 3 seconds, until the product
                    ' reports DEFAULT or the user stops waiting. DoEvents keeps the window responsive between polls.
                    Do Until statoInstallazione = INSTALLSTATE.DEFAULT
                        ' While the local installer is still running the loop only waits; once it
                        ' has exited, or when only the web page was opened, every pass asks
                        ' whether to check again.
                        If installer Is Nothing OrElse installer.HasExited Then
                            If MsgBox("Installazione del componente VC++2008 non completata. Ripetere la verifica?", MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then Exit Do
                        End If
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(3000)
                        statoInstallazione = MsiQueryProductState("{1F1C2DFC-2D24-3E06-BCB8-725134ADF989}")
                    Loop
                End If
            End If

            ' The Catch below shows any error as a message, so a missing garrinix.ini leaves the
            ' form open with an empty doctor name.
            ds.Tables.Add(dta)
            ds.Tables.Add(dtp)
            Info_fromGarrinixIni(My.Settings.PathGarrinixINI)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the archive and table folders from garrinix.ini and chooses m_posizione, preferring
    ''' the table folder when it exists.
    ''' </summary>
    Private Sub ControlloPercorsi_fromGarrinixIni(ByVal directoryGarrinix As String)
        Dim messaggio_errore As String = Nothing
        m_directoryGarrinix = directoryGarrinix
        ' The region code is fixed here. Info_fromGarrinixIni passes m_codiceRegione as it is, so
        ' it sees "F" only after this method has run.
        m_codiceRegione = "F"
        ' Legge i percorsi direttamente dal file garrinix.ini
        If Not System.IO.File.Exists(System.IO.Path.Combine(directoryGarrinix, "garrinix.ini")) Then
            Throw New Exception(k_avviso_selezionare)
        End If

        Dim listaPercorsi As List(Of Btrieve.Nativo.Type_GarrinixIni) = Nothing
        If Not Btrieve.Nativo.CRUD.QueryGarrinixIni(directoryGarrinix, directoryGarrinix, m_codiceRegione, listaPercorsi, messaggio_errore) Then
            Throw New Exception(messaggio_errore)
        End If

        'e riempio gli elementi con i dati caricati dal file garrinix.ini
        m_posizioneArchivi = Btrieve.General.StringFromChars(listaPercorsi(0).Dir1)
        m_posizioneTabelle = Nothing
        ' With fewer than five entries, the indexer throws and the table folder stays Nothing;
        ' Directory.Exists then returns False for it, so the archive folder is used.
        Try
            m_posizioneTabelle = Btrieve.General.StringFromChars(listaPercorsi(4).Dir1)
        Catch
            'lascio m_posizioneTabelle a nullo
        End Try

        If System.IO.Directory.Exists(m_posizioneTabelle) Then
            m_posizione = m_posizioneTabelle
        ElseIf System.IO.Directory.Exists(m_posizioneArchivi) Then
            m_posizione = m_posizioneArchivi
        Else
            ' Reached only when neither folder exists; the message names only the archive folder.
            Throw New Exception("Posizione di Archivi o Tabelle non esistente: " & m_posizioneArchivi)
        End If

    End Sub

    ''' <summary>
    ''' Reads the doctor's name from garrinix.ini; it is called at load and after the options dialog
    ''' closes.
    ''' </summary>
    Private Sub Info_fromGarrinixIni(ByVal directoryGarrinix As String)
        Dim messaggio_errore As String = Nothing
        m_directoryGarrinix = directoryGarrinix
        ' Legge i percorsi direttamente dal file garrinix.ini
        If Not System.IO.File.Exists(System.IO.Path.Combine(directoryGarrinix, "garrinix.ini")) Then
            Throw New Exception(k_avviso_selezionare)
        End If

        ' Uses m_codiceRegione as it is; QueryGarrinixIni reports failure by returning False with
        ' the text in messaggio_errore.
        Dim listaPercorsi As List(Of Btrieve.Nativo.Type_GarrinixIni) = Nothing
        If Not Btrieve.Nativo.CRUD.QueryGarrinixIni(directoryGarrinix, directoryGarrinix, m_codiceRegione, listaPercorsi, messaggio_errore) Then
            Throw New Exception(messaggio_errore)
        End If

        'E' la voci dela lista dei percorsi contiene il Nome e Cognome del medico in uso
        m_NomeCognomeMedico = Btrieve.General.StringFromChars(listaPercorsi(0).nome)
    End Sub


#End Region

#Region " Estrazione Dolore "

    ''' <summary>
    ''' Runs the Dolore steps in a fixed order (fill patients, load adhesions, prepare, extract),
    ''' then writes the named and anonymous CSV and Excel files to the Dolore folder.
    ''' </summary>
    Private Sub EstraiDolore(ByVal dataFineEstrazione As Date)
        Dim querySQL As String = Nothing
        Dim elencoPazientiSuPC_ As New List(Of paziente)

        Try
            With estrazioneDolo
                .inizializza(False)
                'Azzera ed inizializza la lista dei pazienti
                .pazienti.Clear()

                .DataFineEstrazione = dataFineEstrazione

                ' The windows count back from the end date by whole months; if the end date is the
                ' 31st and one month is taken off into a 30-day month, AddMonths gives the 30th.
                .DataInizioRicercaProblemi = dataFineEstrazione.AddMonths(-My.Settings.QuickMesiRicercaProblemi)
                .DataInizioRicercaTerapie = dataFineEstrazione.AddMonths(-My.Settings.QuickMesiRicercaTerapie)
                ' BMI uses the same window as problems.
                .DataInizioRicercaBMI = .DataInizioRicercaProblemi

                .RiempieElencoPazienti()
                .CaricaAdesioni()
                .PreparaDati()
                .EstraiDati(m_SeparatoreCSV)

                ' Reached only when the extraction steps succeed; after an error, the buttons stay
                ' as they were and no files are written.
                btSalvaCSV.Enabled = True : btSalvaXLS.Enabled = True

                .SalvaFileCsvNominale(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileNominale) & ".txt", m_SeparatoreCSV, True)
                .SalvaFileCsvAnonimo(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileAnonimo) & ".txt", m_SeparatoreCSV, True)

                .SalvaFileExcelAnonimo(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileAnonimo) & ".xls", False)
                .SalvaFileExcelNominale(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileNominale) & ".xls", True)
            End With
        Catch ex As Exception
            ' The inner message is joined on so errors wrapped by the extractor still show their
            ' cause.
            If Not ex.InnerException Is Nothing Then
                MsgBox(ex.Message & ex.InnerException.Message)
            Else
                MsgBox(ex.Message)
            End If

        End Try

    End Sub

#End Region

#Region " Estrazione Quick "

    ''' <summary>
    ''' Same sequence as EstraiDolore, without loading adhesions. It has a measurement window
    ''' instead of a BMI window and writes only the named CSV.
    ''' </summary>
    Private Sub EstraiQuick(ByVal dataFineEstrazione As Date)
        Dim querySQL As String = Nothing
        Dim elencoPazientiSuPC_ As New List(Of paziente)
        ' The wait cursor is put back in Finally, whether the run succeeds or throws.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            With estrazioneQuick
                .inizializza(False)
                'Azzera ed inizializza la lista dei pazienti
                .pazienti.Clear()

                .DataFineEstrazione = dataFineEstrazione

                .DataInizioRicercaProblemi = dataFineEstrazione.AddMonths(-My.Settings.QuickMesiRicercaProblemi)
                .DataInizioRicercaTerapie = dataFineEstrazione.AddMonths(-My.Settings.QuickMesiRicercaTerapie)
                .DataInizioRicercaMisure = .DataInizioRicercaProblemi

                .RiempieElencoPazienti()
                .PreparaDati()
                .EstraiDati(m_SeparatoreCSV)

                btSalvaCSV.Enabled = True

                ' This save uses the Quick path and file name settings, as btSalvaCSV does.
                .SalvaFileCsvNominale(System.IO.Path.Combine(My.Settings.QuickPathEstrazione, My.Settings.QuickNomeFile) & ".txt", m_SeparatoreCSV, True)

            End With
        Catch ex As Exception
            If Not ex.InnerException Is Nothing Then
                MsgBox(ex.Message & ex.InnerException.Message)
            Else
                MsgBox(ex.Message)
            End If

        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' DoEvents lets the label repaint while the extraction runs on the UI thread.
    ''' </summary>
    Private Sub estrazione_UpdateStatus() Handles estrazioneQuick.Status_Updated
        StatusLabel1.Text = estrazioneQuick.Status
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Equal bounds switch to marquee style, since there is no range to fill. The CInt casts throw
    ''' for values past Int32, and Value must fall between min and max or the progress bar throws.
    ''' </summary>
    Private Sub estrazione_ReportProgress(ByVal value As Long, ByVal max As Long, ByVal min As Long) Handles estrazioneQuick.ReportProgress
        If max = min Then
            ProgressBar1.Style = ProgressBarStyle.Marquee
        Else
            ProgressBar1.Style = ProgressBarStyle.Blocks
        End If
        ProgressBar1.Minimum = CInt(min)
        ProgressBar1.Maximum = CInt(max)
        ProgressBar1.Value = CInt(value)
    End Sub

    ''' <summary>
    ''' Rewrites the Quick named CSV from the data already extracted, to the same path EstraiQuick
    ''' uses.
    ''' </summary>
    Private Sub btSalvaCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvaCSV.Click
        With estrazioneQuick
            .SalvaFileCsvNominale(System.IO.Path.Combine(My.Settings.QuickPathEstrazione, My.Settings.QuickNomeFile) & ".txt", m_SeparatoreCSV, True)
        End With
    End Sub

    ''' <summary>
    ''' Rewrites the two Dolore Excel files from the last Dolore run.
    ''' </summary>
    Private Sub btSalvaXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvaXLS.Click
        With estrazioneDolo
            .SalvaFileExcelAnonimo(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileAnonimo) & ".xls", False)
            .SalvaFileExcelNominale(System.IO.Path.Combine(My.Settings.DolorePathEstrazione, My.Settings.DoloreNomeFileNominale) & ".xls", True)
        End With
    End Sub

    Private Sub btEstrazioneQuick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEstrazioneQuick.Click
        AvviaEstrazioneQuick()
    End Sub
#End Region

#Region " Estrazione di tutti i parametri "

    ''' <summary>
    ''' Picks the CSV separator, makes sure both extractors exist, sets Quick's dates and doctor
    ''' name, then runs Dolore and then Quick.
    ''' </summary>
    Private Sub AvviaEstrazioneQuick()
        ProgressBar1.Visible = True
        ' Choose is 1-based: setting 1 gives a semicolon, 2 a tab and 3 the custom text; any other
        ' value gives Nothing.
        m_SeparatoreCSV = Choose(My.Settings.DoloreSeparatoreElencoCSV, ";", vbTab, My.Settings.DoloreSeparatoreElencoCSVCustom)

        ' The extractors are built from PathGarrinixINI and reused. A change to that
        ' setting rebuilds them.
        If estrazioneQuick Is Nothing OrElse m_pathEstrazioneQuick <> My.Settings.PathGarrinixINI Then
            estrazioneQuick = New estrazioneQuick(My.Settings.PathGarrinixINI)
            m_pathEstrazioneQuick = My.Settings.PathGarrinixINI
            ' Clearing Dolore here makes the next line rebuild it from the new path.
            estrazioneDolo = Nothing
        End If
        If estrazioneDolo Is Nothing Then estrazioneDolo = New estrazioneDolore(My.Settings.PathGarrinixINI)
        ' Quick's start is 365 days before the chosen end date; Dolore's dates are set inside
        ' EstraiDolore.
        estrazioneQuick.DataInizioEstrazione = dtpDataFineEstrazione.Value.AddDays(-365)

        estrazioneQuick.DataFineEstrazione = dtpDataFineEstrazione.Value
        estrazioneQuick.NomeMedico = m_NomeCognomeMedico

        ' Dolore runs first: both runs save their named CSV to <DolorePathEstrazione>\<DoloreNomeFileNominale>.txt,
        ' and that file is the Quick one.
        EstraiDolore(dtpDataFineEstrazione.Value)
        ' Quick writes its named CSV to QuickPathEstrazione with QuickNomeFile, separate from the
        ' Dolore files that EstraiDolore wrote.
        EstraiQuick(dtpDataFineEstrazione.Value)

        ProgressBar1.Visible = False
    End Sub

    Private Sub CaricaGarrinixINIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Info_fromGarrinixIni(My.Settings.PathGarrinixINI)
    End Sub

    ''' <summary>
    ''' Opens the options dialog modally, then reloads the doctor's name.
    ''' </summary>
    Private Sub OPZIONIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZIONIToolStripMenuItem.Click
        Opzioni.ShowDialog()
        ' The doctor name is re-read after the dialog closes, so a new PathGarrinixINI takes effect
        ' here. A missing garrinix.ini throws out of this handler.
        Info_fromGarrinixIni(My.Settings.PathGarrinixINI)

    End Sub

#End Region

End Class
