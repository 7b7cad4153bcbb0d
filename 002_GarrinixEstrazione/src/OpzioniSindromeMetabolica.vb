''' <summary>
''' Options form that loads the metabolic-syndrome settings from My.Settings into its controls,
''' checks them and writes them back, and also lists read-only machine and memory information.
''' loadSettingsSM fills the controls, and any later edit goes through ToSaveSetting, which raises
''' m_settings_changed and enables the Save and Reset buttons. saveSettingsSM writes and persists
''' the values and returns False when the garrinix.ini folder or the ATC search option does not pass
''' its check. Both the Save button and closing the form act only while m_settings_changed is True,
''' and a failed save keeps the form open.
''' </summary>
Public Class OpzioniSindromeMetabolica

    ''' <summary>
    ''' True once a control has been edited since the last load or successful save; Save and
    ''' FormClosing act only while it is set.
    ''' </summary>
    Private m_settings_changed As Boolean = False

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReset.Click
        loadSettingsSM()
    End Sub

    ''' <summary>
    ''' Shows an error icon on the path box right away when the saved folder has no garrinix.ini,
    ''' before the user changes anything.
    ''' </summary>
    Private Sub loadSettingsSM()
        ErrorProvider1.Clear()
        With My.Settings
            tbIpertrigliceridemiaATC.Text = .IpertrigliceridemiaATC
            tbColesterolemiaATC.Text = .ColesterolemiaATC
            tbIpertensioneATC.Text = .IpertensioneATC
            tbIperglicemiaATC.Text = .IperglicemiaATC
            chkAbilitaRicercaTrattamento.Checked = .AbilitaRicercaTrattamento

            tbPathGarrinixINI.Text = .PathGarrinixINI
            If Not IO.File.Exists(IO.Path.Combine(tbPathGarrinixINI.Text.Trim, "garrinix.ini")) Then
                ErrorProvider1.SetError(tbPathGarrinixINI, "impossibile trovare garrinix.ini nel percorso indicato")
            End If

            ' If the saved value is neither enum member, both radio buttons keep their current
            ' state.
            Select Case .misuraObesitaAddominale
                Case obesitaAddominale.CIRCON_ADDOME
                    rbAddome.Checked = True
                    rbVita.Checked = False
                Case obesitaAddominale.CIRCON_VITA
                    rbAddome.Checked = False
                    rbVita.Checked = True
            End Select

        End With

        ' Filling the controls above raises their TextChanged and CheckedChanged handlers, which
        ' set the flag, so it is cleared only after every control has been loaded.
        m_settings_changed = False
    End Sub

    ''' <summary>
    ''' Returns False when at least one check fails, but the values that passed are still persisted
    ''' by Save below.
    ''' </summary>
    Private Function saveSettingsSM() As Boolean
        With My.Settings
            ErrorProvider1.Clear()
            Dim ritorno As Boolean = True

            .IpertrigliceridemiaATC = tbIpertrigliceridemiaATC.Text.Trim
            .ColesterolemiaATC = tbColesterolemiaATC.Text.Trim
            .IpertensioneATC = tbIpertensioneATC.Text.Trim
            .IperglicemiaATC = tbIperglicemiaATC.Text.Trim

            If Not IO.File.Exists(IO.Path.Combine(tbPathGarrinixINI.Text.Trim, "garrinix.ini")) Then
                ErrorProvider1.SetError(tbPathGarrinixINI, "impossibile trovare garrinix.ini nel percorso indicato")
                ritorno = False
            Else
                ' The folder is stored only if garrinix.ini is there. Otherwise the previous saved
                ' folder stays in effect.
                .PathGarrinixINI = tbPathGarrinixINI.Text.Trim
            End If

            ' The waist option is stored whenever the abdomen option is not checked.
            .misuraObesitaAddominale = IIf(rbAddome.Checked, obesitaAddominale.CIRCON_ADDOME, obesitaAddominale.CIRCON_VITA)

            ' The search option is refused only when it is checked and all four ATC boxes are
            ' blank after trimming; a single code in any box is enough to store it as checked.
            If chkAbilitaRicercaTrattamento.Checked And tbIpertrigliceridemiaATC.Text.Trim.Length = 0 And tbColesterolemiaATC.Text.Trim.Length = 0 And tbIpertensioneATC.Text.Trim.Length = 0 And tbIperglicemiaATC.Text.Trim.Length = 0 Then
                .AbilitaRicercaTrattamento = False
                ErrorProvider1.SetError(chkAbilitaRicercaTrattamento, "Specificare almeno un codice ATC per abilitare tale funzionalità")
                ritorno = False
            Else
                .AbilitaRicercaTrattamento = chkAbilitaRicercaTrattamento.Checked
            End If

            ' Runs whatever the checks returned, so ATC codes and the measure choice are kept even
            ' when the result is False.
            .Save()
            Return ritorno
        End With
    End Function


    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        If m_settings_changed Then
            If saveSettingsSM() Then
                ' The flag is cleared before Close so that FormClosing does not ask to save a
                ' second time.
                m_settings_changed = False
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBrowse.Click
        Try
            Dim fbd As New FolderBrowserDialog
            ' A cancelled dialog leaves the path box as it was; a new path fires TextChanged and
            ' marks the settings as changed.
            If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
                tbPathGarrinixINI.Text = fbd.SelectedPath
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OpzioniSindromeMetabolica_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (m_settings_changed) Then
            ' Answering No closes the form without storing anything; answering Yes and failing a
            ' check cancels the close so the error icons stay visible.
            If MsgBox("Salvo le eventuali modifiche?", vbQuestion + vbYesNo) = MsgBoxResult.Yes Then
                If Not saveSettingsSM() Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub OpzioniSindromeMetabolica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        loadSettingsSM()
        ' The flag is False after loading, so both buttons start disabled until an edit occurs.
        btReset.Enabled = m_settings_changed
        btSave.Enabled = m_settings_changed
        CaricaInfoPC()
    End Sub

    ''' <summary>
    ''' Fills two two-column list views, name and value, with the OS details and with the four
    ''' memory figures passed through FormatBigBytes.
    ''' </summary>
    Private Sub CaricaInfoPC()
        Dim comp As New Microsoft.VisualBasic.Devices.ComputerInfo
        AddItem(lvProperties, "InstalledUICulture", comp.InstalledUICulture.DisplayName)
        AddItem(lvProperties, "OSFullName", comp.OSFullName)
        AddItem(lvProperties, "OSPlatform", comp.OSPlatform)
        AddItem(lvProperties, "OSVersion", comp.OSVersion)
        AddItem(lvMemory, "AvailablePhysicalMemory", FormatBigBytes(comp.AvailablePhysicalMemory))
        AddItem(lvMemory, "AvailableVirtualMemory", FormatBigBytes(comp.AvailableVirtualMemory))
        AddItem(lvMemory, "TotalPhysicalMemory", FormatBigBytes(comp.TotalPhysicalMemory))
        AddItem(lvMemory, "TotalVirtualMemory", FormatBigBytes(comp.TotalVirtualMemory))
    End Sub

    ''' <summary>
    ''' With the default two decimals, 1,572,864 bytes is above MB_LIMIT but not GB_LIMIT and is
    ''' returned as 1.5 MB.
    ''' </summary>
    Private Function FormatBigBytes(ByVal bytes As ULong, Optional ByVal decimals As Integer = 2) As String
        Const KB_LIMIT As ULong = 1024
        Const MB_LIMIT As ULong = KB_LIMIT * 1024
        Const GB_LIMIT As ULong = MB_LIMIT * 1024
        Const TB_LIMIT As ULong = GB_LIMIT * 1024

        ' Thresholds are strict: exactly 1024 bytes is returned as 1024 B, while 3,221,225,472 bytes
        ' is above GB_LIMIT and gives 3 GB. The value is rounded to decimals and followed by its unit.
        Select Case bytes
            Case Is > TB_LIMIT
                Return String.Format("{0} TB", Math.Round(bytes / TB_LIMIT, decimals))
            Case Is > GB_LIMIT
                Return String.Format("{0} GB", Math.Round(bytes / GB_LIMIT, decimals))
            Case Is > MB_LIMIT
                Return String.Format("{0} MB", Math.Round(bytes / MB_LIMIT, decimals))
            Case Is > KB_LIMIT
                Return String.Format("{0} KB", Math.Round(bytes / KB_LIMIT, decimals))
            Case Else
                Return String.Format("{0} B", bytes)
        End Select
    End Function

    Private Sub AddItem(ByVal lv As ListView, ByVal item_name As String, ByVal item_value As String)
        Dim item As ListViewItem = lv.Items.Add(item_name)
        item.SubItems.Add(item_value)
    End Sub

    ''' <summary>
    ''' Shared by every edit handler below, so any change to a text box, the check box or a radio
    ''' button enables both Save and Reset.
    ''' </summary>
    Private Sub ToSaveSetting()
        m_settings_changed = True
        btReset.Enabled = m_settings_changed
        btSave.Enabled = m_settings_changed
    End Sub

    Private Sub chkAbilitaRicercaTrattamento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAbilitaRicercaTrattamento.CheckedChanged
        ToSaveSetting()
    End Sub

    Private Sub tbIpertrigliceridemiaATC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIpertrigliceridemiaATC.TextChanged
        ToSaveSetting()
    End Sub

    Private Sub tbIperglicemiaATC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIperglicemiaATC.TextChanged
        ToSaveSetting()
    End Sub

    Private Sub tbColesterolemiaATC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbColesterolemiaATC.TextChanged
        ToSaveSetting()
    End Sub

    Private Sub tbIpertensioneATC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIpertensioneATC.TextChanged
        ToSaveSetting()
    End Sub

    Private Sub tbPathGarrinixINI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPathGarrinixINI.TextChanged
        ToSaveSetting()
    End Sub

    Private Sub rbVita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVita.CheckedChanged
        ToSaveSetting()
    End Sub

    Private Sub rbAddome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAddome.CheckedChanged
        ToSaveSetting()
    End Sub

    ''' <summary>
    ''' Uses the stored PathGarrinixINI rather than the text box, so a folder that has been typed
    ''' but not saved is not used here.
    ''' </summary>
    Private Sub btAttivaPrescrizSQLite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAttivaPrescrizSQLite.Click

        Dim btr As New BtrSQL(My.Settings.PathGarrinixINI)
        ' Anagpaz is handled before Prescriz, each with True as the second argument.
        btr.BTR2SQLite(BtrSQL.Tables.Anagpaz, True)
        btr.BTR2SQLite(BtrSQL.Tables.Prescriz, True)
    End Sub

End Class
