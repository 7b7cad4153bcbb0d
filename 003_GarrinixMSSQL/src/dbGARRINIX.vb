' Copies whole tables from one SQL Server database to another by reading each source table into
' memory, emptying the destination table, and bulk-inserting the rows. InsertBulkDataTable does
' the per-table work, and the public methods call it for fixed table lists in a set order,
' stopping at the first table that fails. Every step reconfigures the shared general object's
' connections before using them, so calls must stay strictly sequential on one instance. Failures
' come back as False plus a message in the ByRef errore argument, which each layer prefixes, logs
' and turns into an exception for the next level up.
Imports System.Data.EntityClient
Imports System.Data.SqlClient
Imports Garrinix.MEF
''' <summary>
''' Holds no state of its own beyond the general helper, so one instance should not run two copies
''' at once.
''' </summary>
Public Class dbGARRINIX
    ''' <summary>
    ''' Shared by every method here, which repoint its model and modelBTR connections before each
    ''' use instead of keeping one connection open.
    ''' </summary>
    Protected general As New General()

    ''' <summary>
    ''' Hides the member from COM clients even if the assembly is exposed to COM.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> _
    Private Function InsertBulkDataTable(passaA_Origine As String, passaA_Destinazione As String, nomeTabella As String, ByRef errore As String) As Boolean

        ' Returns True only if the read, the delete and the bulk write all succeed; any exception
        ' becomes False with a message in errore.
        Try
            'LEGGI 
            Dim sel As String = "SELECT * FROM " & nomeTabella
            ' The BTR connection is first pointed at the origin so that the adapter below reads
            ' from it; it is switched to the destination before writing.
            general.SetBTRConnection(passaA_Origine)
            ' The adapter opens and closes its own connection from this string, so no context is
            ' needed just to read.
            Dim da As SqlDataAdapter = New SqlDataAdapter(sel, general.modelBTRConnectionString)
            ' Holds the entire table in memory, so memory use grows with the size of the largest
            ' copied table.
            Dim dt As DataTable = New DataTable()
            da.Fill(dt)

            'RISISTEMA LE ROBE
            If dt.Columns.Contains("rowguid") Then dt.Columns.Remove("rowguid")

            'SCRIVI

            general.SetBTRConnection(passaA_Destinazione)
            ' Removes every destination row before the insert, so the result is a full
            ' replacement, not a merge.
            Dim cancella As String = "DELETE FROM " & nomeTabella
            ' Seconds, used for both the DELETE and the bulk copy, so each phase gets up to five
            ' minutes.
            Dim timeout As Integer = 300
            general.modelBTR.CommandTimeout = timeout
            ' Runs the raw SQL text through the Entity Framework context, bypassing entity
            ' tracking. If the bulk copy below then fails, nothing here puts the deleted rows
            ' back.
            general.modelBTR.ExecuteStoreCommand(cancella)

            ' KeepIdentity writes the source identity values instead of letting the destination
            ' generate new ones, so keys match the origin; FireTriggers makes the destination's
            ' insert triggers run for the bulk load.
            Dim s As SqlBulkCopyOptions = SqlBulkCopyOptions.KeepIdentity Or SqlBulkCopyOptions.FireTriggers

            ' Opens a separate connection from the destination string, distinct from the one the
            ' DELETE used.
            Using bc As SqlBulkCopy = New SqlBulkCopy(general.modelBTRConnectionString, s)

                bc.BulkCopyTimeout = timeout

                ' With no ColumnMappings set, columns are matched by position, so the DataTable's
                ' columns (after any rowguid removal) must line up with the destination's column
                ' order.
                bc.DestinationTableName = nomeTabella

                bc.WriteToServer(dt)
            End Using

            Return True
        Catch ex As Exception
            ' When the exception has an inner one, both messages are joined: outer message "A"
            ' with inner "B" gives "InsertBulkDataTable: A B".
            errore = "InsertBulkDataTable: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            ' The failed BTR context is disposed and cleared, so callers testing for Nothing never
            ' reuse it.
            If general.modelBTR IsNot Nothing Then
                general.modelBTR.Dispose()
                general.modelBTR = Nothing
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Blanks MetadatiXML on every row of RicetteCDA2 in the passaA_Garrinix database, which is the
    ''' origin of the copy, not the destination.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> _
    Private Function SbiancaMetadatiDiRicetteCDA2(passaA_Garrinix As String, ByRef errore As String) As Boolean
        ' Uses general.model, not modelBTR, so it does not disturb the connection that
        ' InsertBulkDataTable switches.
        Try

            'LEGGI 
            general.SetModelConnection(passaA_Garrinix)
            Dim timeout As Integer = 300
            general.model.CommandTimeout = timeout
            ' Has no WHERE clause, so every row is changed, and the change is made in the origin
            ' database itself.
            Dim sell As String = "UPDATE RicetteCDA2 SET MetadatiXML=''"
            general.model.ExecuteStoreCommand(sell)
            Return True
        Catch ex As Exception
            errore = "SbiancaMetadatiDiRicetteCDA2: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            ' Only the model context is cleared here, since modelBTR is not touched by this
            ' method.
            If general.model IsNot Nothing Then
                general.model.Dispose()
                general.model = Nothing
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies a fixed list of tables from passaA_Garrinix to passaA_GarrinixBTR, stopping at the
    ''' first failure. Tables copied before the failure keep their new contents, and the later ones
    ''' are left as they were.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> _
    Public Function InsertBulkDaGarrinixABTR(passaA_Garrinix As String, passaA_GarrinixBTR As String, ByRef errore As String) As Boolean

        ' Each call overwrites errore, so on success it keeps whatever the last call left in it.
        Try

            ' errore already holds the inner message, so the final text carries both prefixes,
            ' e.g. "InsertBulkDaGarrinixABTR: InsertBulkDataTable: ...".
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "CertificatiINPS", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "CertificatiINPSInvalidita", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "CertificatiINPSLogErrori", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "PazientiMEF", errore) Then Throw New Exception(errore)
            ' Must run before the RicetteCDA2 copy on the next line, so the destination receives
            ' rows whose MetadatiXML is already empty.
            If Not SbiancaMetadatiDiRicetteCDA2(passaA_Garrinix, errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "RicetteCDA2", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "ConfigMEF", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "RicetteMEF", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "EsenzioniMEF", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "Flussi", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "Logs", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "LottiNREMEF", errore) Then Throw New Exception(errore)

            ' These tables are copied after the named ones above and in this array's order.
            Dim tabs() As String = New String() {
                                                "dbDOGE_tblAnagrafiche",
                                                "dbDOGE_tblAnagraficheAssociate",
                                                "dbDOGE_tblASL",
                                                "dbDOGE_tblConfigurazione",
                                                "dbDOGE_tblDimmisioniImportate",
                                                "dbDOGE_tblDocumentiReferti",
                                                "dbDOGE_tblEsami",
                                                "dbDOGE_tblEsamiComponenti",
                                                "dbDOGE_tblNotifiche",
                                                "dbDOGE_tblPrescrizioni",
                                                "dbDOGE_tblReferti",
                                                "dbDOGE_tblRicoveriDimissioni",
                                                "dbRefertiPdf_tblPdf",
                                                "dbRefertiPdf_tblReferti",
                                                "FL59BIS_Accessi",
                                                "FL59BIS_Domiciliari",
                                                "FL59BIS_Flussi",
                                                "FL59BIS_Pip",
                                                "FL59BIS_Ricoveri",
                                                "FL59BIS_sAccessi",
                                                "FL59BIS_sDomiciliari",
                                                "FL59BIS_sPip",
                                                "FL59BIS_sVaccinazioni",
                                                "FL59BIS_Vaccinazioni",
                                                "Priorita_Prestazioni",
                                                "Priorita_Profili",
                                                "Priorita_ProfiliRighe",
                                                "Svafra"
                                                }

            ' The loop stops at the first failing table because the thrown exception leaves it for
            ' the Catch.
            For Each nomeTab As String In tabs
                ' Config is copied only after this loop finishes, so every other table is in place
                ' before it.
                If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, nomeTab, errore) Then Throw New Exception(errore)
            Next
            'Per ultima la tabella Config
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "Config", errore) Then Throw New Exception(errore)

            ' Runs against the destination after Config has been replaced, so the value it sets is
            ' not wiped out by the copy.
            If Not general.ImpostaVersioneDBminimaSuTabellaConfig(passaA_GarrinixBTR, errore) Then Throw New Exception(errore)

            Return True
        Catch ex As Exception
            errore = "InsertBulkDaGarrinixABTR: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            ' Only general.model is disposed here; a failure inside InsertBulkDataTable has
            ' already cleared modelBTR itself.
            If general.model IsNot Nothing Then
                general.model.Dispose()
                general.model = Nothing
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies only Config and LottiNREMEF. Config comes first here, and the minimum version is set
    ''' right after its copy for the same reason as in InsertBulkDaGarrinixABTR.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> _
    Public Function InsertBulkDaGarrinixABTRsoloNonReplicate(passaA_Garrinix As String, passaA_GarrinixBTR As String, ByRef errore As String) As Boolean

        ' Same error-handling shape as InsertBulkDaGarrinixABTR: the first False becomes an
        ' exception and the remaining steps are skipped.
        Try

            'Per prima copio la tabella Config
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "Config", errore) Then Throw New Exception(errore)
            ' If this fails, LottiNREMEF is never copied, even though Config has already been
            ' replaced.
            If Not general.ImpostaVersioneDBminimaSuTabellaConfig(passaA_GarrinixBTR, errore) Then Throw New Exception(errore)

            ' Runs last, so a failure here leaves Config copied and its minimum version already
            ' set.
            If Not InsertBulkDataTable(passaA_Garrinix, passaA_GarrinixBTR, "LottiNREMEF", errore) Then Throw New Exception(errore)

            Return True
        Catch ex As Exception
            errore = "InsertBulkDaGarrinixABTRsoloNonReplicate: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            ' Only the model context is cleared here; a modelBTR failure was already handled
            ' inside InsertBulkDataTable.
            If general.model IsNot Nothing Then
                general.model.Dispose()
                general.model = Nothing
            End If
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Replaces a fixed list of tables in the destination with the origin's contents, one at a time
    ''' and in the order written. It has no ComVisible(False) attribute, unlike the other public
    ''' methods. Tables before a failure stay replaced, and the rest are left untouched.
    ''' </summary>
    Public Function InsertBulkDaSqlASqlExtabelle(passaA_origine As String, passaA_destinazione As String, ByRef errore As String) As Boolean

        Try
            ' Each table goes through the full read, DELETE and bulk-insert cycle of
            ' InsertBulkDataTable, so the same column-position and identity rules apply.
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabistat", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "routines", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "TabExtra", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "Tabesob", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabespat", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabestat", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabMRare", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabmal", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "EsLab", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "VSpec", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "Psp", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "AnPat", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "DiaStru", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabriabil", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabDRG", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "TabPos", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pvarie", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabauxt", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabterm", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabcert", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "patIndex", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabapf", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabFtRsk", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "Comuni", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "Regioni", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "Diete", errore) Then Throw New Exception(errore)

            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "tabCatFar", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "infoTck", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "raesiti", errore) Then Throw New Exception(errore)

            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pdpdg", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pdreg", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pdver", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pdesa", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "pdasq", errore) Then Throw New Exception(errore)

            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "ii_arc01", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "ioarc01", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "ioarc02", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "ioarc05", errore) Then Throw New Exception(errore)
            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "ioarc06", errore) Then Throw New Exception(errore)

            If Not InsertBulkDataTable(passaA_origine, passaA_destinazione, "AslComu", errore) Then Throw New Exception(errore)

            ' Reached only when every listed table was copied without error.
            Return True
        Catch ex As Exception
            ' errore already carries the InsertBulkDataTable prefix, so the logged text stacks
            ' both method names before the original message.
            errore = "InsertBulkDaSqlASqlExtabelle: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            ' Only general.model is disposed here; a modelBTR failure was already handled inside
            ' InsertBulkDataTable.
            If general.model IsNot Nothing Then
                general.model.Dispose()
                general.model = Nothing
            End If
            Return False
        End Try
    End Function


End Class
