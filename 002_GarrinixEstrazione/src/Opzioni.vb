' Options window that fills its controls from My.Settings, checks and saves them again, and shows
' install details in a grid. On load, caricaImpostazioni fills the controls and binds a
' quick-parameter table to DataGridView1. mostraImpostazioni then reads garrinix.ini through
' Info_fromGarrinixIni and rebinds the grid to an info table. salvaImpostazioni flags bad fields
' with ErrorProvider1 and still saves the values that passed. Only the load event rebuilds the
' info grid.
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports Garrinix.Estrazione.BoolFunctions
Imports Garrinix.Btrieve
Imports Garrinix.Btrieve.Nativo

Public Class Opzioni

    Private m_percorsi As GarrinixPaths
    ''' <summary>
    ''' Passed unchanged to the garrinix.ini query as its region argument.
    ''' </summary>
    Private m_codiceRegione As String = "F"
    ''' <summary>
    ''' Filled only by caricaImpostazioni from the stored separator choice. It stays Nothing when
    ''' that choice is not 1, 2 or 3.
    ''' </summary>
    Private m_SeparatoreCSV As String
    Private m_NomeCognomeMedico As String
    Private m_licenzaGarrinix As String

    ''' <summary>
    ''' Thrown by Info_fromGarrinixIni, so the outer catch in mostraImpostazioni puts this prompt
    ''' beside the install path box.
    ''' </summary>
    Private Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"

    ''' <summary>
    ''' Throws when garrinix.ini is missing from the folder, with the prompt text, so the caller can
    ''' show it next to the path box. Only the first record returned by the query is read.
    ''' </summary>
    Private Sub Info_fromGarrinixIni(ByVal directoryGarrinix As String)


        Dim err As String = Nothing

        Dim garrinixIniPath As String = IO.Path.Combine(directoryGarrinix, "garrinix.ini")

        If IO.File.Exists(garrinixIniPath) = False Then

            Throw New Exception(k_avviso_selezionare)

        End If

        Dim driver25 As List(Of Type_GarrinixIni) = Nothing

        ' The install folder is passed as both path arguments. On failure, err holds the message
        ' that is rethrown.
        If Garrinix.Btrieve.Nativo.CRUD.QueryGarrinixIni(directoryGarrinix, directoryGarrinix, m_codiceRegione, driver25, err) = False Then

            Throw New Exception(err)

        End If

        ' If the query returns an empty list, this index throws, and mostraImpostazioni reports
        ' that in its outer catch like any other read error.
        m_NomeCognomeMedico = General.StringFromChars(driver25(0).nome)


        ' The SN characters are copied as they are, while nome goes through
        ' General.StringFromChars.
        m_licenzaGarrinix = New String(driver25(0).SN)

    End Sub

#Region "Button Browse"
    Private Sub btBrowseExportPath_Click(sender As Object, e As EventArgs) Handles btBrowseExportPath.Click

        Try
            Dim fDialog As New FolderBrowserDialog
            If fDialog.ShowDialog = DialogResult.OK Then
                ' The folder only reaches the text box here. It is checked and stored when the
                ' settings are saved.
                tbPathExport.Text = fDialog.SelectedPath
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub
    Private Sub btBrowse_Click(sender As Object, e As EventArgs) Handles btBrowse.Click
        Try
            Dim fDialog As New FolderBrowserDialog
            If fDialog.ShowDialog = DialogResult.OK Then
                ' Whether this folder holds garrinix.ini is checked only in salvaImpostazioni. The
                ' info grid reads the saved setting, not this box.
                tbPathGarrinixINI.Text = fDialog.SelectedPath
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
#End Region
    Private Sub btSalvaImpostazioni_Click(sender As Object, e As EventArgs) Handles btSalvaImpostazioni.Click


        ' The Boolean result is not used here. Invalid fields show up only through ErrorProvider1.
        salvaImpostazioni()

    End Sub
    ''' <summary>
    ''' Returns False if any check fails. Each failing check marks its control and leaves that
    ''' setting unchanged, while the other settings are still assigned and saved.
    ''' </summary>
    Private Function salvaImpostazioni() As Boolean

        Try
            ErrorProvider1.Clear()
            salvaImpostazioni = True


            ' Formatting and converting back with CDate drops the time of day. The conversion uses
            ' the current culture. For example, 15 March at 14:30 is stored as 15 March at
            ' midnight.
            My.Settings.DoloreDataEstrazioneBMI = CDate(dtpEstrazioneBMI.Value.ToString("dd/MM/yyyy"))
            ' Convert.ToInt16 rounds the Decimal value of the numeric control and throws above
            ' 32767.
            My.Settings.DoloreAnniEstrazioneProblemi = Convert.ToInt16(numProblemi.Value)
            My.Settings.DoloreAnniEstrazioneTerapie = Convert.ToInt16(numTerapie.Value)

            My.Settings.DoloreNomeFileAnonimo = tbNomeFileAnonimoDolore.Text
            My.Settings.DoloreNomeFileNominale = tbNomeFileNominaleDolore.Text

            ' When the standard option is chosen, the fixed pattern is stored. On reload,
            ' caricaImpostazioni treats that value, or "STANDARD", as the standard option.
            My.Settings.DoloreFormatoData = IIf(rbDataCustum.Checked, tbDataCustom.Text, "dd/MM/yyyy")

            ' If no radio button is checked, the stored choice keeps its previous value.
            If rbPuntoVirgola.Checked = True Then My.Settings.DoloreSeparatoreElencoCSV = 1
            If rbTab.Checked = True Then My.Settings.DoloreSeparatoreElencoCSV = 2
            If rbCustom.Checked = True Then My.Settings.DoloreSeparatoreElencoCSV = 3

            ' This check runs whichever separator option is selected. A two-character text such as
            ' ";;" is rejected, and the old custom separator stays.
            If tbSeparatoreCSVCustom.Text.Length > 1 Then
                ErrorProvider1.SetError(tbSeparatoreCSVCustom, "E' possibile immettere un solo carattere, non sono ammessi caratteri speciali")
                salvaImpostazioni = False
            Else
                My.Settings.DoloreSeparatoreElencoCSVCustom = tbSeparatoreCSVCustom.Text
            End If

            'Controlla 
            Dim d As Date
            ' A sample date is written with the entered pattern and read back with it, so any
            ' pattern that round-trips passes, for example "dd/MM/yyyy" or "dd-MM-yy". The check runs
            ' whichever date radio button is selected.
            Dim testoProva As String = Nothing
            Try
                ' An invalid pattern makes ToString throw. testoProva then stays Nothing, so
                ' TryParseExact below returns False and the field is flagged.
                testoProva = New Date(2010, 1, 1).ToString(tbDataCustom.Text, Globalization.CultureInfo.InvariantCulture)
            Catch exFormato As FormatException
            End Try
            If Date.TryParseExact(testoProva, tbDataCustom.Text, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AdjustToUniversal, d) Then
                My.Settings.DoloreFormatoDataCustom = tbDataCustom.Text
            Else
                ErrorProvider1.SetError(tbDataCustom, "Impossibile convertire la data nel formato impostato: utilizzare la notazione inglese, per es. dd/MM/yyyy, dd-MM-yyyy, dd/MM/yy.")
                salvaImpostazioni = False
            End If

            ' The folder must exist and contain garrinix.ini. Otherwise the stored path keeps its
            ' previous value.
            If IO.Directory.Exists(tbPathGarrinixINI.Text) Then
                If IO.File.Exists(IO.Path.Combine(tbPathGarrinixINI.Text, "garrinix.ini")) Then
                    My.Settings.PathGarrinixINI = tbPathGarrinixINI.Text
                Else
                    salvaImpostazioni = False
                    ErrorProvider1.SetError(tbPathGarrinixINI, "Garrinix.ini non trovato nel percorso specificato")
                End If
            Else
                salvaImpostazioni = False
                ErrorProvider1.SetError(tbPathGarrinixINI, "Il percorso specificato non è valido")
            End If

            ' Only existence is checked. The folder is not tested for write access.
            If IO.Directory.Exists(tbPathExport.Text) Then
                My.Settings.DolorePathEstrazione = tbPathExport.Text
            Else
                salvaImpostazioni = False
                ErrorProvider1.SetError(tbPathExport, "Il percorso specificato non è valido")
            End If

           
            ' Runs even when salvaImpostazioni is False, so accepted fields are saved alongside
            ' the old values of rejected ones. An exception before this line skips the save and
            ' shows a message instead.
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try




    End Function
    ''' <summary>
    ''' Pushes stored settings into the controls and builds the quick-parameter grid. Any exception
    ''' is shown in a message box, and the controls after the failing line keep their designer
    ''' values.
    ''' </summary>
    Private Sub caricaImpostazioni()


        Try




            numProblemi.Value = CInt(My.Settings.DoloreAnniEstrazioneProblemi)
            numTerapie.Value = CInt(My.Settings.DoloreAnniEstrazioneTerapie)

            tbNomeFileAnonimoDolore.Text = My.Settings.DoloreNomeFileAnonimo
            tbNomeFileNominaleDolore.Text = My.Settings.DoloreNomeFileNominale

            tbPathExport.Text = My.Settings.DolorePathEstrazione
            tbPathGarrinixINI.Text = My.Settings.PathGarrinixINI

            tbDataCustom.Text = My.Settings.DoloreFormatoDataCustom

            dtpEstrazioneBMI.Value = My.Settings.DoloreDataEstrazioneBMI

            tbSeparatoreCSVCustom.Text = My.Settings.DoloreSeparatoreElencoCSVCustom
            rbDataStandard.Checked = My.Settings.DoloreFormatoData = "STANDARD" OrElse My.Settings.DoloreFormatoData = "dd/MM/yyyy"


            ' 1 means semicolon, 2 means tab and 3 means the stored custom text. Any other value
            ' checks no radio button.
            Select Case My.Settings.DoloreSeparatoreElencoCSV
                Case 1
                    rbPuntoVirgola.Checked = True
                    m_SeparatoreCSV = ";"
                Case 2
                    rbTab.Checked = True
                    m_SeparatoreCSV = vbTab
                Case 3
                    rbCustom.Checked = True
                    m_SeparatoreCSV = My.Settings.DoloreSeparatoreElencoCSVCustom
            End Select

            rbDataStandard.Checked = (My.Settings.DoloreFormatoData = "STANDARD" OrElse My.Settings.DoloreFormatoData = "dd/MM/yyyy")
            ' Custom is simply the opposite of standard, so exactly one date option ends up
            ' checked.
            rbDataCustum.Checked = (rbDataStandard.Checked = False)

            Dim dt_QuickParams As DataTable
            dt_QuickParams = New DataTable("QUICKPARAMS")
            Dim dr As DataRow

            With dt_QuickParams
                .Columns.Add("Nome", Type.GetType("System.String"))
                .Columns.Add("Valore", Type.GetType("System.String"))

                dr = .NewRow
                dr.Item(0) = "Mesi Ricerca Problemi (Diagnosi)"
                dr.Item(1) = My.Settings.QuickMesiRicercaProblemi
                .Rows.Add(dr)

                dr = .NewRow
                dr.Item(0) = "Mesi Ricerca Terapie"
                dr.Item(1) = My.Settings.QuickMesiRicercaTerapie
                .Rows.Add(dr)

                dr = .NewRow
                dr.Item(0) = "Nome file"
                dr.Item(1) = My.Settings.QuickNomeFile
                .Rows.Add(dr)

                dr = .NewRow
                dr.Item(0) = "Percorso salvataggio"
                dr.Item(1) = My.Settings.QuickPathEstrazione
                .Rows.Add(dr)

                dr = .NewRow
                dr.Item(0) = "Separatore Elenco CSV"
                dr.Item(1) = My.Settings.QuickSceltaSeparatoreElencoCSV
                .Rows.Add(dr)

                dr = .NewRow
                dr.Item(0) = "Formato Data CSV (yyyy-MM-dd)"
                dr.Item(1) = My.Settings.QuickFormatoData
                .Rows.Add(dr)
                ' This row and the next two set only the name, so their Valore cells are DBNull.
                dr = .NewRow
                dr.Item(0) = "Appendi la data al nome del file"
                .Rows.Add(dr)
                dr = .NewRow
                dr.Item(0) = "Proteggi i files salvati"
                .Rows.Add(dr)
                dr = .NewRow
                dr.Item(0) = "Password di protezione dei files"
                .Rows.Add(dr)

            End With


            ' On load, mostraImpostazioni replaces this binding once it reaches its own DataSource
            ' assignment. If reading garrinix.ini fails, this table stays visible.
            DataGridView1.DataSource = dt_QuickParams.DefaultView

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Opzioni_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Controls are filled first. mostraImpostazioni reads My.Settings, not the text boxes, so
        ' both see the same stored path.
        caricaImpostazioni()
        mostraImpostazioni()
    End Sub

    Private Sub mostraImpostazioni()

        Try


            ' GarrinixPaths is built before garrinix.ini is checked. A failure here goes to the
            ' same outer catch.
            m_percorsi = New GarrinixPaths(My.Settings.PathGarrinixINI)

            ' Sets m_NomeCognomeMedico and m_licenzaGarrinix, which the Medico and Licenza rows
            ' below read, so this call must come before the table is built.
            Info_fromGarrinixIni(My.Settings.PathGarrinixINI)

            Try

                Dim dt_Info As DataTable
                dt_Info = New DataTable("Garrinix")
                Dim dr As DataRow


                With dt_Info
                    .Columns.Add("Nome", Type.GetType("System.String"))
                    .Columns.Add("Valore", Type.GetType("System.String"))


                    dr = .NewRow
                    dr.Item(0) = "Percorso BDF"
                    dr.Item(1) = m_percorsi.posizioneBDF
                    .Rows.Add(dr)

                    dr = .NewRow
                    dr.Item(0) = "Percorso Archivi"
                    dr.Item(1) = m_percorsi.posizioneArchivi
                    .Rows.Add(dr)

                    dr = .NewRow
                    dr.Item(0) = "Percorso Tabelle"
                    dr.Item(1) = m_percorsi.posizioneTabelle
                    .Rows.Add(dr)

                    dr = .NewRow
                    dr.Item(0) = "Medico"
                    dr.Item(1) = m_NomeCognomeMedico
                    .Rows.Add(dr)

                    dr = .NewRow
                    dr.Item(0) = "Licenza Garrinix"
                    dr.Item(1) = m_licenzaGarrinix
                    .Rows.Add(dr)

                End With
                ' Reached only if the ini read succeeded, so the grid shows either this info table
                ' or the quick parameters, never both.
                DataGridView1.DataSource = dt_Info.DefaultView

            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        Catch ex As Exception
            ' A missing garrinix.ini or a failed query ends up here, and the message is shown
            ' beside the install path box. Errors while building the table are reported by the
            ' inner message box instead.
            ErrorProvider1.SetError(tbPathGarrinixINI, ex.Message)
        End Try
   
    End Sub

    ''' <summary>
    ''' The handler has no body, so editing the path neither validates it nor refreshes the grid
    ''' until the settings are saved and the form is loaded again.
    ''' </summary>
    Private Sub tbPathGarrinixINI_TextChanged(sender As Object, e As EventArgs) Handles tbPathGarrinixINI.TextChanged

    End Sub
End Class
