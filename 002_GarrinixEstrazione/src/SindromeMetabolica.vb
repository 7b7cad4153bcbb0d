''' <summary>
''' Lets the user run the metabolic syndrome extraction for a chosen four-month period, optionally
''' limited to enrolled patients. The first run reads the doctor's name from garrinix.ini in the
''' folder saved in My.Settings.PathGarrinixINI. It then builds the extraction with its BtrSQL model
''' and loads the enrolments, and later runs reuse that object held in estrazioneSM. Status and
''' progress events raised by the extraction drive the status label and the progress bar. OPZIONI
''' clears the object so the next run rebuilds it, and saving enrolments needs an object that is
''' already built.
''' </summary>
Public Class SindromeMetabolica

#Region " DECLARETIONS "

    ''' <summary>
    ''' Folder last read by Info_fromGarrinixIni, from which the extraction and its BtrSQL model are
    ''' built.
    ''' </summary>
    Private m_directoryGarrinix As String
    Private m_codiceRegione As String = "F"
    Private m_NomeCognomeMedico As String

    ''' <summary>
    ''' WithEvents wires the Status_Updated and ReportProgress handlers to whatever object is
    ''' assigned here; setting it to Nothing unhooks them.
    ''' </summary>
    Private WithEvents estrazioneSM As estrazioneSindromeMetabolica

    Const k_avviso_selezionare As String = "Per cominciare selezionare la cartella dove è installato Garrinix"

#End Region

#Region " FORM "

    ''' <summary>
    ''' In May, (5 - 1) \ 4 = 1 selects the second item, and December gives 2, so the list needs
    ''' three items.
    ''' </summary>
    Private Sub SindromeMetabolica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The current four-month period is proposed: January-April is the first.
        cbQuadrimestre.SelectedIndex = (Date.Now.Month - 1) \ 4
    End Sub

    ''' <summary>
    ''' Errors are thrown rather than returned, so the Catch in AvviaEstrazioneSM shows them; only
    ''' the first entry of the query result supplies the doctor's name.
    ''' </summary>
    Private Sub Info_fromGarrinixIni(ByVal directoryGarrinix As String)
        Dim messaggio_errore As String = Nothing
        m_directoryGarrinix = directoryGarrinix
        ' Legge il nome del medico direttamente dal file garrinix.ini
        If Not System.IO.File.Exists(System.IO.Path.Combine(directoryGarrinix, "garrinix.ini")) Then
            Throw New Exception(k_avviso_selezionare)
        End If

        Dim listaPercorsi As List(Of Btrieve.Nativo.Type_GarrinixIni) = Nothing
        If Not Btrieve.Nativo.CRUD.QueryGarrinixIni(directoryGarrinix, directoryGarrinix, m_codiceRegione, listaPercorsi, messaggio_errore) Then
            Throw New Exception(messaggio_errore)
        End If

        m_NomeCognomeMedico = Btrieve.General.StringFromChars(listaPercorsi(0).nome)
    End Sub

#End Region

#Region " Estrazione Sindrome Metabolica "

    Private Sub AvviaEstrazioneSM(ByVal completa As Boolean)
        ProgressBar1.Visible = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' The extraction is built once for the folder of PathGarrinixINI, with the enrolments
            ' of that folder; OPZIONI drops it so that a new folder takes effect.
            If estrazioneSM Is Nothing Then
                ' If reading the ini throws, estrazioneSM is still Nothing and the next click
                ' tries again.
                Info_fromGarrinixIni(My.Settings.PathGarrinixINI)
                estrazioneSM = New estrazioneSindromeMetabolica(m_directoryGarrinix)
                estrazioneSM.dbModel = New BtrSQL(m_directoryGarrinix)
                estrazioneSM.NomeMedico = m_NomeCognomeMedico
                estrazioneSM.CaricaArruolamenti()
            End If

            ' The period goes into the file as "Periodo di riferimento: N quadrimestre".
            If completa Then
                ' SelectedIndex 0 to 2 becomes 1 to 3, so the second item passes 2.
                estrazioneSM.ElaboraStatisticaCompleta(chkSoloArruolati.Checked, CByte(cbQuadrimestre.SelectedIndex + 1))
            Else
                estrazioneSM.ElaboraStatistica(chkSoloArruolati.Checked, CByte(cbQuadrimestre.SelectedIndex + 1))
            End If
        Catch ex As Exception
            If Not ex.InnerException Is Nothing Then
                MsgBox(ex.Message & ex.InnerException.Message)
            Else
                MsgBox(ex.Message)
            End If

        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        ' Reached after an error too, because the Catch only shows the message.
        ProgressBar1.Visible = False
    End Sub

    Private Sub btElaboraStatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElaboraStatistica.Click
        AvviaEstrazioneSM(False)
    End Sub

    Private Sub btElaboraStatisticaCompleta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btElaboraStatisticaCompleta.Click
        AvviaEstrazioneSM(True)
    End Sub

    Private Sub estrazione_UpdateStatus() Handles estrazioneSM.Status_Updated
        StatusLabel1.Text = estrazioneSM.Status
        ' DoEvents lets the label repaint while the extraction runs on the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub estrazione_ReportProgress(ByVal value As Long, ByVal max As Long, ByVal min As Long) Handles estrazioneSM.ReportProgress
        ' Equal bounds leave no range to fill, so a marquee is shown instead.
        If max = min Then
            ProgressBar1.Style = ProgressBarStyle.Marquee
        Else
            ProgressBar1.Style = ProgressBarStyle.Blocks
        End If
        ProgressBar1.Minimum = CInt(min)
        ProgressBar1.Maximum = CInt(max)
        ProgressBar1.Value = CInt(value)
    End Sub

    Private Sub OPZIONIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZIONIToolStripMenuItem.Click
        Dim frmO As New OpzioniSindromeMetabolica
        frmO.ShowDialog()
        ' Cleared whatever the dialog returned, so the next run rereads the settings, the ini and
        ' the enrolments.
        estrazioneSM = Nothing
    End Sub

    Private Sub SALVAARRUOLAMENTIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALVAARRUOLAMENTIToolStripMenuItem.Click
        If estrazioneSM Is Nothing Then Exit Sub
        Try
            If estrazioneSM.SalvaArruolamenti() Then
                StatusLabel1.Text = "Arruolamenti salvati: " & estrazioneSM.arruolamenti.Count
            Else
                MsgBox("Impossibile salvare gli arruolamenti")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
