' Gives COM and .NET callers one object for reaching the program's SQL Server databases. It turns
' a short key (passaA) into a server, catalog and credentials, builds Entity Framework contexts
' for four models, reads and writes the Config table, and runs SMO backup, restore, attach, detach
' and DAC version checks. Every connection path starts in LeggiConfigurazioneDaFile, which either
' parses an inline "ds=" string or looks the key up in the XML config file in the folder that
' CartellaDaRegistro reads from the registry. ApriFileConfig accepts that file as Base64 or as
' plain XML, and ChiudiFileConfig always writes it back as Base64; the parsed document and each
' model context are reused only while calls keep arriving less than a second apart. Most public
' methods return a Boolean, report failures through a ByRef errore string and also write them to
' the Windows event log through ScriviLog.
Imports System.Data.SqlClient
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports System.Text

''' <summary>
''' The three GUIDs give the COM class, its default interface and its event interface fixed
''' identities; they repeat the ClassId, InterfaceId and EventsId constants below and must stay
''' identical to them.
''' </summary>
<ComClass("27f78c01-08fe-4e6c-88e1-32f2379db01c", "3e2361a6-c09d-4767-bddf-38082737a520", "dd13485e-bd8d-4bb7-8f96-20b2e22523b3")> _
Public Class General

#Region "COM GUIDs"
    ''' <summary>
    ''' Same value as the first ComClass argument; a COM client that was registered against this
    ''' class id finds it only while the two agree.
    ''' </summary>
    Public Const ClassId As String = "27f78c01-08fe-4e6c-88e1-32f2379db01c"
    Public Const InterfaceId As String = "3e2361a6-c09d-4767-bddf-38082737a520"
    Public Const EventsId As String = "dd13485e-bd8d-4bb7-8f96-20b2e22523b3"
#End Region

    ''' <summary>
    ''' Minimum DAC version as "major.minor". ControllaVersioneDAC splits it on "." and compares it
    ''' as two integers, and VersioneDACRichiestaDaDLL returns it as is. With "1.13", a DAC at
    ''' 1.12.x fails because the majors are equal and 12 &lt; 13, while 2.0.x passes because 2 &gt;
    ''' 1.
    ''' </summary>
    Private versioneDACminima As String = "1.13"
    Public versioneDBminima As String = "1.16"
    ''' <summary>
    ''' Main context, created and replaced only by SetModelConnection. Methods that use it call
    ''' SetModelConnection first, because the instance held here may have been disposed and rebuilt
    ''' for another key in between.
    ''' </summary>
    Friend model As GARRINIXEntities
    ''' <summary>
    ''' Plain SqlClient form of the same server and catalog, set at the end of each successful
    ''' rebuild; after a failed rebuild it still holds the previous value.
    ''' </summary>
    Friend modelConnectionString As String
    ''' <summary>
    ''' Key and time of the last use of model. SetModelConnection reuses the context only when the
    ''' key matches and this time is less than one second old, and it refreshes the time on each
    ''' reuse.
    ''' </summary>
    Private modelpassaaPrec As String
    Private modelpassaaOra As Date
    ''' <summary>
    ''' Catalog context with its connection string and its key/time pair, managed by
    ''' SetCatalogoConnection under the same one-second reuse rule as model.
    ''' </summary>
    Friend modelCatalogo As EntitiesCatalogo
    Friend modelCatalogoConnectionString As String
    Private modelCatalogopassaaPrec As String
    Private modelCatalogopassaaOra As Date
    ''' <summary>
    ''' Context for the BTR model with its connection string and key/time pair, managed by
    ''' SetBTRConnection; SqlCommand and ImpostaVersioneDBminimaSuTabellaConfig go through it.
    ''' </summary>
    Friend modelBTR As EntitiesIATROSBTR
    Friend modelBTRConnectionString As String
    Private modelBTRpassaaPrec As String
    Private modelBTRpassaaOra As Date
    ''' <summary>
    ''' Context for the BDF model with its connection string and key/time pair, managed by
    ''' SetBDFConnection under the same reuse rule.
    ''' </summary>
    Friend modelBDF As EntitiesGarrinixBDF
    Friend modelBDFConnectionString As String
    Private modelBDFpassaaPrec As String
    Private modelBDFpassaaOra As Date
    ''' <summary>
    ''' Parsed Garrinix.config kept for 1 second by LeggiConfigurazioneDaFile.
    ''' </summary>
    Private FileConfigCache As XDocument
    ''' <summary>
    ''' Starts as Date.MinValue, so the first lookup always finds it more than a second old and
    ''' reads the file from disk.
    ''' </summary>
    Private FileConfigCacheTime As Date
    ''' <summary>
    ''' Tables that BTR.ExportBulkGeneric(idGarrinixBTR, fcbTabella, errore) can export.
    ''' </summary>
    Public Enum FCB
        ''' <summary>
        ''' Members take the values 0 to 8 in declaration order; a COM caller that passes the number
        ''' instead of the name depends on this order, so new members belong at the end.
        ''' </summary>
        anagpaz
        esenz
        problemi
        prescriz
        ricette
        esdat1
        esdat2
        esDaReg
        certif
    End Enum
    ''' <summary>
    ''' Tables whose columns BTR.CryptaTabella encrypts.
    ''' </summary>
    Public Enum BTR_IdTabelle
        ''' <summary>
        ''' Values 0 to 2 in declaration order, with the same reason as FCB to keep existing members
        ''' in place.
        ''' </summary>
        anagpaz
        ioarc07
        GarrinixIni
    End Enum
    ''' <summary>
    ''' COM creation needs a public constructor without parameters; all state starts empty and
    ''' connections are made lazily by the Set*Connection methods.
    ''' </summary>
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Writes an Error entry to the Application log under the source "GarrinixMSSQL". Every
    ''' exception is swallowed, so logging never breaks the caller; when the source cannot be
    ''' created or the message is Nothing, nothing is written and nothing is reported.
    ''' </summary>
    Public Shared Sub ScriviLog(ByVal message As String)
        Try
            Dim logSource As String = "GarrinixMSSQL"
            Dim logName As String = "Application"
            Dim logPriority As EventLogEntryType = EventLogEntryType.Error

            Dim registroEventi As New EventLog
            ' CreateEventSource fails if the source is already registered, so it runs only when
            ' SourceExists says the source is missing; registering a new source needs
            ' administrative rights.
            If Not EventLog.SourceExists(logSource) Then
                EventLog.CreateEventSource(logSource, logName)
            End If
            registroEventi.Source = logSource

            ' Long messages are cut rather than dropped. A 40000-character message keeps its first
            ' 32765 characters.
            If message.Length > 32765 Then
                message = Left(message, 32765)
            End If
            registroEventi.WriteEntry(message, logPriority)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same as the public overload, but the caller picks the entry type, for example Warning in
    ''' GetUSBVolumeName and Error in the path helpers.
    ''' </summary>
    Friend Shared Sub ScriviLog(ByVal message As String, tipo As EventLogEntryType)
        Try
            Dim logSource As String = "GarrinixMSSQL"
            Dim logName As String = "Application"
            Dim logPriority As EventLogEntryType = tipo

            Dim registroEventi As New EventLog
            If Not EventLog.SourceExists(logSource) Then
                EventLog.CreateEventSource(logSource, logName)
            End If
            registroEventi.Source = logSource

            ' Same length cap as the public overload, so both overloads accept the same messages.
            If message.Length > 32765 Then
                message = Left(message, 32765)
            End If
            registroEventi.WriteEntry(message, logPriority)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends a row to the Logs table of the database behind passaA. Autore combines machine name,
    ''' Windows user and key, separated by spaces. A failed connection, insert or save is swallowed,
    ''' so the caller never learns whether the row was written.
    ''' </summary>
    Public Sub ScriviLogDB(ByVal passaA As String, ByVal descrizione As String, ByVal tipo As String)
        Try
            ' Reuses or rebuilds the shared main context; other pending changes already tracked by
            ' a reused context are saved together with this row by SaveChanges.
            SetModelConnection(passaA)

            ' CreateObject on the ObjectSet builds the entity type that the context expects,
            ' instead of a bare New.
            Dim regitroLog = Me.model.Logs.CreateObject
            regitroLog.Descrizione = descrizione
            regitroLog.Tipo = tipo
            regitroLog.Data = Now
            regitroLog.Autore = System.Environment.MachineName & " " & System.Environment.UserName & " " & passaA

            ' AddObject only marks the row as Added; nothing reaches the database until
            ' SaveChanges.
            Me.model.Logs.AddObject(regitroLog)

            'save the changes to the database
            Dim result = model.SaveChanges()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds or reuses the main Entity Framework context for a key. Reuse needs a live context,
    ''' the same key and less than one second since the last use; each reuse moves the timestamp
    ''' forward. With calls at 0, 0.6 and 1.4 seconds for one key the context is reused twice,
    ''' because each gap is under a second; a call at 3.0 seconds, or with another key, disposes it
    ''' and builds a new one from the config.
    ''' </summary>
    Friend Sub SetModelConnection(ByVal passaA As String)
        Try
            If Not model Is Nothing Then
                If passaA = modelpassaaPrec And Now().Subtract(modelpassaaOra).TotalSeconds < 1 Then
                    modelpassaaOra = Now()
                    Exit Sub
                Else
                    ' Disposing closes the old connection; entities read earlier through it can no
                    ' longer lazy-load or be saved, so callers must not keep them across calls
                    ' that may switch keys.
                    model.Dispose()
                    model = Nothing
                End If
            End If

            ' Key and time are recorded before the lookup. If the build then fails, model stays
            ' Nothing and the next call rebuilds, because the reuse test also requires a live
            ' context.
            modelpassaaPrec = passaA
            modelpassaaOra = Now()

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim errore As String
            ' Returns False with a message in errore when the key is missing or the file cannot be
            ' read; the locals stay Nothing in that case.
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                ' The config message becomes this exception's text, and the outer catch prefixes
                ' it once more.
                Throw New Exception(errore)
            End If

            'build the new connection string
            Dim builder As New EntityConnectionStringBuilder

            'Set the provider name.
            builder.Provider = "System.Data.SqlClient"

            'Set the Metadata location.
            builder.Metadata = "res://*/GARRINIX.ModelGarrinix.csdl|res://*/GARRINIX.ModelGarrinix.ssdl|res://*/GARRINIX.ModelGarrinix.msl"

            'Set the provider-specific connection string.
            builder.ProviderConnectionString = "Data Source=" & datasource & ";Initial Catalog=" & catalog & ";"

            ' Only the exact string "1" selects Windows authentication; "0", an empty value or any
            ' other text adds the stored user and password instead.
            If integratedSecurity = "1" Then
                builder.ProviderConnectionString &= "Integrated Security=True;MultipleActiveResultSets=True;"
            Else
                builder.ProviderConnectionString &= "User ID=" & databaseUser & ";" & _
                "Password=" & databasePassword & ";MultipleActiveResultSets=True;"
            End If

            'create a new Entity connection
            Dim conn As New EntityConnection(builder.ConnectionString)

            'create the new ObjectContext
            model = New GARRINIXEntities(conn)

            'create the opposite sqlserver connectionstring
            Dim SqlBuilder As New SqlConnectionStringBuilder
            ' MARS is on in both strings, so several open readers can share one connection; the
            ' builder also quotes values that contain special characters.
            SqlBuilder.MultipleActiveResultSets = True
            SqlBuilder.DataSource = datasource
            SqlBuilder.InitialCatalog = catalog
            SqlBuilder.UserID = databaseUser
            SqlBuilder.Password = databasePassword
            ' Built after the context, so this string changes only when the whole rebuild has
            ' succeeded.
            modelConnectionString = SqlBuilder.ToString

        Catch ex As Exception
            ' Every failure, the config error included, reaches the caller as a plain Exception
            ' with this prefix; only the message text is carried over and no inner exception is
            ' attached.
            Throw New Exception("Errore nell'istanza del modello: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same build-or-reuse logic as SetModelConnection for the catalog model, with its own key,
    ''' timestamp and fields, plus a guard against an empty key.
    ''' </summary>
    Friend Sub SetCatalogoConnection(ByVal idCatalogo As String)
        Try
            ' An empty key would select config entries whose pass attribute is empty, the entries
            ' AggiungiMSSQLPassaASectionFileConfig uses as a template, so it is refused here
            ' before any lookup.
            If idCatalogo = "" Then
                Throw New Exception("Impossibile avere pass vuoto in garrinix.config per un db GARRINIX-CAT")
            End If
            If Not modelCatalogo Is Nothing Then
                If idCatalogo = modelCatalogopassaaPrec And Now().Subtract(modelCatalogopassaaOra).TotalSeconds < 1 Then
                    modelCatalogopassaaOra = Now()
                    Exit Sub
                Else
                    modelCatalogo.Dispose()
                    modelCatalogo = Nothing
                End If
            End If

            modelCatalogopassaaPrec = idCatalogo
            modelCatalogopassaaOra = Now()

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim errore As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(idCatalogo, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                ' Turns the generic lookup error into one naming the catalog. "...: PassaA
                ' inesistente" becomes "...: Catalogo inesistente 'X'" when the id is X; other
                ' messages pass through unchanged.
                If errore.Contains("PassaA inesistente") Then
                    errore = errore.Replace("PassaA inesistente", "Catalogo inesistente")
                    errore &= " '" & idCatalogo & "'"
                End If
                Throw New Exception(errore)
            End If

            'build the new connection string
            Dim builder As New EntityConnectionStringBuilder

            'Set the provider name.
            builder.Provider = "System.Data.SqlClient"

            'Set the Metadata location.
            builder.Metadata = "res://*/GARRINIX-CAT.ModelCatalogo.csdl|res://*/GARRINIX-CAT.ModelCatalogo.ssdl|res://*/GARRINIX-CAT.ModelCatalogo.msl"

            'Set the provider-specific connection string.
            builder.ProviderConnectionString = "Data Source=" & datasource & ";Initial Catalog=" & catalog & ";"

            ' As in SetModelConnection, only "1" means Windows authentication.
            If integratedSecurity = "1" Then
                builder.ProviderConnectionString &= "Integrated Security=True;MultipleActiveResultSets=True;"
            Else
                builder.ProviderConnectionString &= "User ID=" & databaseUser & ";" & _
                "Password=" & databasePassword & ";MultipleActiveResultSets=True;"
            End If

            'create a new Entity connection
            Dim conn As New EntityConnection(builder.ConnectionString)

            'create the new ObjectContext
            modelCatalogo = New EntitiesCatalogo(conn)

            'create the opposite sqlserver connectionstring
            Dim SqlBuilder As New SqlConnectionStringBuilder
            SqlBuilder.MultipleActiveResultSets = True
            SqlBuilder.DataSource = datasource
            SqlBuilder.InitialCatalog = catalog
            SqlBuilder.UserID = databaseUser
            SqlBuilder.Password = databasePassword
            ' Set only after the context has been built, so a failed build leaves the previous
            ' string in place.
            modelCatalogoConnectionString = SqlBuilder.ToString

        Catch ex As Exception
            ' The message prefix tells catalog failures apart from those of the other three
            ' models.
            Throw New Exception("Errore nell'istanza del modelCatalogo: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Build-or-reuse for the BTR model, with the same one-second rule. Unlike the catalog and BDF
    ''' variants it accepts an empty key, so "" resolves to the empty-pass entries of the config.
    ''' </summary>
    Friend Sub SetBTRConnection(ByVal idGarrinixBTR As String)
        Try
            If Not modelBTR Is Nothing Then
                If idGarrinixBTR = modelBTRpassaaPrec And Now().Subtract(modelBTRpassaaOra).TotalSeconds < 1 Then
                    modelBTRpassaaOra = Now()
                    Exit Sub
                Else
                    modelBTR.Dispose()
                    modelBTR = Nothing
                End If
            End If

            modelBTRpassaaPrec = idGarrinixBTR
            modelBTRpassaaOra = Now()

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim errore As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(idGarrinixBTR, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                If errore.Contains("PassaA inesistente") Then
                    ' The rewritten message names the BTR database and appends the id in quotes,
                    ' so the event log shows which key failed.
                    errore = errore.Replace("PassaA inesistente", "GarrinixBTR inesistente")
                    errore &= " '" & idGarrinixBTR & "'"
                End If
                Throw New Exception(errore)
            End If

            'build the new connection string
            Dim builder As New EntityConnectionStringBuilder

            'Set the provider name.
            builder.Provider = "System.Data.SqlClient"

            'Set the Metadata location.
            ' The four CALDELIX entity types (namespace ModelGarrinixCALDELIX) have a conceptual schema of their own.
            builder.Metadata = "res://*/GARRINIX-BTR.ModelGarrinixBTR.csdl|res://*/GARRINIX-BTR.ModelGarrinixBTR.ssdl|res://*/GARRINIX-BTR.ModelGarrinixBTR.msl|res://*/GARRINIX-BTR.ModelGarrinixCALDELIX.csdl"

            'Set the provider-specific connection string.
            builder.ProviderConnectionString = "Data Source=" & datasource & ";Initial Catalog=" & catalog & ";"

            ' As in the other builders, only "1" means Windows authentication.
            If integratedSecurity = "1" Then
                builder.ProviderConnectionString &= "Integrated Security=True;MultipleActiveResultSets=True;"
            Else
                builder.ProviderConnectionString &= "User ID=" & databaseUser & ";" & _
                "Password=" & databasePassword & ";MultipleActiveResultSets=True;"
            End If

            'create a new Entity connection
            Dim conn As New EntityConnection(builder.ConnectionString)

            'create the new ObjectContext
            modelBTR = New EntitiesIATROSBTR(conn)

            'create the opposite sqlserver connectionstring
            Dim SqlBuilder As New SqlConnectionStringBuilder
            SqlBuilder.MultipleActiveResultSets = True
            SqlBuilder.DataSource = datasource
            SqlBuilder.InitialCatalog = catalog
            SqlBuilder.UserID = databaseUser
            SqlBuilder.Password = databasePassword
            ' The SqlClient form is what ImpostaVersioneDBminimaSuTabellaConfig passes to its
            ' SqlDataAdapter.
            modelBTRConnectionString = SqlBuilder.ToString

        Catch ex As Exception
            Throw New Exception("Errore nell'istanza del modelBTR: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Build-or-reuse for the BDF model under the same one-second rule; an empty key is refused
    ''' first.
    ''' </summary>
    Friend Sub SetBDFConnection(ByVal idGarrinixBDF As String)
        Try
            If idGarrinixBDF = "" Then
                Throw New Exception("Impossibile avere pass vuoto in garrinix.config per un db GARRINIX-BDF")
            End If
            If Not modelBDF Is Nothing Then
                If idGarrinixBDF = modelBDFpassaaPrec And Now().Subtract(modelBDFpassaaOra).TotalSeconds < 1 Then
                    modelBDFpassaaOra = Now()
                    Exit Sub
                Else
                    modelBDF.Dispose()
                    modelBDF = Nothing
                End If
            End If

            modelBDFpassaaPrec = idGarrinixBDF
            modelBDFpassaaOra = Now()

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim errore As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(idGarrinixBDF, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                If errore.Contains("PassaA inesistente") Then
                    ' Rewrites the generic missing-key message so it names the BDF database and
                    ' ends with the id in quotes.
                    errore = errore.Replace("PassaA inesistente", "GarrinixBDF inesistente")
                    errore &= " '" & idGarrinixBDF & "'"
                End If
                Throw New Exception(errore)
            End If

            'build the new connection string
            Dim builder As New EntityConnectionStringBuilder

            'Set the provider name.
            builder.Provider = "System.Data.SqlClient"

            'Set the Metadata location.
            builder.Metadata = "res://*/GARRINIX-BDF.ModelGarrinixBDF.csdl|res://*/GARRINIX-BDF.ModelGarrinixBDF.ssdl|res://*/GARRINIX-BDF.ModelGarrinixBDF.msl"

            'Set the provider-specific connection string.
            builder.ProviderConnectionString = "Data Source=" & datasource & ";Initial Catalog=" & catalog & ";"

            If integratedSecurity = "1" Then
                builder.ProviderConnectionString &= "Integrated Security=True;MultipleActiveResultSets=True;"
            Else
                builder.ProviderConnectionString &= "User ID=" & databaseUser & ";" & _
                "Password=" & databasePassword & ";MultipleActiveResultSets=True;"
            End If

            'create a new Entity connection
            Dim conn As New EntityConnection(builder.ConnectionString)

            'create the new ObjectContext
            modelBDF = New EntitiesGarrinixBDF(conn)

            'create the opposite sqlserver connectionstring
            Dim SqlBuilder As New SqlConnectionStringBuilder
            SqlBuilder.MultipleActiveResultSets = True
            SqlBuilder.DataSource = datasource
            SqlBuilder.InitialCatalog = catalog
            SqlBuilder.UserID = databaseUser
            SqlBuilder.Password = databasePassword
            ' Like the other three builders, this keeps the previous value when the rebuild fails
            ' earlier.
            modelBDFConnectionString = SqlBuilder.ToString

        Catch ex As Exception
            Throw New Exception("Errore nell'istanza del modelBDF: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the root of sPath in DriveLetter and returns True; "D:\Backup\x" gives "D:\". UNC paths
    ''' starting with "\\" return False at once. A relative path is resolved against the current
    ''' directory, so the current drive's root comes back.
    ''' </summary>
    Public Function GetDriveLetterFromPath(ByVal sPath As String, ByRef DriveLetter As String) As Boolean
        Try
            ' A path shorter than two characters makes Substring throw; the exception is ignored
            ' and the path goes on to the DirectoryInfo check.
            If sPath.Substring(0, 2) = "\\" Then
                Return (False)
            End If
        Catch ex As Exception
        End Try

        Dim dirInfo As DirectoryInfo

        Try
            dirInfo = New IO.DirectoryInfo(sPath)

            ' Root.Name keeps the trailing backslash, the form that DriveInfo accepts in
            ' convertPathToUNC and PathIsLocal.
            DriveLetter = dirInfo.Root.Name
        Catch pathNotFoundEx As DirectoryNotFoundException
            Return (False)
        Catch ex As Exception
            ' Other errors, such as invalid path characters, are logged with the input path and
            ' reported as False rather than thrown.
            ScriviLog("GetDriveLetterFromPath: errore imprevisto. Parametri: " & sPath, EventLogEntryType.Error)

            Return (False)
        End Try

        Return (True)
    End Function

    ''' <summary>
    ''' Joins two path pieces with exactly one backslash. "\\srv\share\" and "\dir\f.bak" give
    ''' "\\srv\share\dir\f.bak". All trailing backslashes are trimmed from path1, but only one
    ''' leading backslash is removed from path2.
    ''' </summary>
    Public Function fixPath(ByVal path1 As String, ByVal path2 As String) As String
        If path1.EndsWith("\") Then path1 = path1.TrimEnd("\")

        If path2.StartsWith("\") Then path2 = path2.Substring(1)

        'Uniamo path1 e path2 ristabilendo il "\" tra i due
        Return path1 & "\" & path2
    End Function

    ''' <summary>
    ''' Replaces a mapped network drive letter with its UNC share and returns the input unchanged
    ''' otherwise: local, removable, unready or UNC paths, and any failure. With Z: mapped to
    ''' \\srv\share, "Z:\dati" becomes "\\srv\share\dati".
    ''' </summary>
    Public Function convertPathToUNC(ByVal sPath As String) As String
        Dim sDriveLetter As String = ""
        Dim sUNCPath As String = ""

        Dim convertedUNCPath As String = sPath
        Try
            If GetDriveLetterFromPath(sPath, sDriveLetter) Then
                Dim volDriver As DriveInfo = New DriveInfo(sDriveLetter)

                ' Only a network drive that is ready is converted; for any other drive type the
                ' path already means the same thing to every process on this machine.
                If volDriver.DriveType() = System.IO.DriveType.Network AndAlso volDriver.IsReady Then
                    'Converto solo se il volume esiste e se è un'unità di rete
                    If convertNetworkDriveLetterToUNC(sDriveLetter, sUNCPath) Then
                        Dim sDirInfo As DirectoryInfo = New DirectoryInfo(sPath)

                        ' DirectoryInfo makes the path absolute first; Substring(2) then drops the
                        ' drive prefix. "Z:\dati" leaves "\dati", which fixPath appends to the
                        ' share.
                        convertedUNCPath = fixPath(sUNCPath, sDirInfo.FullName.Substring(2))
                    End If
                End If
            End If
        Catch ex As Exception
            ScriviLog("convertPathToUNC: errore imprevisto." & ex.Message, EventLogEntryType.Error)
        End Try

        Return (convertedUNCPath)
    End Function

    ''' <summary>
    ''' Asks the system's net.exe for the mapping of one drive and reads the UNC path from its
    ''' output. Returns False for non-network drives, a missing net.exe, or output without the
    ''' expected second line; exceptions are logged and also end in False.
    ''' </summary>
    Friend Function convertNetworkDriveLetterToUNC(ByVal DriveLetter As String, ByRef UNCPath As String) As Boolean
        Dim o_rVal As Boolean = False
        Dim oDI As IO.DriveInfo = Nothing

        Dim netPath As String
        Dim netArgs As String
        Dim netResult As String
        Dim oProc As Process
        Dim nRc As Integer
        Dim aLines() As String
        Dim nPid As Integer

        Try
            oDI = New IO.DriveInfo(DriveLetter)
            ' Drives that are not network drives have no share to look up, so the external process
            ' is not started.
            If oDI.DriveType <> DriveType.Network Then Return o_rVal

            ' Uses the full path from the Windows system folder rather than a bare name, so the
            ' command does not depend on the PATH variable.
            netPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.System), "net.exe")
            If IO.File.Exists(netPath) = False Then Return o_rVal

            ' Name is like "Z:\"; its first two characters give the arguments "use Z:".
            netArgs = String.Format("use {0}", oDI.Name.Substring(0, 2))

            oProc = New Process
            With oProc.StartInfo
                .RedirectStandardOutput = True
                .UseShellExecute = False
                .FileName = netPath
                .Arguments = netArgs
                .CreateNoWindow = True
            End With

            oProc.Start()

            ' Output is read to the end before WaitForExit; waiting first could block forever once
            ' the child fills the redirected pipe.
            netResult = oProc.StandardOutput.ReadToEnd
            nPid = oProc.Id
            oProc.WaitForExit()

            nRc = -1
            If oProc.HasExited Then
                nRc = oProc.ExitCode
            End If

            ' Splits on line breaks into at most 20 non-empty pieces, so blank lines do not shift
            ' the index used below.
            aLines = netResult.Split(vbNewLine, 20, StringSplitOptions.RemoveEmptyEntries)

            ' Only the second non-empty line is examined, and it must contain a double backslash
            ' after its first character. The UNC path is taken from character 20 to the end of the
            ' line; fewer than two lines makes the index throw, which the catch turns into False.
            If aLines(1).LastIndexOf("\\") > 0 Then
                UNCPath = aLines(1).Substring(20)

                Return (True)
            End If
        Catch ex As Exception
            ScriviLog("Errore durante la conversione del DriveMapping in UNC", EventLogEntryType.Error)
        End Try

        Return (o_rVal)
    End Function

    ''' <summary>
    ''' Puts the label in VolumeName only for a ready removable drive. Any other existing drive also
    ''' returns True and leaves VolumeName unchanged, so True means the check ran without error, not
    ''' that a label was found.
    ''' </summary>
    Public Function GetUSBVolumeName(ByVal DriveLetter As String, ByRef VolumeName As String) As Boolean
        Dim oDI As IO.DriveInfo = Nothing

        Try
            oDI = New IO.DriveInfo(DriveLetter)
            If oDI.DriveType = DriveType.Removable AndAlso oDI.IsReady Then
                VolumeName = oDI.VolumeLabel
            End If
        Catch ex As DriveNotFoundException
            ' DriveInfo's ToString gives its drive name, so the warning names the volume that
            ' could not be found.
            ScriviLog(String.Format("Volume {0} inesistente", oDI), EventLogEntryType.Warning)
            Return (False)
        Catch ex As Exception
            Return (False)
        End Try

        Return (True)
    End Function

    ''' <summary>
    ''' Looks for the drive letter of a ready removable drive with this label and returns True only
    ''' when exactly one drive matches. With two matches DriveLetter holds the later one but the
    ''' result is False; an exception stops the scan and the matches counted so far decide the
    ''' result.
    ''' </summary>
    Public Function GetDriveLetterFromVolumeName(ByVal VolumeName As String, ByRef DriveLetter As String) As Boolean
        Dim oAllDrives As System.Collections.ObjectModel.ReadOnlyCollection(Of System.IO.DriveInfo)
        Dim nCounter As Byte = 0

        Try
            oAllDrives = My.Computer.FileSystem.Drives

            For Each oDriver As System.IO.DriveInfo In oAllDrives

                Dim i_folder As System.IO.DirectoryInfo
                i_folder = oDriver.RootDirectory

                ' IsReady is checked before VolumeLabel, because reading the label of a drive
                ' without media throws.
                If oDriver.DriveType() = System.IO.DriveType.Removable AndAlso oDriver.IsReady AndAlso oDriver.VolumeLabel = VolumeName Then
                    DriveLetter = oDriver.Name
                    nCounter += 1
                End If
            Next
        Catch ex As Exception
        End Try

        Return (nCounter = 1)
    End Function

    ''' <summary>
    ''' Reads the config folder from the GarrinixMSSQLConfigDir value under HKLM. If the first key
    ''' is missing it tries the same path under Wow6432Node, where a 32-bit install's keys are kept
    ''' on 64-bit Windows. A missing key or value throws.
    ''' </summary>
    Public Function CartellaDaRegistro() As String
        Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Alvatro\Garrinix_xp\Cartelle")
        If regKey Is Nothing Then
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Alvatro\Garrinix_xp\Cartelle")
        End If
        If regKey Is Nothing Then Throw New Exception("Manca la voce di Registro GarrinixMSSQLConfigDir. Impossibile connettersi al database MSSQL.")

        ' GetValue returns Object; the value is converted to String implicitly, and a missing
        ' value gives Nothing, which the next check turns into an exception.
        Dim cartella As String = regKey.GetValue("GarrinixMSSQLConfigDir")
        If cartella Is Nothing Then
            Throw New Exception("Manca la voce di Registro GarrinixMSSQLConfigDir. Impossibile connettersi al database MSSQL.")
        End If
        regKey.Close()
        Return cartella
    End Function

    ''' <summary>
    ''' The config file is always "Garrinix.config" directly in the registry folder; the method
    ''' throws instead of returning a path that does not exist.
    ''' </summary>
    Private Function TrovaFileConfig() As String
        Dim filenameConfig As String = CartellaDaRegistro() & "\Garrinix.config"
        If Not File.Exists(filenameConfig) Then Throw New Exception("Manca il file Garrinix.config in " & CartellaDaRegistro())
        Return filenameConfig
    End Function
    ''' <summary>
    ''' Returns the parsed config whichever way it is stored. It first treats the whole file as
    ''' Base64 of an XML document; if decoding or parsing fails, it loads the file as plain XML, and
    ''' errors from that second attempt reach the caller.
    ''' </summary>
    Friend Function ApriFileConfig() As XDocument
        'leggiamo il file cifrato (se la cifratura è attiva)
        Dim filenameConfig As String = TrovaFileConfig()
        Try
            Dim stringBase64 As String = System.IO.File.ReadAllText(filenameConfig)
            Dim byteDatiCifrati As Byte() = Convert.FromBase64String(stringBase64)
            ' Decodifica bytes a stringa
            Using mem As New MemoryStream(byteDatiCifrati)
                Using reader As New XmlTextReader(mem)
                    ' With no resolver, DTDs and external references in the decoded document are
                    ' not fetched while it is parsed.
                    reader.XmlResolver = Nothing
                    Return XDocument.Load(reader)
                End Using
            End Using
        Catch ex As Exception
            ' Plain XML is the form a hand-edited file has; ChiudiFileConfig turns it into Base64
            ' on the next write.
            Return XDocument.Load(filenameConfig)
        End Try
    End Function

    ''' <summary>
    ''' Overwrites Garrinix.config with the Base64 of the whole document. A file that was plain XML
    ''' therefore becomes Base64 after its first write.
    ''' </summary>
    Friend Sub ChiudiFileConfig(ByVal doc As XDocument)
        ' The path is looked up again from the registry, so the file written is the one
        ' ApriFileConfig would open next.
        Dim filenameConfig As String = TrovaFileConfig()

        Dim stringBase64 As String
        Dim mem As New MemoryStream
        Dim writer As XmlTextWriter

        Using mem
            writer = New XmlTextWriter(mem, Encoding.UTF8)
            doc.Save(writer)
            ' The writer is flushed and closed before ToArray so every buffered byte is in the
            ' stream; MemoryStream.ToArray still works after the stream has been closed.
            writer.Flush()
            writer.Close()
            Dim DatiCifrati As Byte() = mem.ToArray ' non ancora cifrato
            stringBase64 = Convert.ToBase64String(DatiCifrati)
        End Using
        ' WriteAllText replaces the whole file, so every writer must start from a document that
        ' ApriFileConfig has just read, or entries it lacks are lost.
        System.IO.File.WriteAllText(filenameConfig, stringBase64)
    End Sub
    ''' <summary>
    ''' Writes an indented, readable copy as "Garrinix.config.sprotetto.xml" beside the original,
    ''' including every value such as DatabasePassword.
    ''' </summary>
    Public Function SalvaFileConfigSprotetto(ByRef errore As String) As Boolean
        Try
            ' Reads through ApriFileConfig, so both the Base64 and the plain form produce the same
            ' readable output.
            Dim doc = ApriFileConfig()

            Dim filenameConfig As String = TrovaFileConfig()
            ' The copy goes beside the original, for example "…\Garrinix.config.sprotetto.xml".
            filenameConfig &= ".sprotetto.xml"

            Dim mem As New MemoryStream
            Dim writer As XmlTextWriter

            Using mem
                writer = New XmlTextWriter(mem, Encoding.UTF8)
                writer.Formatting = Formatting.Indented
                ' Four-space indentation and one element per line make the copy easy to read and
                ' edit.
                writer.Indentation = 4
                doc.Save(writer)

                writer.Flush()
                Dim DatiNonCifrati As Byte() = mem.ToArray
                File.WriteAllBytes(filenameConfig, DatiNonCifrati)

            End Using

            ' A VB function that leaves through the catch without a Return gives the Boolean
            ' default, so every failure here returns False with errore set.
            Return True
        Catch ex As Exception
            errore = "ERRORE in scrittura sul file Garrinix.config.sprotetto: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Fills five connection values for a key and returns True, or returns False with errore set. A
    ''' key starting with "ds=" is parsed inline; any other key is looked up among the conf/el
    ''' elements of the config file by their pass attribute, one element per setting name.
    ''' </summary>
    Public Function LeggiConfigurazioneDaFile(ByVal passaA As String, _
                                ByRef datasource As String, _
                                ByRef catalog As String, _
                                ByRef integratedSecurity As String, _
                                ByRef databaseUser As String, _
                                ByRef databasePassword As String, _
                                ByRef errore As String) As Boolean
        Try

            ' Inline form, four ';'-separated parts read only by position, with the text after
            ' each first '=' taken as the value. "ds=srv1;c=dbA;u=usr;p=pw" gives srv1, dbA, usr
            ' and pw; integrated security is always "0", and fewer than four parts makes the index
            ' throw and return False.
            If passaA.StartsWith("ds=") Then
                Dim parti As String() = passaA.Split(";"c)

                datasource = parti(0).Split("="c)(1)
                catalog = parti(1).Split("="c)(1)
                integratedSecurity = "0"
                databaseUser = parti(2).Split("="c)(1)
                databasePassword = parti(3).Split("="c)(1)
            Else
                Dim doc As XDocument
                ' The parsed document is reused while lookups come less than a second apart, and
                ' each reuse pushes the window forward. Writers such as ScriviConfigurazioneSuFile
                ' do not touch this cache, so a lookup within a second of a write can still see
                ' the values read before it.
                If DateTime.Now.Subtract(FileConfigCacheTime).TotalSeconds < 1 Then
                    doc = FileConfigCache
                    FileConfigCacheTime = DateTime.Now
                Else
                    doc = ApriFileConfig()
                    FileConfigCache = doc
                    FileConfigCacheTime = DateTime.Now
                End If

                'Creo gli XName per gli elementi
                Dim nspace As XNamespace = XNamespace.Get("")
                Dim elementConf As XName = nspace.GetName("conf")
                Dim elementEl As XName = nspace.GetName("el")

                ' This only proves that some element carries the key. The comparison turns the
                ' attribute into a String, so an element without a pass attribute compares equal
                ' to an empty key, because VB treats Nothing and "" as equal.
                Dim el As XElement = doc.Elements(elementConf).Elements(elementEl) _
                                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA)
                If el Is Nothing Then
                    ' The generic text "PassaA inesistente" is what the Set*Connection methods
                    ' search for and rewrite into a model-specific message.
                    Throw New Exception("PassaA inesistente")
                End If
                ' Each setting is searched on its own and the first match wins, so duplicates
                ' after it are ignored. A missing setting makes .Attribute run on Nothing, and the
                ' NullReferenceException becomes a False return.
                datasource = doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "Datasource").Attribute("value")
                catalog = doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "Catalog").Attribute("value")
                integratedSecurity = doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "IntegratedSecurity").Attribute("value")
                databaseUser = doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "DatabaseUser").Attribute("value")
                databasePassword = doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "DatabasePassword").Attribute("value")
            End If

            Return True
        Catch ex As Exception
            ' Falls off the end without a Return, so the function returns False; the ByRef values
            ' assigned before the failure keep those values.
            errore = "ERRORE LeggiConfigurazioneDaFile in lettura del file Garrinix.config: " & ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the five settings of a key that already exists. Missing settings are not created.
    ''' The ByRef parameters are only read, and the whole file is rewritten as Base64.
    ''' </summary>
    Public Function ScriviConfigurazioneSuFile(ByVal passaA As String, _
                                ByRef datasource As String, _
                                ByRef catalog As String, _
                                ByRef integratedSecurity As String, _
                                ByRef databaseUser As String, _
                                ByRef databasePassword As String, _
                                ByRef errore As String) As Boolean
        Try
            ' Opens the file afresh instead of using the lookup cache, so the update starts from
            ' what is on disk now.
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")
            Dim elementEl As XName = nspace.GetName("el")

            ' Each of the five lines searches and updates on its own. If the third setting is
            ' missing, the first two changes exist only in memory and are dropped, because
            ' ChiudiFileConfig is never reached and the file stays as it was.
            doc.Elements(elementConf).Elements(elementEl).FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "Datasource").SetAttributeValue("value", datasource)
            doc.Elements(elementConf).Elements(elementEl).FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "Catalog").SetAttributeValue("value", catalog)
            doc.Elements(elementConf).Elements(elementEl).FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "IntegratedSecurity").SetAttributeValue("value", integratedSecurity)
            doc.Elements(elementConf).Elements(elementEl).FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "DatabaseUser").SetAttributeValue("value", databaseUser)
            doc.Elements(elementConf).Elements(elementEl).FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = "DatabasePassword").SetAttributeValue("value", databasePassword)

            ' Only a fully updated document is saved.
            ChiudiFileConfig(doc)

            Return True
        Catch ex As Exception
            errore = "ERRORE ScriviConfigurazioneSuFile in scrittura del file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns every child element of conf as a row, whatever its element name. Each must have
    ''' section, pass, key and value attributes, while descr is optional. A missing required
    ''' attribute returns False, but elementi keeps the rows added before it.
    ''' </summary>
    Public Function LeggiElementiFileConfig(ByRef elementi As Collections.ObjectModel.ObservableCollection(Of GarrinixConfigRow), _
                                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")


            ' Elements() without a name takes all child elements, not only "el".
            Dim q = From p In doc.Elements(elementConf).Elements
                Select p

            ' A new collection replaces whatever the caller passed in, so rows from an earlier
            ' call never mix with these.
            elementi = New Collections.ObjectModel.ObservableCollection(Of GarrinixConfigRow)
            For Each el As XElement In q
                Dim ele As New GarrinixConfigRow
                ele.section = el.Attribute("section").Value.ToString
                ele.pass = el.Attribute("pass").Value.ToString
                ele.key = el.Attribute("key").Value.ToString
                ele.value = el.Attribute("value").Value.ToString
                ' Rows without a descr attribute keep descr unset, which ScriviElementiFileConfig
                ' then writes back as no attribute.
                If el.Attribute("descr") IsNot Nothing Then ele.descr = el.Attribute("descr").Value
                elementi.Add(ele)
            Next

            Return True
        Catch ex As Exception
            errore = "ERRORE in lettura del file Garrinix.config: " & ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Copies section, value and descr from the caller's rows onto the file elements, matching each
    ''' element by key and pass. No element is added or removed, rows with no matching element are
    ''' ignored, and an element with no matching row makes the whole call fail without saving.
    ''' </summary>
    Public Function ScriviElementiFileConfig(ByVal elementi As Collections.ObjectModel.ObservableCollection(Of GarrinixConfigRow), _
                                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")


            Dim q = From p In doc.Elements(elementConf).Elements
                Select p

            For Each el As XElement In q
                ' The first row with the same key and pass wins; no match leaves riga Nothing, and
                ' the next line then throws.
                Dim riga = elementi.Where(Function(ele) ele.key = el.Attribute("key").Value.ToString _
                                                      And ele.pass = el.Attribute("pass").Value.ToString).FirstOrDefault
                el.SetAttributeValue("section", riga.section)
                el.SetAttributeValue("value", riga.value)
                ' In LINQ to XML, SetAttributeValue with Nothing removes the attribute, so a row
                ' with descr unset deletes descr from the file.
                el.SetAttributeValue("descr", riga.descr)
            Next

            ' Saved once after every element has been updated, so a failure partway through
            ' changes nothing on disk.
            ChiudiFileConfig(doc)

            Return True
        Catch ex As Exception
            errore = "ERRORE in scrittura sul file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Reads one value by pass and key straight from the file, without the one-second cache. A
    ''' missing element, or an element without a value attribute, surfaces as a
    ''' NullReferenceException and gets its own message.
    ''' </summary>
    Public Function LeggiElementoFileConfig(ByVal passaA As String, _
                                            ByVal key As String, _
                            ByRef value As String, _
                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")
            Dim elementEl As XName = nspace.GetName("el")

            ' The XAttribute is converted to String on assignment; FirstOrDefault returning
            ' Nothing makes the .Attribute call throw.
            value = doc.Elements(elementConf).Elements(elementEl) _
                .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = key).Attribute("value")

            Return True
        Catch ex As NullReferenceException
            errore = "ERRORE: la sezione e la chiave indicata non esistono: " & passaA & ", " & key
        Catch ex As Exception
            errore = "ERRORE in lettura del file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Sets one existing value and saves the whole file. It never creates an element, and value is
    ''' passed ByRef but only read.
    ''' </summary>
    Public Function ScriviElementoFileConfig(ByVal passaA As String, _
                                            ByVal key As String, _
                            ByRef value As String, _
                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")
            Dim elementEl As XName = nspace.GetName("el")

            ' A missing element or missing value attribute throws NullReferenceException before
            ' ChiudiFileConfig, so the file is not touched.
            doc.Elements(elementConf).Elements(elementEl) _
                .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = key).Attribute("value").Value = value

            ChiudiFileConfig(doc)

            Return True
        Catch ex As NullReferenceException
            errore = "ERRORE: il passaA e la chiave indicata non esistono: " & passaA & ", " & key
        Catch ex As Exception
            errore = "ERRORE in scrittura del file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Adds a new key with the five connection settings to the first conf element, saves the file,
    ''' then copies the values of the empty-key entry into the new settings. If that copy fails, the
    ''' file already holds the new key with empty values and the call returns False.
    ''' </summary>
    Public Function AggiungiMSSQLPassaASectionFileConfig(ByVal passaA As String, ByVal section As String, _
                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")
            Dim elementEl As XName = nspace.GetName("el")

            ' New elements are appended to the first conf element, which is also where every
            ' lookup looks.
            Dim el As XElement = doc.Elements(elementConf).FirstOrDefault
            ' Each setting is checked just before its element is added. If a later setting already
            ' exists the loop throws; the elements added before it stay only in memory, because
            ' the save comes after the loop.
            For Each key As String In {"Datasource", "Catalog", "IntegratedSecurity", "DatabaseUser", "DatabasePassword"}
                If doc.Elements(elementConf).Elements(elementEl) _
                .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = key) Is Nothing Then
                    ' Created with no namespace, matching the empty-namespace names used by every
                    ' lookup in this class.
                    Dim newEL As New XElement("el")
                    newEL.SetAttributeValue("section", section)
                    newEL.SetAttributeValue("pass", passaA)
                    newEL.SetAttributeValue("key", key)
                    newEL.SetAttributeValue("value", "")
                    el.Add(newEL)
                Else
                    Throw New Exception("Errore: il PassaA esiste già!")
                End If
            Next

            ' This save must come first: ScriviConfigurazioneSuFile reopens the file from disk,
            ' and without the new elements its lookups would fail.
            ChiudiFileConfig(doc)

            'Riapertura db temporanea
            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            ' The empty key selects the template entry whose values every new key receives; its
            ' failure message goes straight to errore.
            If LeggiConfigurazioneDaFile("", datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore) = False Then
                Throw New Exception(errore)
            End If
            If ScriviConfigurazioneSuFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore) = False Then
                Throw New Exception(errore)
            End If



            Return True
        Catch ex As Exception
            errore = "ERRORE in scrittura sul file Garrinix.config: " & ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Uses the section "MSSQL", the only section that EnumeraMSSQLPassaAFileConfig lists.
    ''' </summary>
    Public Function AggiungiMSSQLPassaAFileConfig(ByVal passaA As String, _
                            ByRef errore As String) As Boolean
        Return AggiungiMSSQLPassaASectionFileConfig(passaA, "MSSQL", errore)
    End Function

    ''' <summary>
    ''' Removes the five connection settings of a key. If any is missing the call fails and nothing
    ''' is saved; other elements with the same pass but different setting names stay, and the
    ''' section is not checked.
    ''' </summary>
    Public Function RimuoviMSSQLPassaAFileConfig(ByVal passaA As String, _
                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")
            Dim elementEl As XName = nspace.GetName("el")

            Dim el As XElement = doc.Elements(elementConf).FirstOrDefault
            For Each key As String In {"Datasource", "Catalog", "IntegratedSecurity", "DatabaseUser", "DatabasePassword"}
                Dim ele As XElement = doc.Elements(elementConf).Elements(elementEl) _
                .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = key)
                If ele Is Nothing Then
                    Throw New Exception("Errore: PassaA inesistente!")
                Else
                    ' Searches again and removes the first match, so a duplicated setting leaves
                    ' its later copies in the file.
                    doc.Elements(elementConf).Elements(elementEl) _
                    .FirstOrDefault(Function(p) p.Attribute("pass") = passaA And p.Attribute("key") = key).Remove()
                End If
            Next

            ChiudiFileConfig(doc)

            Return True
        Catch ex As Exception
            errore = "ERRORE in scrittura sul file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Collects the distinct pass values of elements whose section is "MSSQL", in the order they
    ''' first appear in the first conf element.
    ''' </summary>
    Public Function EnumeraMSSQLPassaAFileConfig(ByRef elencoPassaA() As String, _
                            ByRef errore As String) As Boolean
        Try
            Dim doc = ApriFileConfig()

            'Creo gli XName per gli elementi
            Dim nspace As XNamespace = XNamespace.Get("")
            Dim elementConf As XName = nspace.GetName("conf")

            Dim el As XElement = doc.Elements(elementConf).FirstOrDefault

            Dim l As New List(Of String)
            ' Nodes also yields comments and text. Such a node cannot be cast to XElement in the
            ' loop, and an element without a section attribute makes .Value throw; either way the
            ' call returns False.
            For Each e As XElement In el.Nodes
                If e.Attributes("section").ElementAtOrDefault(0).Value = "MSSQL" Then
                    Dim pass As String = e.Attributes("pass").ElementAtOrDefault(0).Value
                    ' A key has five elements, so the list check keeps each key only once.
                    If Not l.Contains(pass) Then l.Add(pass)
                End If
            Next
            elencoPassaA = l.ToArray

            Return True
        Catch ex As Exception
            errore = "ERRORE in EnumeraPassaAFileConfig sul file Garrinix.config: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Loads every Config row of the database behind passaA with LINQ to Entities. The rows come
    ''' from the shared context, so changes made to them are saved by that context's next
    ''' SaveChanges.
    ''' </summary>
    Public Function QueryConfigTutti(ByVal passaA As String, ByRef listaConfig As List(Of Config), ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            SetModelConnection(passaA)

            Dim q As IQueryable(Of Config)

            q = From c In model.Config Select c

            listaConfig = q.ToList

            riuscito = True
        Catch ex As Exception
            ' Joins the outer message with up to two levels of inner messages, separated by
            ' spaces. Entity Framework usually puts the SQL Server text in an inner exception, and
            ' the same pattern recurs in most methods below.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("General QueryConfigTutti: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Reads the Valore of the single Config row named nome. No row is still a success with valore
    ''' unchanged, one row sets it, and two or more fail as a duplicate.
    ''' </summary>
    Public Function QueryConfig(ByVal passaA As String, ByVal nome As String, ByRef valore As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            SetModelConnection(passaA)

            Dim sqlCmd As String = "Select * from Config where Nome = {0}"
            ' ExecuteStoreQuery sends {0} as a parameter rather than pasting the name into the
            ' SQL; a Nothing name is sent as "".
            Dim elenco = model.ExecuteStoreQuery(Of Config)(sqlCmd, If(nome, "")).ToList

            ' Callers cannot tell "not found" from "found" by the return value alone, only by
            ' whether valore changed.
            If elenco.Count = 1 Then
                valore = elenco.First.Valore
                riuscito = True
            ElseIf elenco.Count = 0 Then
                riuscito = True
            Else
                Throw New Exception("Attenzione! Il parametro è multiplo: " & nome)
            End If
        Catch ex As Exception
            errore = "General QueryConfig: nome=" & nome & "      " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Same lookup as QueryConfig, also returning the row's Data timestamp; a missing row leaves
    ''' both outputs unchanged.
    ''' </summary>
    Public Function QueryConfigConData(ByVal passaA As String, ByVal nome As String, ByRef valore As String, ByRef data As DateTime, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            SetModelConnection(passaA)

            Dim sqlCmd As String = "Select * from Config where Nome = {0}"
            Dim elenco = model.ExecuteStoreQuery(Of Config)(sqlCmd, If(nome, "")).ToList

            If elenco.Count = 1 Then
                valore = elenco.First.Valore
                data = elenco.First.Data
                riuscito = True
            ElseIf elenco.Count = 0 Then
                riuscito = True
            Else
                Throw New Exception("Attenzione! Il parametro è multiplo: " & nome)
            End If
        Catch ex As Exception
            errore = "General QueryConfigConData: nome=" & nome & "      " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Inserts or updates the Config row named nome and saves it. An update changes Valore, Data
    ''' and Autore but keeps the stored Descrizione; an insert also stores descrizione. Exactly one
    ''' affected row counts as success.
    ''' </summary>
    Public Function ScriviConfig(ByVal passaA As String, ByVal nome As String, ByVal valore As String, ByVal descrizione As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            SetModelConnection(passaA)

            Dim cfgNomeVal = nome
            Dim q As IQueryable(Of Config)
            q = From c In model.Config Where c.Nome = cfgNomeVal Select c

            ' Count and each First run the query again, but the context returns the same tracked
            ' object every time, so all three assignments land on one entity.
            If q.Count = 1 Then
                q.First.Valore = valore
                q.First.Data = Now
                q.First.Autore = System.Environment.MachineName & " " & System.Environment.UserName & " " & passaA
            ElseIf q.Count = 0 Then
                Dim inserisci As New Config
                inserisci.Nome = cfgNomeVal
                inserisci.Valore = valore
                inserisci.Descrizione = descrizione
                inserisci.Data = Now
                inserisci.Autore = System.Environment.MachineName & " " & System.Environment.UserName & " " & passaA
                model.Config.AddObject(inserisci)
            Else
                Throw New Exception("Attenzione! Il parametro è doppio: " & cfgNomeVal)
            End If

            ' SaveChanges also saves any other changes pending in the shared context, and those
            ' raise the count above 1, which this check reports as a failure.
            Dim result As Integer = model.SaveChanges
            If result = 1 Then
                riuscito = True
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("General ScriviConfig: " & errore)
        End Try

        Return riuscito
    End Function


    ''' <summary>
    ''' Copies the embedded resource "Garrinix.MSSQL." + nomeScript into the temp\SQLScript folder
    ''' under the registry config folder, creating it if needed, and returns the copy's path.
    ''' </summary>
    Public Function EstraiScriptSQL(nomeScript As String) As String
        Dim nspace As System.Reflection.Assembly
        Dim s As System.IO.Stream
        Dim f As FileStream
        ' A separate instance is created only to call CartellaDaRegistro, so none of this object's
        ' connection state is touched.
        Dim istanzaGenerale As New General
        Dim cartellaTemp As String = istanzaGenerale.CartellaDaRegistro & "\temp\SQLScript\"
        If Not IO.Directory.Exists(cartellaTemp) Then
            IO.Directory.CreateDirectory(cartellaTemp)
        End If

        nspace = System.Reflection.Assembly.GetExecutingAssembly()
        Dim FileDestinazioneZip As String = cartellaTemp & nomeScript
        ' Resource names are "Garrinix.MSSQL." plus the script name. The copy goes to <config
        ' folder>\temp\SQLScript\.
        s = nspace.GetManifestResourceStream("Garrinix.MSSQL." & nomeScript)
        If s Is Nothing Then
            Throw New Exception("Non esiste lo script di aggiornamento richiesto: " & nomeScript)
        End If

        f = New FileStream(FileDestinazioneZip, FileMode.OpenOrCreate)
        Dim i As Integer
        ' Copies one byte per iteration for Length bytes; manifest resource streams report their
        ' length, so the loop ends exactly at the end of the data.
        For i = 1 To s.Length
            f.WriteByte(CType(s.ReadByte, Byte))
        Next

        f.Close()
        Return FileDestinazioneZip
    End Function

    ''' <summary>
    ''' Checks that the BTR database has both required tables and, if so, writes versioneDBminima
    ''' into the DACVersione Config row. That write goes through the main model with the same key,
    ''' so it lands in whichever database that key names.
    ''' </summary>
    Public Function ImpostaVersioneDBminimaSuTabellaConfig(ByVal passaA_GarrinixBTR As String, ByRef errore As String) As Boolean

        Dim riuscito As Boolean
        Dim sqlok As Boolean
        Try
            SetBTRConnection(passaA_GarrinixBTR)

            'Verifica esistenza tabelle dbDOGE_tblTempNotifiche(v.1.5) e Svafra(v.1.12)
            Dim dt As New DataTable
            Dim sql As String
            ' object_id is unique, so the count can only be 0, 1 or 2, and 2 means both tables
            ' exist.
            sql = "SELECT COUNT(*) FROM sys.objects WHERE object_id = OBJECT_ID(N'dbDOGE_tblTempNotifiche') OR object_id = OBJECT_ID(N'Svafra')"
            Dim da As New SqlDataAdapter(sql, modelBTRConnectionString)
            da.Fill(dt)
            ' The count is compared as trimmed text, so only "2" passes; anything else means an
            ' older database schema.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0).ToString.Trim = "2" Then
                sqlok = True
            End If
            If sqlok = False Then
                Throw New Exception("Mancano le tabelle dbDOGE_tblTempNotifiche e/o Svafra, è necessario aggiornare la base dati")
            End If

            If ScriviConfig(passaA_GarrinixBTR, "DACVersione", versioneDBminima.Trim & ".0.0", "", errore) = False Then
                Throw New Exception(errore)
            End If

            riuscito = True
        Catch ex As Exception
            errore = "ImpostaVersioneDBminimaSuTabellaConfig: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Runs a full SMO backup of the key's catalog into directoryname and returns the file name in
    ''' filenameSenzaPath. Before the backup it reads DACVersione and runs ManutenzioneDatabase,
    ''' which must succeed. The version goes into the file name so that Restore can check it later.
    ''' </summary>
    Public Function Backup(ByVal passaA As String, ByRef directoryname As String, ByRef filenameSenzaPath As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean
        Dim tmpErrore As String

        Try
            Dim smoBackup As Microsoft.SqlServer.Management.Smo.Backup

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rcfile = False Then
                Throw New Exception(tmpErrore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            ' Here anything other than "0", an empty string included, selects Windows
            ' authentication for SMO.
            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            Dim versioneDAC As String = ""
            Try
                ' Closing brackets in the catalog name are doubled so the bracketed name stays
                ' valid. Any failure leaves the version empty and the backup goes on.
                Dim sql As String = "SELECT [Valore] FROM [" & catalog.Replace("]", "]]") & "].[dbo].[Config] where Nome='DACVersione'"
                Dim ds As DataSet = mySrv.ConnectionContext.ExecuteWithResults(sql)
                versioneDAC = ds.Tables(0).Rows(0).Item(0).ToString()
            Catch
            End Try

            ' Maintenance deletes old log rows and clears old XML before the backup, so the backup
            ' already excludes them.
            If ManutenzioneDatabase(passaA, tmpErrore) = False Then
                Throw New Exception("Errore! Manutenzione: " & tmpErrore)
            End If

            filenameSenzaPath = catalog & "_" & versioneDAC & "_" & Now().ToString("yyyyMMdd_HHmmss") & ".bak"

            ' The folder is turned into a UNC path first, so a mapped drive letter is not passed
            ' to the server, which may not have the same mapping.
            Dim filename As String = fixPath(convertPathToUNC(directoryname), filenameSenzaPath)

            Dim saveFilename As Boolean = False
            Dim saveDirectoryname As String = ""
            ' GetTempFileName creates an empty file on every call, even when the direct path is
            ' used.
            Dim tmpFilename As String = My.Computer.FileSystem.GetTempFileName
            ' When SQL Server runs on this machine and the target folder is on the network, the
            ' server writes to a local temp file and this process moves it to the share
            ' afterwards.
            If mySrv.NetName = Environment.MachineName AndAlso PathIsLocal(directoryname) = False Then
                saveFilename = True
                saveDirectoryname = filename
                filename = tmpFilename
            End If

            ' The recovery model is read before the backup and assigned back after it.
            Dim CurrentDb As Microsoft.SqlServer.Management.Smo.Database = mySrv.Databases(catalog)
            Dim iSave As Integer = CurrentDb.DatabaseOptions.RecoveryModel

            smoBackup = New Microsoft.SqlServer.Management.Smo.Backup
            smoBackup.Action = Microsoft.SqlServer.Management.Smo.BackupActionType.Database
            smoBackup.BackupSetDescription = "Full backup of " & catalog
            smoBackup.BackupSetName = catalog & " 2008R2 Backup"
            smoBackup.Database = catalog

            ' The device path is read by the SQL Server service, so it must be reachable from the
            ' server, not only from this process.
            Dim backupDevice As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(filename, Microsoft.SqlServer.Management.Smo.DeviceType.File)
            smoBackup.Devices.Add(backupDevice)
            smoBackup.Incremental = False
            smoBackup.LogTruncation = Microsoft.SqlServer.Management.Smo.BackupTruncateLogType.TruncateOnly

            ' Runs synchronously; a failure throws and skips the steps below, so the recovery
            ' model is not assigned back and the temp file is not moved.
            smoBackup.SqlBackup(mySrv)

            smoBackup.Devices.Remove(backupDevice)

            mySrv.Databases.Item(catalog).DatabaseOptions.RecoveryModel = iSave

            ' File.Move fails if a file with that name already exists at the destination.
            If saveFilename = True Then
                'Mi sposto su un percorso di rete
                File.Move(tmpFilename, saveDirectoryname)
            End If

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL Backup: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' True only for a path on a drive that is not a network drive, removable drives included; UNC
    ''' paths and paths whose root cannot be read give False.
    ''' </summary>
    Private Function PathIsLocal(directoryname As String) As Boolean
        Dim DriveLetter As String = ""

        If directoryname.StartsWith("\\") Then Return False

        If GetDriveLetterFromPath(directoryname, DriveLetter) Then
            Dim volDriver As DriveInfo = New DriveInfo(DriveLetter)

            If volDriver.DriveType() <> DriveType.Network Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Restores the key's catalog from filename over the existing database. The name must have the
    ''' form catalog_version_... .bak, its catalog must match the configured catalog and its version
    ''' must equal the DACVersione the database holds now. The restored files are put where the
    ''' current database keeps its own.
    ''' </summary>
    Public Function Restore(ByVal passaA As String, ByVal filename As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean
        Dim tmpErrore As String

        Try

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rcfile = False Then
                Throw New Exception(tmpErrore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            ' An empty version, left when the Config row cannot be read, then matches only a file
            ' whose second piece is empty.
            Dim versioneDAC As String = ""
            Try
                Dim sql As String = "SELECT [Valore] FROM [" & catalog.Replace("]", "]]") & "].[dbo].[Config] where Nome='DACVersione'"
                Dim ds As DataSet = mySrv.ConnectionContext.ExecuteWithResults(sql)
                versioneDAC = ds.Tables(0).Rows(0).Item(0).ToString()
            Catch
            End Try

            ' Extension check ignores case, so ".BAK" also passes.
            If Path.GetExtension(filename).ToLower <> ".bak" Then Throw New Exception("ERRORE: Il file di backup non ha estensione .bak: " & filename)
            Dim filenameSenzaEstensione As String = Path.GetFileNameWithoutExtension(filename)
            If filenameSenzaEstensione.Contains("_") = False Then Throw New Exception("ERRORE: Il file di backup non contiene informazioni di versione: " & filename)

            Dim arr As String() = filenameSenzaEstensione.Split("_"c)
            If arr(0) <> catalog Then Throw New Exception("ERRORE: Il file di backup (" & filename & ") non corrisponde al database (" & catalog & ")")
            If arr(1) <> versioneDAC Then Throw New Exception("ERRORE: Il file di backup (" & filename & ") non contiene la stessa versione del database (" & versioneDAC & ")")

            ' sp_helpdb with a name returns a second result set listing the database files; single
            ' quotes in the name are doubled to keep the literal intact.
            Dim comandoSql As String = "SP_helpdb '" & catalog.Replace("'", "''") & "'"

            Dim ds1 As DataSet = mySrv.ConnectionContext.ExecuteWithResults(comandoSql)

            Dim dataFile As String
            Dim logFile As String

            ' Column 2 of that list is the physical file name. Row 0 is taken as the data file and
            ' row 1 as the log file, so a database with more files relocates only the first two.
            dataFile = ds1.Tables(1).Rows(0)(2).ToString
            logFile = ds1.Tables(1).Rows(1)(2).ToString

            Dim CurrentDb As Microsoft.SqlServer.Management.Smo.Database = mySrv.Databases(catalog)
            Dim iSave As Integer = CurrentDb.DatabaseOptions.RecoveryModel

            Dim smoRestore As New Microsoft.SqlServer.Management.Smo.Restore
            smoRestore.NoRecovery = False

            Dim backupDevice As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(filename, Microsoft.SqlServer.Management.Smo.DeviceType.File)
            smoRestore.Devices.Add(backupDevice)
            smoRestore.Database = catalog
            ' ReadFileList lists the logical files inside the backup, which are mapped by position
            ' to the current physical paths: row 0 to the data file and row 1 to the log file.
            Dim t As DataTable = smoRestore.ReadFileList(mySrv)
            Dim rows() As DataRow
            rows = t.Select(Nothing)
            Dim DBLogicalName As String = rows(0)("LogicalName").ToString
            Dim LOGLogicalName As String = rows(1)("LogicalName").ToString
            smoRestore.RelocateFiles.Add(New Microsoft.SqlServer.Management.Smo.RelocateFile(DBLogicalName, dataFile))
            smoRestore.RelocateFiles.Add(New Microsoft.SqlServer.Management.Smo.RelocateFile(LOGLogicalName, logFile))
            ' ReplaceDatabase lets the restore overwrite the existing database of that name.
            smoRestore.ReplaceDatabase = True
            smoRestore.SqlRestore(mySrv)
            smoRestore.Devices.Remove(backupDevice)
            mySrv.Databases.Item(catalog).DatabaseOptions.RecoveryModel = iSave

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL Restore: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Attaches the given data and log files as nomeDb on the server named by the key's config; the
    ''' configured catalog is not used. The file paths are opened by the server, so they must be
    ''' valid on the server machine.
    ''' </summary>
    Public Function Attach(ByVal passaA As String, ByVal nomeDb As String, ByVal dataFile As String, ByVal logFile As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                Throw New Exception(errore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            Dim colSc As New System.Collections.Specialized.StringCollection
            colSc.Add(dataFile)
            colSc.Add(logFile)
            ' The StringCollection order, data file then log file, is the order SMO receives them
            ' in.
            mySrv.AttachDatabase(nomeDb, colSc)

            riuscito = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL Attach: " & errore)
        End Try

        Return riuscito
    End Function


    ''' <summary>
    ''' Detaches nomeDb from the server of the key; the catalog in the config is not used.
    ''' </summary>
    Public Function Detach(ByVal passaA As String, ByVal nomeDb As String, ByRef errore As String) As Boolean

        Dim riuscito As Boolean

        Try
            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, errore)
            If rcfile = False Then
                Throw New Exception(errore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            ' The two True arguments ask SMO to update statistics and to remove the full-text
            ' index files along with the detach.
            mySrv.DetachDatabase(nomeDb, True, True)

            riuscito = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL Detach: " & errore)
        End Try

        Return riuscito
    End Function


    'BackupSenzaDAC e RestoreSenzaDAC hanno la logica di prendere il nome del database dal passaA.
    'Il backup salva il db nel formato nomeDB_data.bak ignorando la versione del db impostata in SqlVersione
    'Il restore legge dal nome del file nomeDB_data.bak il nome del db verificando che corrisponda al nome di db attaccato sul server
    Public Function BackupSenzaDAC(ByVal idCatalogo As String, ByRef directoryname As String, ByRef filenameSenzaPath As String, ByRef errore As String) As Boolean
        ' Unlike Backup, this does not read DACVersione, ignores the result of
        ' ManutenzioneDatabase, and names the file by date alone.
        Dim riuscito As Boolean
        Dim tmpErrore As String

        Try
            Dim smoBackup As Microsoft.SqlServer.Management.Smo.Backup

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(idCatalogo, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rcfile = False Then Throw New Exception(tmpErrore)

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            ' The return value is not checked, so a failed maintenance still lets the backup run;
            ' the error is only logged by ManutenzioneDatabase.
            ManutenzioneDatabase(idCatalogo, tmpErrore)

            ' Only the date is in the name, "catalog_yyyyMMdd.bak", so a second backup on the same
            ' day targets the same file name.
            filenameSenzaPath = catalog & "_" & Now().ToString("yyyyMMdd") & ".bak"
            Dim filename As String = fixPath(convertPathToUNC(directoryname), filenameSenzaPath)

            Dim saveFilename As Boolean = False
            Dim saveDirectoryname As String = ""
            Dim tmpFilename As String = My.Computer.FileSystem.GetTempFileName
            ' Same temp-file detour as Backup when the server is local and the target is a network
            ' folder.
            If mySrv.NetName = Environment.MachineName AndAlso PathIsLocal(directoryname) = False Then
                saveFilename = True
                saveDirectoryname = filename
                filename = tmpFilename
            End If

            Dim CurrentDb As Microsoft.SqlServer.Management.Smo.Database = mySrv.Databases(catalog)
            Dim iSave As Integer = CurrentDb.DatabaseOptions.RecoveryModel

            smoBackup = New Microsoft.SqlServer.Management.Smo.Backup
            smoBackup.Action = Microsoft.SqlServer.Management.Smo.BackupActionType.Database
            smoBackup.BackupSetDescription = "Full backup of " & catalog
            smoBackup.BackupSetName = catalog & " 2008R2 Backup"
            smoBackup.Database = catalog

            Dim backupDevice As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(filename, Microsoft.SqlServer.Management.Smo.DeviceType.File)
            smoBackup.Devices.Add(backupDevice)
            smoBackup.Incremental = False
            smoBackup.LogTruncation = Microsoft.SqlServer.Management.Smo.BackupTruncateLogType.TruncateOnly

            ' The recovery model is assigned back only if this call returns normally.
            smoBackup.SqlBackup(mySrv)

            smoBackup.Devices.Remove(backupDevice)

            mySrv.Databases.Item(catalog).DatabaseOptions.RecoveryModel = iSave

            If saveFilename = True Then
                'Mi sposto su un percorso di rete
                File.Move(tmpFilename, saveDirectoryname)
            End If

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL BackupSenzaDAC: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Restores the key's catalog from a file whose name starts with the catalog. If the database
    ''' does not exist yet, the data and log files are placed in the folder of another configured
    ''' database and named after the catalog in upper case. A network file is copied to a local temp
    ''' file first when the server runs here.
    ''' </summary>
    Public Function RestoreSenzaDAC(ByVal idCatalogo As String, ByVal filename As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            Dim directoryname As String = IO.Path.GetDirectoryName(filename)
            Dim filenameSenzaPath As String = IO.Path.GetFileName(filename)

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim tmpErrore As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(idCatalogo, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rcfile = False Then Throw New Exception(tmpErrore)

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            ' Despite its name, this variable holds the catalog, so the check below compares names
            ' only, never versions.
            Dim versioneDAC As String = catalog

            If Path.GetExtension(filename).ToLower <> ".bak" Then Throw New Exception("ERRORE: Il file di backup non ha estensione .bak: " & filename)
            Dim filenameSenzaEstensione As String = Path.GetFileNameWithoutExtension(filename)
            If filenameSenzaEstensione.Contains("_") = False Then Throw New Exception("ERRORE: Il file di backup non contiene informazioni di versione: " & filename)

            Dim arr As String() = filenameSenzaEstensione.Split("_"c)
            ' "DBX_20240101.bak" passes for catalog "DBX" because only the part before the first
            ' "_" is compared, case included.
            If arr(0) <> versioneDAC Then Throw New Exception("ERRORE: Il file di backup non contiene lo stesso db installato: file: " & filename & ", db: " & versioneDAC)

            Dim dataFile As String
            Dim logFile As String
            Dim databaseEsiste As Boolean

            ' A failing sp_helpdb is taken to mean the database does not exist on the server yet.
            Try
                Dim comandoSql As String = "SP_helpdb '" & catalog.Replace("'", "''") & "'"
                Dim ds1 As DataSet = mySrv.ConnectionContext.ExecuteWithResults(comandoSql)

                dataFile = ds1.Tables(1).Rows(0)(2).ToString
                logFile = ds1.Tables(1).Rows(1)(2).ToString
                databaseEsiste = True
            Catch ex As Exception
                databaseEsiste = False
                'E' un brutto modo per gestire questa situazione: uso l'eccezione come flow controlling
                Dim elencoKey As Collections.ObjectModel.ObservableCollection(Of GarrinixConfigRow)
                If LeggiElementiFileConfig(elencoKey, tmpErrore) = False Then Throw New Exception(tmpErrore)
                ' Picks the first Catalog setting in section MSSQL or CAT as a reference database.
                ' If that is this same missing catalog, the next sp_helpdb fails again and the
                ' restore stops.
                Dim datasourceCatalog As String = elencoKey.Where(Function(el) el.key = "Catalog" And (el.section = "MSSQL" Or el.section = "CAT")).Select(Function(el) el.value).FirstOrDefault
                If datasourceCatalog = "" Then
                    Throw New Exception("Impossibile fare il restore del database, nessun database trovato, non so dove scrivere i file del db")
                End If
                'ripeto la select per assicurarmi che non dia errore
                Dim comandoSql As String = "SP_helpdb '" & datasourceCatalog.Replace("'", "''") & "'"
                Dim ds1 As DataSet = mySrv.ConnectionContext.ExecuteWithResults(comandoSql)

                dataFile = ds1.Tables(1).Rows(0)(2).ToString
                ' Keeps the reference file's folder and swaps the file name.
                ' "D:\SQL\Data\OTHER.mdf" with catalog "dbx" becomes "D:\SQL\Data\DBX.mdf".
                dataFile = dataFile.Substring(0, dataFile.LastIndexOf("\")) & "\" & catalog.ToUpper & ".mdf"
                logFile = ds1.Tables(1).Rows(1)(2).ToString
                logFile = logFile.Substring(0, logFile.LastIndexOf("\")) & "\" & catalog.ToUpper & ".ldf"
            End Try

            ' The path is converted to UNC so the server does not depend on this user's drive
            ' mappings.
            filename = fixPath(convertPathToUNC(directoryname), filenameSenzaPath)

            Dim removeFilename As Boolean = False
            Dim tmpFilename As String = My.Computer.FileSystem.GetTempFileName
            ' This is the reverse of the backup detour: a network file is copied to a local temp
            ' file so a server on this machine reads it locally, and the copy is deleted once the
            ' restore succeeds.
            If mySrv.NetName = Environment.MachineName AndAlso PathIsLocal(directoryname) = False Then
                removeFilename = True

                File.Copy(filename, tmpFilename, True)
                filename = tmpFilename
            End If

            Dim iSave As Integer
            ' A new database has no earlier recovery model, so there is nothing to save or put
            ' back.
            If databaseEsiste Then
                Dim CurrentDb As Microsoft.SqlServer.Management.Smo.Database = mySrv.Databases(catalog)
                iSave = CurrentDb.DatabaseOptions.RecoveryModel
            End If

            Dim smoRestore As New Microsoft.SqlServer.Management.Smo.Restore
            smoRestore.NoRecovery = False

            Dim backupDevice As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(filename, Microsoft.SqlServer.Management.Smo.DeviceType.File)
            smoRestore.Devices.Add(backupDevice)
            smoRestore.Database = catalog
            Dim t As DataTable
            Try
                ' Most often this fails because the server cannot reach the path. The replacement
                ' message asks for a path the server can reach and keeps only the inner messages,
                ' not the outer one.
                t = smoRestore.ReadFileList(mySrv)
            Catch ex As Exception
                Dim errore2 As String
                errore2 = "ERRORE nella lettura del file di backup dal server MSSQL. Specificare un percorso del file raggiungibile dal server MSSQL " & vbCrLf
                If ex.InnerException IsNot Nothing Then
                    errore2 &= " " & ex.InnerException.Message
                    If ex.InnerException.InnerException IsNot Nothing Then
                        errore2 &= " " & ex.InnerException.InnerException.Message
                    End If
                End If
                Throw New Exception(errore2)
            End Try

            Dim rows() As DataRow
            rows = t.Select(Nothing)
            Dim DBLogicalName As String = rows(0)("LogicalName").ToString
            Dim LOGLogicalName As String = rows(1)("LogicalName").ToString
            smoRestore.RelocateFiles.Add(New Microsoft.SqlServer.Management.Smo.RelocateFile(DBLogicalName, dataFile))
            smoRestore.RelocateFiles.Add(New Microsoft.SqlServer.Management.Smo.RelocateFile(LOGLogicalName, logFile))
            ' As in Restore, an existing database with this name is overwritten.
            smoRestore.ReplaceDatabase = True
            smoRestore.SqlRestore(mySrv)
            smoRestore.Devices.Remove(backupDevice)

            If databaseEsiste Then
                mySrv.Databases.Item(catalog).DatabaseOptions.RecoveryModel = iSave
            End If
            If removeFilename = True Then
                File.Delete(tmpFilename)
            End If

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL RestoreSenzaDAC: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Clears only the files in the temp folder, not subfolders. It then extracts the embedded
    ''' empty database, which must contain GARRINIX-BTRVUOTO.mdf and .ldf, and attaches the copies
    ''' under nomeDb.
    ''' </summary>
    Public Function CreaNuovoIATROSBTR(ByVal passaA As String, ByVal nomeDb As String, ByVal directoryDestinazione As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            ' The name prefix is enforced before any file is written.
            If Not nomeDb.StartsWith("GARRINIX-BTR") Then Throw New Exception("Il nome database non inizia per GARRINIX-BTR: " & nomeDb)

            Dim cartellaTemp As String = FileIO.SpecialDirectories.Temp & "\GARRINIX-BTRVUOTO"
            If IO.Directory.Exists(cartellaTemp) Then
                For Each Filered As String In System.IO.Directory.GetFiles(cartellaTemp)
                    System.IO.File.Delete(Filered)
                Next
            Else
                System.IO.Directory.CreateDirectory(cartellaTemp)
            End If

            Dim nspace As Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim FileDestinazioneZip As String = cartellaTemp & "\GARRINIX-BTRVUOTO.zip"
            Dim s As System.IO.Stream = nspace.GetManifestResourceStream("Garrinix.MSSQL.GARRINIX-BTRVUOTO.zip")

            ' The folder was just emptied, so OpenOrCreate starts a new file here.
            Dim f As New System.IO.FileStream(FileDestinazioneZip, System.IO.FileMode.OpenOrCreate)
            Dim i As Integer
            For i = 1 To s.Length
                f.WriteByte(CType(s.ReadByte, Byte))
            Next
            f.Close()

            ' The extracted files go into the same temp folder as the zip.
            Using zip1 As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(FileDestinazioneZip)
                zip1.ExtractAll(cartellaTemp)
            End Using

            Dim FileDestinazioneMdf As String = directoryDestinazione & "\" & nomeDb & ".mdf"
            Dim FileDestinazioneLdf As String = directoryDestinazione & "\" & nomeDb & ".ldf"
            ' overwrite False: an existing file with the target name stops the call before Attach,
            ' so an existing database file is never replaced.
            System.IO.File.Copy(cartellaTemp & "\GARRINIX-BTRVUOTO.mdf", FileDestinazioneMdf, False)
            System.IO.File.Copy(cartellaTemp & "\GARRINIX-BTRVUOTO.ldf", FileDestinazioneLdf, False)

            ' The copies are attached under nomeDb on the key's server; if the attach fails they
            ' stay in the target folder.
            If Attach(passaA, nomeDb, FileDestinazioneMdf, FileDestinazioneLdf, errore) = False Then Throw New Exception(errore)

            riuscito = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL CreaNuovoIATROSBTR: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Creates an empty BDF database from the embedded zip the same way CreaNuovoIATROSBTR does,
    ''' but first checks that the target folder exists from this machine's point of view.
    ''' </summary>
    Public Function CreaNuovoIATROSBDF(ByVal passaA As String, ByVal nomeDb As String, ByVal directoryDestinazione As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            ' The check runs on this machine, while Attach opens the files on the server, so the
            ' two must see the folder under the same path.
            If Not IO.Directory.Exists(directoryDestinazione) Then Throw New Exception("La cartella selezionata non esiste: " & directoryDestinazione)
            If Not nomeDb.StartsWith("GARRINIX-BDF") Then Throw New Exception("Il nome database non inizia per GARRINIX-BDF: " & nomeDb)

            Dim cartellaTemp As String = FileIO.SpecialDirectories.Temp & "\GARRINIX-BDFVUOTO"
            If IO.Directory.Exists(cartellaTemp) Then
                For Each Filered As String In System.IO.Directory.GetFiles(cartellaTemp)
                    System.IO.File.Delete(Filered)
                Next
            Else
                System.IO.Directory.CreateDirectory(cartellaTemp)
            End If

            Dim nspace As Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim FileDestinazioneZip As String = cartellaTemp & "\GARRINIX-BDFVUOTO.zip"
            ' A missing resource gives Nothing, and reading its Length then throws; the catch
            ' turns that into a False return.
            Dim s As System.IO.Stream = nspace.GetManifestResourceStream("Garrinix.MSSQL.GARRINIX-BDFVUOTO.zip")

            Dim f As New System.IO.FileStream(FileDestinazioneZip, System.IO.FileMode.OpenOrCreate)
            Dim i As Integer
            For i = 1 To s.Length
                f.WriteByte(CType(s.ReadByte, Byte))
            Next
            f.Close()

            Using zip1 As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(FileDestinazioneZip)
                zip1.ExtractAll(cartellaTemp)
            End Using

            Dim FileDestinazioneMdf As String = directoryDestinazione & "\" & nomeDb & ".mdf"
            Dim FileDestinazioneLdf As String = directoryDestinazione & "\" & nomeDb & ".ldf"
            ' As in the BTR variant, existing destination files make the copy fail rather than be
            ' replaced.
            System.IO.File.Copy(cartellaTemp & "\GARRINIX-BDFVUOTO.mdf", FileDestinazioneMdf, False)
            System.IO.File.Copy(cartellaTemp & "\GARRINIX-BDFVUOTO.ldf", FileDestinazioneLdf, False)

            If Attach(passaA, nomeDb, FileDestinazioneMdf, FileDestinazioneLdf, errore) = False Then Throw New Exception(errore)

            riuscito = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL CreaNuovoIATROSBDF: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Cleans the main database for a key: it deletes rows older than 365 days from
    ''' CertificatiINPSLogErrori and Logs, and empties MetadatiXML in RicetteCDA2 for rows older
    ''' than that. The three commands run one by one without a shared transaction, so a failure
    ''' keeps the effects of the statements already run.
    ''' </summary>
    Public Function ManutenzioneDatabase(passaA As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean
        Try
            SetModelConnection(passaA)
            ' The longer timeout remains set on the shared context, so callers that reuse it
            ' within a second inherit the 300 seconds.
            model.CommandTimeout = 300

            Dim oggi = Now

            ' A fixed 365 days, not a calendar year, so in a leap year the cutoff is one day later
            ' than the same date a year ago.
            Dim años As New TimeSpan(365, 0, 0, 0)
            Dim annoScorso As Date = oggi.Subtract(años)
            ' The eight-digit yyyyMMdd literal is a date form SQL Server reads the same way under
            ' every language and date-format setting.
            Dim annoScorsoString As String = annoScorso.ToString("yyyyMMdd")

            Dim sql1 As String = "DELETE FROM CertificatiINPSLogErrori WHERE DataInvio < '" & annoScorsoString & "'"
            model.ExecuteStoreCommand(sql1)

            Dim sql2 As String = "DELETE FROM Logs WHERE Data < '" & annoScorsoString & "'"
            model.ExecuteStoreCommand(sql2)

            Dim sql3 As String = "UPDATE RicetteCDA2 SET MetadatiXML='' WHERE DataCreazione < '" & annoScorsoString & "'"
            model.ExecuteStoreCommand(sql3)

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL ManutenzioneDatabase: " & errore)
        End Try
        Return riuscito
    End Function

    ''' <summary>
    ''' Backs up the key's catalog to the fixed name catalog.bak in directoryname. The first run
    ''' makes a full backup; once the file exists, later runs make differential backups into the
    ''' same file. There is no temp-file detour here, so the server itself must be able to write to
    ''' the folder.
    ''' </summary>
    Public Function BackupIncrementale(ByVal passaA As String, ByRef directoryname As String, ByRef filenameSenzaPath As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            Dim smoBackup As Microsoft.SqlServer.Management.Smo.Backup

            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim tmpErrore As String
            Dim rcfile As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rcfile = False Then
                Throw New Exception(tmpErrore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            ' Existence is checked from this machine; the server may still be unable to reach the
            ' folder.
            If Not System.IO.Directory.Exists(directoryname) Then
                Throw New Exception("La cartella indicata non esite: " & directoryname)
            End If

            filenameSenzaPath = catalog & ".bak"
            Dim filename As String = fixPath(convertPathToUNC(directoryname), filenameSenzaPath)

            Dim fileEsiste As Boolean
            ' File.Exists runs on the UNC form of the path, the same path the backup device gets.
            If File.Exists(filename) Then
                fileEsiste = True
            Else
                fileEsiste = False
            End If

            Dim CurrentDb As Microsoft.SqlServer.Management.Smo.Database = mySrv.Databases(catalog)
            Dim iSave As Integer = CurrentDb.DatabaseOptions.RecoveryModel

            smoBackup = New Microsoft.SqlServer.Management.Smo.Backup
            smoBackup.Action = Microsoft.SqlServer.Management.Smo.BackupActionType.Database
            smoBackup.BackupSetDescription = "Backup of " & catalog
            smoBackup.BackupSetName = catalog & " 2008R2 Backup"
            smoBackup.Database = catalog

            Dim backupDevice As New Microsoft.SqlServer.Management.Smo.BackupDeviceItem(filename, Microsoft.SqlServer.Management.Smo.DeviceType.File)
            smoBackup.Devices.Add(backupDevice)
            ' In SMO, Incremental means a differential backup, which needs an earlier full backup
            ' on the server; an existing file decides the kind, not the backup history.
            smoBackup.Incremental = fileEsiste
            smoBackup.LogTruncation = Microsoft.SqlServer.Management.Smo.BackupTruncateLogType.TruncateOnly

            smoBackup.SqlBackup(mySrv)

            smoBackup.Devices.Remove(backupDevice)


            mySrv.Databases.Item(catalog).DatabaseOptions.RecoveryModel = iSave

            riuscito = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL BackupIncrementale: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Starts BackupIncrementale on a thread-pool thread and returns at once. True means only that
    ''' the work started. The ByRef outputs are never updated, because the worker gets copies in an
    ''' object array, and its errors go only to the event log.
    ''' </summary>
    Public Function BackupIncrementaleInBackground(ByVal passaA As String, ByRef directoryname As String, ByRef filenameSenzaPath As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean

        Try
            Dim arguments() As Object = {passaA, directoryname, filenameSenzaPath, errore}
            Dim bw As New System.ComponentModel.BackgroundWorker
            AddHandler bw.DoWork, AddressOf bw_DoWorkBackupIncrementale
            ' The array is passed as the argument and unpacked by position in
            ' bw_DoWorkBackupIncrementale: key, folder, file name, error text.
            bw.RunWorkerAsync(arguments)
            riuscito = True
        Catch ex As Exception
            errore = "ERRORE BackupIncrementaleInBackground: " & ex.Message
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function
    ''' <summary>
    ''' Runs on the worker thread. It unpacks the argument array by position and logs a failed
    ''' backup; results never reach the original caller.
    ''' </summary>
    Private Sub bw_DoWorkBackupIncrementale(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim passaA As String = e.Argument(0)
            Dim directoryname As String = e.Argument(1)
            Dim filenameSenzaPath As String = e.Argument(2)
            Dim errore As String = e.Argument(3)
            ' The file name and error text filled by BackupIncrementale stay in these locals and
            ' are discarded.
            If BackupIncrementale(passaA, directoryname, filenameSenzaPath, errore) = False Then
                Throw New Exception(errore)
            End If
        Catch ex As Exception
            Dim errore As String = "ERRORE bw_DoWorkBackupIncrementale: " & ex.Message
            ScriviLog(errore)
        End Try
    End Sub

    Public Function ControllaVersioneDAC(ByVal passaA As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean
        Dim tmpErrore As String = ""

        Try
            Dim datasource As String
            Dim catalog As String
            Dim integratedSecurity As String 'int
            Dim databaseUser As String
            Dim databasePassword As String
            Dim rc As Boolean = LeggiConfigurazioneDaFile(passaA, datasource, catalog, integratedSecurity, databaseUser, databasePassword, tmpErrore)
            If rc = False Then
                Throw New Exception(tmpErrore)
            End If

            Dim mySrv As New Microsoft.SqlServer.Management.Smo.Server(datasource)

            If integratedSecurity <> "0" Then
                mySrv.ConnectionContext.LoginSecure = True
            Else
                mySrv.ConnectionContext.LoginSecure = False
                mySrv.ConnectionContext.Login = databaseUser
                mySrv.ConnectionContext.Password = databasePassword
            End If

            mySrv.ConnectionContext.Connect()

            Dim store As Microsoft.SqlServer.Management.Dac.DacStore
            Dim DacInstances As Microsoft.SqlServer.Management.Dac.DacInstance = Nothing
            Try
                store = New Microsoft.SqlServer.Management.Dac.DacStore(mySrv.ConnectionContext)
                ' Every instance is scanned and the last one named like the catalog is kept; the
                ' inner catch rewraps any failure, the "not found" case included.
                For Each DacInstance As Microsoft.SqlServer.Management.Dac.DacInstance In store.DacInstances
                    If DacInstance.Name = catalog Then DacInstances = DacInstance
                Next
                If DacInstances Is Nothing Then Throw New Exception("Non esiste il DAC con nome: " & catalog)
            Catch ex As Exception
                Throw New Exception("Errore! Il DAC non esiste! " & ex.Message)
            End Try

            ' Only the first row is read; a catalog with no row in sysdac_instances fails on
            ' Rows(0).
            Dim sqlAsk As String = "SELECT dp.type_version, dp.database_name FROM msdb.dbo.sysdac_instances AS dp WHERE dp.database_name='" & catalog.Replace("'", "''") & "'"
            Dim ds As DataSet = mySrv.ConnectionContext.ExecuteWithResults(sqlAsk)
            Dim versioneDAC As String = ds.Tables(0).Rows(0)(0).ToString()
            Dim databaseDAC As String = ds.Tables(0).Rows(0)(1).ToString()

            ' A version without "." cannot be split into major and minor, so it is refused before
            ' the integer conversion.
            If versioneDAC.Contains(".") = False Then Throw New Exception("ERRORE: La versione del DAC non è compatibile: " & versioneDAC)
            If databaseDAC <> catalog Then Throw New Exception("Errore! Nome database reale e nome database del DAC sono diversi: " & databaseDAC & ", " & catalog)

            ' The pieces are converted to Integer; a non-numeric piece throws and is reported
            ' through the outer catch.
            Dim versione As Integer = versioneDAC.Split("."c)(0)
            Dim versioneSecondaria As Integer = versioneDAC.Split("."c)(1)

            Dim vm As Integer = versioneDACminima.Split("."c)(0)
            Dim vmb As Integer = versioneDACminima.Split("."c)(1)
            ' The major is compared first, and the minor only when the majors are equal, so 2.0
            ' passes a 1.13 minimum.
            If versione < vm Then
                Throw New Exception("Il Database SQL non è aggiornato. E' necessario procedere all'aggiornamento! Versione corrente:" & versioneDAC & " Versione richiesta:" & versioneDACminima.ToString & ".0.0")
            End If
            If versione = vm And versioneSecondaria < vmb Then
                Throw New Exception("Il Database SQL non è aggiornato. E' necessario procedere all'aggiornamento! Versione corrente:" & versioneDAC & " Versione richiesta:" & versioneDACminima.ToString & ".0.0")
            End If

            Dim versioneDatabase As String = ""
            Try
                Dim sql As String = "SELECT [Valore] FROM [" & catalog.Replace("]", "]]") & "].[dbo].[Config] where Nome='DACVersione'"
                Dim ds2 As DataSet = mySrv.ConnectionContext.ExecuteWithResults(sql)
                versioneDatabase = ds2.Tables(0).Rows(0).Item(0).ToString()
            Catch
            End Try

            If versioneDatabase <> versioneDAC Then
                Throw New Exception("Il Database SQL non è allineato col DAC. Rivolgersi agli uffici ALVATRO o ripristinare un backup allineato. Versione database:" & versioneDatabase & " Versione DAC:" & versioneDAC)
            End If

            riuscito = True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog("MSSQL ControllaVersioneDAC: " & errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Returns the minimum that ControllaVersioneDAC enforces, so callers can show it.
    ''' </summary>
    Public Function VersioneDACRichiestaDaDLL() As String
        Return Me.versioneDACminima
    End Function

    ''' <summary>
    ''' key is a "\"-separated path, and its first "GARRINIX" segment is dropped. Each segment matches
    ''' the first descendant at any depth under the current node. For example, "GARRINIX\A\B" finds
    ''' the first A under the root, then the first B under it.
    ''' </summary>
    Public Function LeggiElementoFileGarrinixXml(cartella As String, _
                            key As String, _
                            ByRef value As String, _
                            ByRef errore As String) As Boolean
        ' Reads garrinix.xml in the given folder as plain XML, separately from the Base64 config.
        ' List.Remove drops only the first "GARRINIX" segment and is case-sensitive; a key of just
        ' "GARRINIX" leaves no segments and returns the root's value.
        Try
            Dim filenameConfig As String = cartella & "\garrinix.xml"
            If Not File.Exists(filenameConfig) Then Throw New Exception("Manca il file garrinix.xml in " & cartella)

            Dim doc = XDocument.Load(filenameConfig)
            Dim nodo As XElement = doc.Root

            Dim elementi As List(Of String) = key.Split("\"c).ToList
            elementi.Remove("GARRINIX")
            For Each e As String In elementi
                ' Descendants searches at any depth, so a segment can skip levels, and the first
                ' match in document order wins.
                If nodo.Descendants(e).ElementAtOrDefault(0) IsNot Nothing Then
                    nodo = nodo.Descendants(e).ElementAtOrDefault(0)
                Else
                    Throw New Exception("Elemento non trovato: " & key)
                End If
            Next

            ' XElement.Value is the concatenated text of all descendant text nodes, not only the
            ' element's own text.
            value = nodo.Value

            Return True
        Catch ex As Exception
            errore = "ERRORE in lettura del file garrinix.xml: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Walks the same path as LeggiElementoFileGarrinixXml, replaces the content of the element
    ''' found and saves the file. A missing segment leaves nodo Nothing; the next step throws and
    ''' the file is not saved.
    ''' </summary>
    Public Function ScriviElementoFileGarrinixXml(cartella As String, key As String, value As String, ByRef errore As String) As Boolean
        Try
            Dim filenameConfig As String = cartella & "\garrinix.xml"
            If Not File.Exists(filenameConfig) Then Throw New Exception("Manca il file garrinix.xml in " & cartella)

            Dim doc = XDocument.Load(filenameConfig)
            Dim nodo As XElement = doc.Root

            Dim elementi As List(Of String) = key.Split("\"c).ToList
            elementi.Remove("GARRINIX")
            For Each e As String In elementi
                nodo = nodo.Descendants(e).ElementAtOrDefault(0)
            Next

            ' Setting Value replaces every child node with a single text node, so any child
            ' elements under the target are removed.
            nodo.Value = value
            ' Save rewrites the whole file from the parsed document, so the original formatting
            ' may change.
            doc.Save(filenameConfig)

            Return True
        Catch ex As Exception
            errore = "ERRORE in scrittura del file ScriviElementoFileGarrinixXml: chiave: " & key & " " & ex.Message
        End Try
    End Function


    ''' <summary>
    ''' Returns the UTF-8 bytes of strXml without a byte order mark. Decoding the UTF-8 preamble
    ''' yields the mark as a one-character string, which is compared with the start of the text; the
    ''' encoder built with False never emits a preamble of its own.
    ''' </summary>
    Public Shared Function Utf8BytesSenzaByteOrderMark(ByVal strXml As String) As Byte()
        Dim byteOrderMarkUtf8 As String = Encoding.UTF8.GetString(Encoding.UTF8.GetPreamble())
        If (strXml.StartsWith(byteOrderMarkUtf8)) Then
            strXml = strXml.Remove(0, byteOrderMarkUtf8.Length)
        End If

        Dim utf8 As UTF8Encoding = New System.Text.UTF8Encoding(False)
        Dim retval() As Byte = utf8.GetBytes(strXml)
        Return retval
    End Function

    ''' <summary>
    ''' Cleans a string that may come from a fixed-size buffer. A NUL first byte returns Nothing; a
    ''' trailing NUL is removed from input itself; CR, LF and NUL are then removed everywhere and
    ''' the result is trimmed. "ab" + vbCrLf + " " gives "ab", and an empty string gives "".
    ''' </summary>
    Public Shared Function btrTrim(ByRef input As String) As String

        Dim bytes As Byte() = Encoding.UTF8.GetBytes(input)
        If bytes.Length > 0 AndAlso bytes(0) = 0 Then Return Nothing
        ' NUL is a single byte in UTF-8, so dropping the last byte removes exactly that character
        ' and leaves the ByRef input without it.
        If bytes.Length > 0 AndAlso bytes(bytes.Length - 1) = 0 Then ' termina con NULL
            input = Encoding.UTF8.GetString(bytes, 0, bytes.Length - 1)
        End If
        Return input.Replace(vbCr, Nothing).Replace(vbLf, Nothing).Replace(vbNullChar, Nothing).Trim

    End Function

    ''' <summary>
    ''' Runs one SQL command on the BTR database of the key with a 300-second timeout. It returns no
    ''' rows; risposta is "OK" only when the command completes, and the timeout stays set on the
    ''' shared BTR context.
    ''' </summary>
    Public Function SqlCommand(ByVal passaA As String, ByVal comando As String, ByRef risposta As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            SetBTRConnection(passaA)
            modelBTR.CommandTimeout = 300
            modelBTR.ExecuteStoreCommand(comando)
            risposta = "OK"
            riuscito = True
        Catch ex As Exception
            errore = "General SqlCommand " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Reads version data from an executable's version resource. versioneParte1 joins the first,
    ''' second and fourth FileVersion parts, so "5.2.7.1234" gives "5.2.1234". versioneParte2 is the
    ''' text between the first "[" and the next "]" of the Comments string; no brackets makes the
    ''' split index throw and the call return False.
    ''' </summary>
    Public Function LeggiVersioneFileGarrinixExe(filename As String, ByRef versioneParte1 As String, ByRef versioneParte2 As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False
        Dim uniqueFileId As String
        Dim uniqueFileIdParts() As String
        Dim infoStringhe As Files.StringFileInfo

        Try
            Dim myRes As New Files.VersionResource
            myRes.LoadFrom(filename)
            uniqueFileIdParts = myRes.FileVersion.Split("."c)
            versioneParte1 = uniqueFileIdParts(0) & "." & uniqueFileIdParts(1) & "." & uniqueFileIdParts(3)

            infoStringhe = myRes("StringFileInfo")
            ' First throws if no Comments string exists, which the catch reports.
            uniqueFileId = infoStringhe.Default.Strings.Where(Function(el) el.Value.Key = "Comments").First.Value.StringValue()
            versioneParte2 = uniqueFileId.Split("["c)(1).Split("]"c)(0)

            riuscito = True
        Catch ex As Exception
            errore = "General LeggiVersioneFileGarrinixExe " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function

    ''' <summary>
    ''' Adds a file at the root of a zip archive, or replaces a same-named entry, creating the
    ''' archive when it does not exist. Adding "C:\x\a.txt" gives the entry "a.txt".
    ''' </summary>
    Public Function ZipAddOrUpdateFile(ByVal filenameArchivio As String, ByVal password As String, ByVal filenameDaAggiungere As String, ByRef errore As String) As Boolean
        Dim riuscito As Boolean = False

        Try
            If Not File.Exists(filenameDaAggiungere) Then Throw New Exception("Il file non esiste: " & filenameDaAggiungere)

            Dim archivioZip As Ionic.Zip.ZipFile
            If File.Exists(filenameArchivio) Then
                archivioZip = Ionic.Zip.ZipFile.Read(filenameArchivio)
            Else
                archivioZip = New Ionic.Zip.ZipFile(filenameArchivio)
            End If

            ' The password applies to entries added after it is set, so the added file is
            ' encrypted with it while existing entries keep their own.
            archivioZip.Password = password

            ' The empty second argument puts the entry at the archive root instead of under the
            ' file's original folder.
            archivioZip.UpdateFile(filenameDaAggiungere, "")

            ' Save writes the archive to filenameArchivio; before this call nothing on disk
            ' changes.
            archivioZip.Save()
            archivioZip.Dispose()
            archivioZip = Nothing

            riuscito = True
        Catch ex As Exception
            errore = "General ZipAddOrUpdateFile " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            ScriviLog(errore)
        End Try

        Return riuscito
    End Function


End Class
