' Writes either a whole list or one record of the tSFBDF entity types to the database that
' general.SetBDFConnection selects from idGarrinixBDF, and reports failure through a Boolean
' result and a ByRef message instead of throwing. InsertBulkGeneric replaces a table's contents on
' its own SqlConnection, with a DELETE and an SqlBulkCopy fed by EntityDataReader in one
' transaction. UpdateGeneric goes through the shared general.modelBDF ObjectContext and its
' SaveChanges. Both choose the concrete entity type by comparing GetType(T) with a fixed list, so
' T must be exactly one of those types. On any error both log the message, dispose
' general.modelBDF and set it to Nothing.
Imports System.Data.Objects
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

#Region "--- IMPLEMENTAZIONE BDF ---"

Partial Public Class BDF

    ''' <summary>
    ''' Empties nomeTabella and refills it with lista through SqlBulkCopy on the database chosen by
    ''' idGarrinixBDF. Returns True on success, or False with errore filled on failure. T picks the
    ''' entity type and must be one of the tSFBDF types handled below. ComVisible(False) because COM
    ''' cannot call generic methods.
    ''' </summary>
    <ComVisible(False)>
    Public Function InsertBulkGeneric(Of T)(ByVal idGarrinixBDF As String, ByVal nomeTabella As String, ByRef lista As List(Of T), ByRef errore As String) As Boolean
        ' esito starts as False and is set True only after the commit, so every path through the
        ' catch returns False. errore is written only on failure, so on success the caller's value
        ' is left unchanged.
        Dim esito As Boolean
        Dim bulkCopy As SqlBulkCopy = Nothing
        Dim sql As String
        Dim conn As SqlConnection = Nothing
        Dim trans As SqlTransaction = Nothing
        ' There is one reader and list pair for each handled entity type, and only the pair of the
        ' branch taken is ever assigned.
        Dim reader01 As EntityDataReader(Of tSFBDF01)
        Dim lista01 As List(Of tSFBDF01)
        Dim reader02 As EntityDataReader(Of tSFBDF02)
        Dim lista02 As List(Of tSFBDF02)
        Dim reader03 As EntityDataReader(Of tSFBDF03)
        Dim lista03 As List(Of tSFBDF03)
        Dim reader04 As EntityDataReader(Of tSFBDF04)
        Dim lista04 As List(Of tSFBDF04)
        Dim reader05 As EntityDataReader(Of tSFBDF05)
        Dim lista05 As List(Of tSFBDF05)
        Dim reader06 As EntityDataReader(Of tSFBDF06)
        Dim lista06 As List(Of tSFBDF06)
        Dim reader09 As EntityDataReader(Of tSFBDF09)
        Dim lista09 As List(Of tSFBDF09)
        Dim reader10 As EntityDataReader(Of tSFBDF10)
        Dim lista10 As List(Of tSFBDF10)
        Dim reader11 As EntityDataReader(Of tSFBDF11)
        Dim lista11 As List(Of tSFBDF11)
        Dim reader12 As EntityDataReader(Of tSFBDF12)
        Dim lista12 As List(Of tSFBDF12)
        Dim reader13 As EntityDataReader(Of tSFBDF13)
        Dim lista13 As List(Of tSFBDF13)
        Dim reader14 As EntityDataReader(Of tSFBDF14)
        Dim lista14 As List(Of tSFBDF14)
        Dim reader15 As EntityDataReader(Of tSFBDF15)
        Dim lista15 As List(Of tSFBDF15)
        Dim reader16 As EntityDataReader(Of tSFBDF16)
        Dim lista16 As List(Of tSFBDF16)
        Dim readerGE As EntityDataReader(Of tSFBDFGE)
        Dim listaGE As List(Of tSFBDFGE)
        Dim readerXX As EntityDataReader(Of tSFBDFXX)
        Dim listaXX As List(Of tSFBDFXX)
        Try
            ' This call sits inside the Try, so a failure here also returns False. It runs before
            ' general.modelBDFConnectionString is read for the new connection below.
            general.SetBDFConnection(idGarrinixBDF)
            ' The name is joined into the DELETE text, so only letters, digits, underscore, dot
            ' and square brackets pass. For example, dbo.[tSFBDF01] is accepted, while a name with
            ' a space or a semicolon throws before any connection is opened. Nothing throws too,
            ' and so does an empty string, because the + needs at least one character.
            If nomeTabella Is Nothing OrElse Not Regex.IsMatch(nomeTabella, "^[A-Za-z0-9_\.\[\]]+$") Then
                Throw New Exception("Nome tabella non valido: " & nomeTabella)
            End If
            ' The DELETE and the bulk copy run in one transaction on one connection. If anything
            ' later in the method throws, the call returns False and the DELETE is rolled back. An
            ' empty lista leaves the table empty and still returns True.
            sql = "DELETE FROM " & nomeTabella
            ' The connection and transaction are not in a Using block, so the Finally block
            ' disposes them on every path. BeginTransaction must run before the DELETE and before
            ' the copier is built, because both take trans.
            conn = New SqlConnection(general.modelBDFConnectionString)
            conn.Open()
            trans = conn.BeginTransaction()
            Using cmd As New SqlCommand(sql, conn, trans)
                ' The command is given trans because SqlClient rejects a command without one while
                ' its connection has a pending local transaction.
                cmd.ExecuteNonQuery()
            End Using
            ' KeepIdentity writes the identity values carried by the records instead of letting
            ' the server generate them. FireTriggers makes insert triggers run, which a bulk copy
            ' skips by default. The copier uses the same connection and transaction as the DELETE,
            ' separate from the modelBDF context.
            bulkCopy = New SqlBulkCopy(conn, SqlBulkCopyOptions.KeepIdentity Or SqlBulkCopyOptions.FireTriggers, trans)
            ' Dispatch is by exact type identity. A T that only derives from one of these classes
            ' falls through to the Else branch.
            Dim tipo As Type = GetType(T)
            If tipo Is GetType(tSFBDF01) Then
                ' Convert.ChangeType gets lista from List(Of T) to the concrete list type that the
                ' reader needs. This works only because T has just been matched to tSFBDF01.
                lista01 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF01))), List(Of tSFBDF01))
                ' The reader exposes the list items as rows. No ColumnMappings are set, so
                ' SqlBulkCopy matches columns to the table by ordinal position, and the reader's
                ' column order must follow the column order of nomeTabella.
                reader01 = New EntityDataReader(Of tSFBDF01)(lista01)
                ' The validated name is passed on unchanged, so a schema prefix and brackets reach
                ' the server as written.
                bulkCopy.DestinationTableName = nomeTabella
                ' Every item is written inside trans. A constraint, type or trigger error throws
                ' here, and the catch then returns False.
                bulkCopy.WriteToServer(reader01)
            ElseIf tipo Is GetType(tSFBDF02) Then
                ' Each branch below repeats these conversion, reader and write steps for its own
                ' type. Adding a type means adding a branch here and a list and reader variable
                ' above.
                lista02 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF02))), List(Of tSFBDF02))
                reader02 = New EntityDataReader(Of tSFBDF02)(lista02)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader02)
            ElseIf tipo Is GetType(tSFBDF03) Then
                lista03 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF03))), List(Of tSFBDF03))
                reader03 = New EntityDataReader(Of tSFBDF03)(lista03)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader03)
            ElseIf tipo Is GetType(tSFBDF04) Then
                lista04 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF04))), List(Of tSFBDF04))
                reader04 = New EntityDataReader(Of tSFBDF04)(lista04)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader04)
            ElseIf tipo Is GetType(tSFBDF05) Then
                lista05 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF05))), List(Of tSFBDF05))
                reader05 = New EntityDataReader(Of tSFBDF05)(lista05)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader05)
            ElseIf tipo Is GetType(tSFBDF06) Then
                lista06 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF06))), List(Of tSFBDF06))
                reader06 = New EntityDataReader(Of tSFBDF06)(lista06)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader06)
            ElseIf tipo Is GetType(tSFBDF09) Then
                lista09 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF09))), List(Of tSFBDF09))
                reader09 = New EntityDataReader(Of tSFBDF09)(lista09)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader09)
            ElseIf tipo Is GetType(tSFBDF10) Then
                lista10 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF10))), List(Of tSFBDF10))
                reader10 = New EntityDataReader(Of tSFBDF10)(lista10)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader10)
            ElseIf tipo Is GetType(tSFBDF11) Then
                lista11 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF11))), List(Of tSFBDF11))
                reader11 = New EntityDataReader(Of tSFBDF11)(lista11)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader11)
            ElseIf tipo Is GetType(tSFBDF12) Then
                lista12 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF12))), List(Of tSFBDF12))
                reader12 = New EntityDataReader(Of tSFBDF12)(lista12)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader12)
            ElseIf tipo Is GetType(tSFBDF13) Then
                lista13 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF13))), List(Of tSFBDF13))
                reader13 = New EntityDataReader(Of tSFBDF13)(lista13)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader13)
            ElseIf tipo Is GetType(tSFBDF14) Then
                lista14 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF14))), List(Of tSFBDF14))
                reader14 = New EntityDataReader(Of tSFBDF14)(lista14)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader14)
            ElseIf tipo Is GetType(tSFBDF15) Then
                lista15 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF15))), List(Of tSFBDF15))
                reader15 = New EntityDataReader(Of tSFBDF15)(lista15)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader15)
            ElseIf tipo Is GetType(tSFBDF16) Then
                lista16 = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDF16))), List(Of tSFBDF16))
                reader16 = New EntityDataReader(Of tSFBDF16)(lista16)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(reader16)
            ElseIf tipo Is GetType(tSFBDFGE) Then
                listaGE = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDFGE))), List(Of tSFBDFGE))
                readerGE = New EntityDataReader(Of tSFBDFGE)(listaGE)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(readerGE)
            ElseIf tipo Is GetType(tSFBDFXX) Then
                listaXX = CType(Convert.ChangeType(lista, GetType(List(Of tSFBDFXX))), List(Of tSFBDFXX))
                readerXX = New EntityDataReader(Of tSFBDFXX)(listaXX)
                bulkCopy.DestinationTableName = nomeTabella
                bulkCopy.WriteToServer(readerXX)
            Else
                ' An unhandled T is detected only here, after the DELETE has run, which is then
                ' rolled back. The handled set
                ' is 01 to 06, 09 to 16, GE and XX, which is not the same set as in UpdateGeneric.
                Throw New Exception("Tipo non gestito: " & GetType(T).Name)
            End If
            ' The DELETE and the new rows become visible only here, together. esito is set after
            ' this line, so a failing Commit still returns False.
            trans.Commit()
            esito = True
        Catch ex As Exception
            ' errore gets the outer message followed by the inner one, if any, separated by a
            ' space. The log line adds a prefix that errore does not carry.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("InsertGeneric: " & errore)
            ' The bulk path never touches general.modelBDF, but a failure here still drops that
            ' shared context, just as UpdateGeneric does.
            If general.modelBDF IsNot Nothing Then
                general.modelBDF.Dispose()
                general.modelBDF = Nothing
            End If
        Finally
            ' Cleanup runs in reverse order of creation: copier, then transaction, then
            ' connection. Each object is checked for Nothing because the Try can fail before it
            ' exists. Disposing trans without a Commit rolls it back.
            If bulkCopy IsNot Nothing Then
                bulkCopy.Close()
            End If
            If trans IsNot Nothing Then
                trans.Dispose()
            End If
            If conn IsNot Nothing Then
                conn.Dispose()
            End If
        End Try
        Return esito
    End Function

    ''' <summary>
    ''' Writes record over the row with the same key in the matching tSFBDF table of the database
    ''' chosen by idGarrinixBDF. It never inserts: a key with no row makes SaveChanges throw, and the
    ''' call returns False with errore filled.
    ''' </summary>
    <ComVisible(False)>
    Public Function UpdateGeneric(Of T)(ByVal idGarrinixBDF As String, ByRef record As T, ByRef errore As String) As Boolean
        ' numRecord holds the count that SaveChanges returns and is checked after the type
        ' branches. entry is only the out argument of TryGetObjectStateEntry and is never read.
        Dim esito As Boolean
        Dim numRecord As Integer
        Dim entry As ObjectStateEntry
        Dim key01 As EntityKey
        Dim rec01 As tSFBDF01
        Dim key02 As EntityKey
        Dim rec02 As tSFBDF02
        Dim key03 As EntityKey
        Dim rec03 As tSFBDF03
        Dim key04 As EntityKey
        Dim rec04 As tSFBDF04
        Dim key05 As EntityKey
        Dim rec05 As tSFBDF05
        Dim rec06 As tSFBDF06
        Dim key06, key07 As EntityKey
        Dim rec07 As tSFBDF07
        Dim key08 As EntityKey
        Dim rec08 As tSFBDF08
        Dim key09 As EntityKey
        Dim rec09 As tSFBDF09
        Dim key10 As EntityKey
        Dim rec10 As tSFBDF10
        Dim key11 As EntityKey
        Dim rec11 As tSFBDF11
        Dim key12 As EntityKey
        Dim rec12 As tSFBDF12
        Dim key13 As EntityKey
        Dim rec13 As tSFBDF13
        Dim key14 As EntityKey
        Dim rec14 As tSFBDF14
        Dim key15 As EntityKey
        Dim rec15 As tSFBDF15
        Dim key18 As EntityKey
        Dim rec18 As tSFBDF18
        Dim key19 As EntityKey
        Dim rec19 As tSFBDF19
        Dim key20 As EntityKey
        Dim rec20 As tSFBDF20
        Dim key21 As EntityKey
        Dim rec21 As tSFBDF21
        Dim keyGE As EntityKey
        Dim recGE As tSFBDFGE
        Dim keyXX As EntityKey
        Dim recXX As tSFBDFXX
        Try
            ' Every branch works on general.modelBDF, the context shared through general. What
            ' that context already tracks decides which of the two update paths a branch takes.
            general.SetBDFConnection(idGarrinixBDF)
            Dim tipo As Type = GetType(T)
            ' As in InsertBulkGeneric, dispatch is by exact type. The handled set here is 01 to
            ' 15, 18 to 21, GE and XX, so there is no branch for 16.
            If tipo Is GetType(tSFBDF01) Then
                ' ChangeType gets record from T to tSFBDF01, which works only because T has just
                ' been matched to that type.
                rec01 = CType(Convert.ChangeType(record, GetType(tSFBDF01)), tSFBDF01)
                ' The key is built from the entity set name and the key property values of rec01.
                ' Those values decide which row is updated, so they must be filled on the record.
                key01 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF01)().EntitySet.Name, rec01)
                ' ObjectContext allows one object per key, so attaching rec01 while another object
                ' with this key is tracked would throw. In that case its values are copied onto
                ' the tracked object and rec01 itself stays detached. Only properties whose value
                ' differs are flagged, so an identical record makes SaveChanges return 0.
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key01, entry) Then
                    general.modelBDF.tSFBDF01s.ApplyCurrentValues(rec01)
                Else
                    ' Otherwise rec01 is attached as Unchanged and then marked Modified, which
                    ' flags every scalar property. SaveChanges then sends an UPDATE of all columns
                    ' by key, and from then on the context tracks this very object.
                    general.modelBDF.tSFBDF01s.Attach(rec01)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec01, EntityState.Modified)
                End If
                ' SaveChanges also writes any other changes pending in the shared context, and
                ' those count towards numRecord.
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF02) Then
                ' Each branch below repeats the lookup, the copy or attach, and the save for its
                ' own entity set on modelBDF. Adding a type means adding a branch here and a key
                ' and record variable above.
                rec02 = CType(Convert.ChangeType(record, GetType(tSFBDF02)), tSFBDF02)
                key02 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF02)().EntitySet.Name, rec02)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key02, entry) Then
                    general.modelBDF.tSFBDF02s.ApplyCurrentValues(rec02)
                Else
                    general.modelBDF.tSFBDF02s.Attach(rec02)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec02, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF03) Then
                rec03 = CType(Convert.ChangeType(record, GetType(tSFBDF03)), tSFBDF03)
                key03 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF03)().EntitySet.Name, rec03)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key03, entry) Then
                    general.modelBDF.tSFBDF03s.ApplyCurrentValues(rec03)
                Else
                    general.modelBDF.tSFBDF03s.Attach(rec03)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec03, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF04) Then
                rec04 = CType(Convert.ChangeType(record, GetType(tSFBDF04)), tSFBDF04)
                key04 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF04)().EntitySet.Name, rec04)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key04, entry) Then
                    general.modelBDF.tSFBDF04s.ApplyCurrentValues(rec04)
                Else
                    general.modelBDF.tSFBDF04s.Attach(rec04)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec04, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF05) Then
                rec05 = CType(Convert.ChangeType(record, GetType(tSFBDF05)), tSFBDF05)
                key05 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF05)().EntitySet.Name, rec05)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key05, entry) Then
                    general.modelBDF.tSFBDF05s.ApplyCurrentValues(rec05)
                Else
                    general.modelBDF.tSFBDF05s.Attach(rec05)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec05, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF06) Then
                rec06 = CType(Convert.ChangeType(record, GetType(tSFBDF06)), tSFBDF06)
                key06 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF06)().EntitySet.Name, rec06)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key06, entry) Then
                    general.modelBDF.tSFBDF06s.ApplyCurrentValues(rec06)
                Else
                    general.modelBDF.tSFBDF06s.Attach(rec06)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec06, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF07) Then
                rec07 = CType(Convert.ChangeType(record, GetType(tSFBDF07)), tSFBDF07)
                key07 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF07)().EntitySet.Name, rec07)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key07, entry) Then
                    general.modelBDF.tSFBDF07s.ApplyCurrentValues(rec07)
                Else
                    general.modelBDF.tSFBDF07s.Attach(rec07)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec07, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF08) Then
                rec08 = CType(Convert.ChangeType(record, GetType(tSFBDF08)), tSFBDF08)
                key08 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF08)().EntitySet.Name, rec08)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key08, entry) Then
                    general.modelBDF.tSFBDF08s.ApplyCurrentValues(rec08)
                Else
                    general.modelBDF.tSFBDF08s.Attach(rec08)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec08, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF09) Then
                rec09 = CType(Convert.ChangeType(record, GetType(tSFBDF09)), tSFBDF09)
                key09 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF09)().EntitySet.Name, rec09)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key09, entry) Then
                    general.modelBDF.tSFBDF09s.ApplyCurrentValues(rec09)
                Else
                    general.modelBDF.tSFBDF09s.Attach(rec09)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec09, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF10) Then
                rec10 = CType(Convert.ChangeType(record, GetType(tSFBDF10)), tSFBDF10)
                key10 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF10)().EntitySet.Name, rec10)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key10, entry) Then
                    general.modelBDF.tSFBDF10s.ApplyCurrentValues(rec10)
                Else
                    general.modelBDF.tSFBDF10s.Attach(rec10)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec10, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF11) Then
                rec11 = CType(Convert.ChangeType(record, GetType(tSFBDF11)), tSFBDF11)
                key11 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF11)().EntitySet.Name, rec11)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key11, entry) Then
                    general.modelBDF.tSFBDF11s.ApplyCurrentValues(rec11)
                Else
                    general.modelBDF.tSFBDF11s.Attach(rec11)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec11, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF12) Then
                rec12 = CType(Convert.ChangeType(record, GetType(tSFBDF12)), tSFBDF12)
                key12 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF12)().EntitySet.Name, rec12)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key12, entry) Then
                    general.modelBDF.tSFBDF12s.ApplyCurrentValues(rec12)
                Else
                    general.modelBDF.tSFBDF12s.Attach(rec12)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec12, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF13) Then
                rec13 = CType(Convert.ChangeType(record, GetType(tSFBDF13)), tSFBDF13)
                key13 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF13)().EntitySet.Name, rec13)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key13, entry) Then
                    general.modelBDF.tSFBDF13s.ApplyCurrentValues(rec13)
                Else
                    general.modelBDF.tSFBDF13s.Attach(rec13)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec13, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF14) Then
                rec14 = CType(Convert.ChangeType(record, GetType(tSFBDF14)), tSFBDF14)
                key14 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF14)().EntitySet.Name, rec14)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key14, entry) Then
                    general.modelBDF.tSFBDF14s.ApplyCurrentValues(rec14)
                Else
                    general.modelBDF.tSFBDF14s.Attach(rec14)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec14, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF15) Then
                rec15 = CType(Convert.ChangeType(record, GetType(tSFBDF15)), tSFBDF15)
                key15 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF15)().EntitySet.Name, rec15)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key15, entry) Then
                    general.modelBDF.tSFBDF15s.ApplyCurrentValues(rec15)
                Else
                    general.modelBDF.tSFBDF15s.Attach(rec15)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec15, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF18) Then
                rec18 = CType(Convert.ChangeType(record, GetType(tSFBDF18)), tSFBDF18)
                key18 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF18)().EntitySet.Name, rec18)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key18, entry) Then
                    general.modelBDF.tSFBDF18s.ApplyCurrentValues(rec18)
                Else
                    general.modelBDF.tSFBDF18s.Attach(rec18)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec18, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF19) Then
                rec19 = CType(Convert.ChangeType(record, GetType(tSFBDF19)), tSFBDF19)
                key19 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF19)().EntitySet.Name, rec19)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key19, entry) Then
                    general.modelBDF.tSFBDF19s.ApplyCurrentValues(rec19)
                Else
                    general.modelBDF.tSFBDF19s.Attach(rec19)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec19, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF20) Then
                rec20 = CType(Convert.ChangeType(record, GetType(tSFBDF20)), tSFBDF20)
                key20 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF20)().EntitySet.Name, rec20)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key20, entry) Then
                    general.modelBDF.tSFBDF20s.ApplyCurrentValues(rec20)
                Else
                    general.modelBDF.tSFBDF20s.Attach(rec20)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec20, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDF21) Then
                rec21 = CType(Convert.ChangeType(record, GetType(tSFBDF21)), tSFBDF21)
                key21 = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDF21)().EntitySet.Name, rec21)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(key21, entry) Then
                    general.modelBDF.tSFBDF21s.ApplyCurrentValues(rec21)
                Else
                    general.modelBDF.tSFBDF21s.Attach(rec21)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec21, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDFGE) Then
                recGE = CType(Convert.ChangeType(record, GetType(tSFBDFGE)), tSFBDFGE)
                keyGE = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDFGE)().EntitySet.Name, recGE)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(keyGE, entry) Then
                    general.modelBDF.tSFBDFGEs.ApplyCurrentValues(recGE)
                Else
                    general.modelBDF.tSFBDFGEs.Attach(recGE)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(recGE, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            ElseIf tipo Is GetType(tSFBDFXX) Then
                recXX = CType(Convert.ChangeType(record, GetType(tSFBDFXX)), tSFBDFXX)
                keyXX = general.modelBDF.CreateEntityKey(general.modelBDF.CreateObjectSet(Of tSFBDFXX)().EntitySet.Name, recXX)
                If general.modelBDF.ObjectStateManager.TryGetObjectStateEntry(keyXX, entry) Then
                    general.modelBDF.tSFBDFXXs.ApplyCurrentValues(recXX)
                Else
                    general.modelBDF.tSFBDFXXs.Attach(recXX)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(recXX, EntityState.Modified)
                End If
                numRecord = general.modelBDF.SaveChanges()
            Else
                ' An unhandled T throws before anything is attached, yet the catch still disposes
                ' general.modelBDF.
                Throw New Exception("Tipo non gestito: " & GetType(T).Name)
            End If
            ' A count of 0 (a tracked object with no changed value) or 1 (one row updated) counts
            ' as success. Any other count throws, for example 2 when another pending change in the
            ' shared context was saved in the same call. In that case SaveChanges has already
            ' written those rows, yet the call returns False.
            If Not (numRecord = 0) And Not (numRecord = 1) Then
                Throw New Exception("ERRORE: UpdateGeneric in aggiornamento record. Il conteggio dei record non corrisponde. (" & numRecord.ToString() & ")")
            End If
            ' This line is reached only after a branch ran and the count check passed. With a
            ' count of 0 on the copy path, no database access took place at all.
            esito = True
        Catch ex As Exception
            ' Unlike InsertBulkGeneric, the errore returned here carries the method prefix, and
            ' the log line uses the same text.
            errore = "BDF UpdateGeneric: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
            ' Disposing the context discards its tracked entries, including an object attached
            ' above and left Modified by a failed save, so they are not carried along with that
            ' context.
            If general.modelBDF IsNot Nothing Then
                general.modelBDF.Dispose()
                general.modelBDF = Nothing
            End If
        End Try
        ' esito stays False on every path through the catch.
        Return esito
    End Function

End Class

#End Region
