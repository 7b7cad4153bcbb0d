Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management
Imports Garrinix.MSSQL.General

<ComClass(Catalogo.ClassId, Catalogo.InterfaceId, Catalogo.EventsId)> _
Public Class Catalogo

#Region "Interfaccia COM"

    ''' <summary>
    ''' These GUIDs identify the class, its interface and its events to registered COM clients.
    ''' ClassId must equal the Guid attribute on the class, and changing any of them breaks existing
    ''' registrations.
    ''' </summary>
    Public Const ClassId As String = "4fce0e25-a3d3-4d87-b294-5668b9001a46"
    Public Const InterfaceId As String = "b94461b1-24dc-4dce-85c1-e9c103236aff"
    Public Const EventsId As String = "71acb2f3-0255-48a4-9e4b-cbe1141ad063"

#End Region

#Region "Dichiarazioni"

    ''' <summary>
    ''' Config access, restores and the shared modelCatalogo context used by the query methods all
    ''' go through this one instance per Catalogo object.
    ''' </summary>
    Protected general As New General

#End Region

#Region "Database - Catalogo - Funzioni"

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Dati aggiornamento del catalogo indicato: data, autore, numero progressivo
    ''' </summary>
    ''' <param name="idCatalogo"></param>
    ''' <param name="infoCatalogo"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CatalogoInfo(ByVal idCatalogo As String, _
                                 ByRef infoCatalogo As CatalogoInfo, _
                                 ByRef errore As String) As Boolean
        Try
            If idCatalogo = "" Then Throw New Exception("ERRORE: catalogo non impostato")

            '------------------------------------------------------
            'Definizione del server
            '------------------------------------------------------
            Dim serverName As String
            Dim passwd As String
            Dim login As String
            Dim integratedSecurity As String
            Dim catalogo As String
            Dim errorLocal As String

            ' Connection settings are looked up in the config file by catalogue id rather than
            ' passed in by the caller.
            Dim letturaOk As Boolean = general.LeggiConfigurazioneDaFile(idCatalogo, _
                                                                         serverName, _
                                                                         catalogo, _
                                                                         integratedSecurity, _
                                                                         login, _
                                                                         passwd, _
                                                                         errorLocal)

            If Not letturaOk Then
                ' The message is reworded so a missing config entry is reported as an unknown
                ' catalogue, with the id appended.
                If errorLocal.Contains("PassaA inesistente") Then
                    errorLocal = errorLocal.Replace("PassaA inesistente", "Catalogo inesistente")
                    errorLocal = errorLocal & " " & idCatalogo
                End If
                Throw New Exception(errorLocal)
            End If

            Dim server As New Smo.Server(serverName)

            ' Only the exact string "1" selects Windows authentication. Any other value, including
            ' empty, uses the SQL login and password from the config.
            If integratedSecurity = "1" Then
                server.ConnectionContext.LoginSecure = True
            Else
                server.ConnectionContext.LoginSecure = False
                server.ConnectionContext.Login = login
                server.ConnectionContext.Password = passwd
            End If

            server.ConnectionContext.Connect()

            Try
                '--------------------------------------------------------
                'Lettura dati del catalogo
                '--------------------------------------------------------
                Dim infoDataset As DataSet

                ' The catalogue id is used as the database name. Doubling any "]" keeps it inside the
                ' bracketed identifier.
                Dim sqlRead As String = "SELECT TOP 1 * FROM [" & idCatalogo.Replace("]", "]]") & "].[dbo].[Info]"

                infoDataset = server.ConnectionContext.ExecuteWithResults(sqlRead)

                ' Columns are read by position 0 to 9, so the Info table's column order must match
                ' these assignments. An empty Info table makes Rows(0) throw and the function return
                ' False.
                infoCatalogo = New CatalogoInfo
                infoCatalogo.nome = infoDataset.Tables(0).Rows(0).Item(0).ToString
                infoCatalogo.tipo = infoDataset.Tables(0).Rows(0).Item(1).ToString
                infoCatalogo.codeSystem = infoDataset.Tables(0).Rows(0).Item(2).ToString
                infoCatalogo.codeSystemName = infoDataset.Tables(0).Rows(0).Item(3).ToString
                infoCatalogo.codeSystemVersion = infoDataset.Tables(0).Rows(0).Item(4).ToString
                infoCatalogo.translation_codeSystem = infoDataset.Tables(0).Rows(0).Item(5).ToString
                infoCatalogo.translation_codeSystemName = infoDataset.Tables(0).Rows(0).Item(6).ToString
                infoCatalogo.translation_codeSystemVersion = infoDataset.Tables(0).Rows(0).Item(7).ToString
                infoCatalogo.autore = infoDataset.Tables(0).Rows(0).Item(8).ToString
                infoCatalogo.data = infoDataset.Tables(0).Rows(0).Item(9).ToString

            Finally
                '-------------------------------------------------------
                'Disconnessione dal server
                '-------------------------------------------------------
                server.ConnectionContext.Disconnect()
            End Try

            Return True

        Catch ex As Exception
            ' Every public function follows this pattern: the Catch sets errore and logs it, then
            ' the function ends without a Return, so it yields False.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("CatalogoInfo: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' Ricerca tra tutti i file .bak presenti nella cartella dei catalogi di Garrinix, tutte le presenze del catalogo relativo 
    ''' all'azienda sanitaria passata (nomeASL). Se non trova nulla, non imposta il relativo argomento e ritorna True.
    ''' Siccome un catalogo Garrinix è definito in una ASL (nominata nel nome del file), non è possibile che ci siano
    ''' più file di catalogo Garrinix relativi alla stessa ASL.
    ''' </summary>
    ''' <param name="cartellaTabelleGarrinix">Cartella delle tabelle Garrinix <paramref name="cartellaTabelleGarrinix"/></param>
    ''' <param name="nomeASL">Nome dell'azienda sanitaria <paramref name="nomeASL"/></param>
    ''' <param name="fileDaImportare">File da importare nel sistema MS SQL</param>
    ''' <param name="errore">Testo dell'errore in caso di ritorno False <paramref name="errore"/></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CatalogoCercaFile(ByVal cartellaTabelleGarrinix As String, _
                                       ByVal nomeASL As String, _
                                       ByRef fileDaImportare As String, _
                                       ByRef errore As String) As Boolean
        Try
            '-------------------------------------------------------------------------------------------------
            'Controllo presenza cartella
            '-------------------------------------------------------------------------------------------------
            If IO.Directory.Exists(cartellaTabelleGarrinix) Then

                '-------------------------------------------------------------------------------------------------
                'Ciclo di ricerca dei vari file
                '---------------------------------------------------------------
                For Each fn As String In IO.Directory.GetFiles(cartellaTabelleGarrinix)
                    If IO.Path.GetExtension(fn).ToLower <> ".bak" Then Continue For

                    Dim fileNameNoExt As String = IO.Path.GetFileNameWithoutExtension(fn)

                    If Not fileNameNoExt.StartsWith("GARRINIX-CAT") Then Continue For
                    If Not fileNameNoExt.Contains("_") Then Continue For

                    ' The authority is matched against the end of the text before the first
                    ' underscore, both uppercased. For example
                    ' "GARRINIX-CATASL1_42.bak" with nomeASL "asl1" gives "GARRINIX-CATASL1", which
                    ' ends with "ASL1" and is kept. An empty nomeASL matches every file, so
                    ' nothing is deleted.
                    If fileNameNoExt.Split("_"c)(0).ToUpper.EndsWith(nomeASL.ToUpper) Then
                        ' If several files match, the last one returned by GetFiles overwrites the
                        ' earlier ones. When none match, fileDaImportare keeps the caller's value.
                        fileDaImportare = fn
                    Else
                        ' Every other catalogue backup in the folder that belongs to a different
                        ' health authority is deleted here, not just skipped. Afterwards the
                        ' folder holds at most the backups for nomeASL.
                        IO.File.Delete(fn)
                    End If

                Next
            End If

            Return True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("CatalogoCercaFile: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' [COM] [MSSQL]
    ''' Questa funzione effettua l'installazione del database indicato solamente
    ''' se è inserito nell'indice tabelle e se ha versione successiva a quella già presente.
    ''' Non effettua downgrade di versione.
    ''' Il parametro 'installazioneEffettuata' indica se il nuovo catalogo è poi stato inserito effettivamente.
    ''' </summary>
    ''' <param name="pathCatalogoNuovo">File (*.bak) del database Garrinix <paramref name="pathCatalogoNuovo"/></param>
    ''' <param name="installazioneEffettuata">True -> installa. False -> niente da fare <paramref name="installazioneEffettuata"/></param>
    ''' <param name="errore">Testo dell'eventuale errore. Se ritorna False <paramref name="errore"/></param>
    ''' <returns>True or False</returns>
    ''' <remarks></remarks>
    Public Function CatalogoInstalla(ByVal pathCatalogoNuovo As String, _
                                     ByRef installazioneEffettuata As Boolean, _
                                     ByRef errore As String) As Boolean
        Try
            '-------------------------------------------------------------------------------------------------
            'Controllo presenza file e nome corretto
            '-------------------------------------------------------------------------------------------------
            If Not IO.File.Exists(pathCatalogoNuovo) Then
                Throw New Exception("Il file indicato non esiste: " & pathCatalogoNuovo)
            End If

            If IO.Path.GetExtension(pathCatalogoNuovo).ToLower <> ".bak" Then
                Throw New Exception("Il file di catalogo indicato non ha l'estensione attesa: " & pathCatalogoNuovo)
            End If

            Dim fileNameNoExt As String = IO.Path.GetFileNameWithoutExtension(pathCatalogoNuovo)

            ' Both name checks run before the split below, so segment 1 always exists when it is
            ' read.
            If Not fileNameNoExt.StartsWith("GARRINIX-CAT") Then
                Throw New Exception("Nome file di catalogo non previsto: " & pathCatalogoNuovo)
            End If

            If Not fileNameNoExt.Contains("_") Then
                Throw New Exception("Nome file di catalogo non previsto: " & pathCatalogoNuovo)
            End If

            ' Only the first two underscore segments are used: segment 0 is the catalogue id and
            ' segment 1 the version. "GARRINIX-CATASL1_42.bak" gives id "GARRINIX-CATASL1" and
            ' version "42", and any further segments are ignored.
            Dim versioneNuovoCatalogo As String = fileNameNoExt.Split("_"c)(1)
            Dim idCatalogoNuovo As String = fileNameNoExt.Split("_"c)(0)

            '-------------------------------------------------------------------------------------------------
            'Controllo se è necessario aggiungere il PassaA
            '-------------------------------------------------------------------------------------------------
            Dim errorLocale As String
            Dim listaPassaA As List(Of String)
            ' The ids come from the config file only, not from SQL Server, so a listed id may
            ' still have no database behind it.
            If Not CataloghiEnumera(listaPassaA, errorLocale) Then
                Throw New Exception(errorLocale)
            End If

            Dim installaCatalogo As Boolean = False
            ' A catalogue already listed in the config is reinstalled in two cases: CatalogoInfo
            ' fails (database missing or Info unreadable), or the file version is greater than the
            ' Info "data" field read as an integer. An equal or lower version skips the restore,
            ' so there is no downgrade. Both values go through CInt, so a non-numeric version or
            ' data makes the whole call fail and return False. Example: file version "42" against
            ' data "41" restores, against "42" does not.
            If listaPassaA.Contains(idCatalogoNuovo) Then
                Dim infoCatalogoEsistente As CatalogoInfo
                '---------------------------------------
                'Il PassaA esiste. 
                '---------------------------------------
                'Controllo se il catalogo esiste
                If Not CatalogoInfo(idCatalogoNuovo, infoCatalogoEsistente, errorLocale) Then
                    '---------------------------------------
                    'Il PassaA esiste, ma non ci sono dati validi per CatalogoInfo (database non presente o dati non impostati correttamente)
                    'Da reinstallare
                    installaCatalogo = True
                Else
                    '---------------------------------------
                    'Il PassaA è presente e su MS SQL Server esiste il Catalogo. 
                    '---------------------------------------
                    If CInt(versioneNuovoCatalogo) <= CInt(infoCatalogoEsistente.data) Then
                        '-------------------------------------------
                        'Il catalogo già presente è di versione uguale o superiore. 
                        'Non si effettua l'installazione
                        'Uscita con True
                        installaCatalogo = False
                    Else
                        '-------------------------------------------
                        'Il catalogo già presente è di versione inferiore. 
                        'Si installa il catalogo più recente
                        installaCatalogo = True
                    End If
                End If
            Else
                '---------------------------------------
                'Il PassaA non è presente. Va aggiunto prima di processare il .bak
                '---------------------------------------
                installaCatalogo = True
                'Aggiunta del PassaA
                If Not AggiungiCATPassaAFileConfig(idCatalogoNuovo, errorLocale) Then
                    Throw New Exception(errorLocale)
                End If
            End If

            '-------------------------------------------------------------------------------------------------
            'Installazione del catalogo
            '-------------------------------------------------------------------------------------------------

            If installaCatalogo Then
                ' For a new catalogue the config entry was already added above. If this restore
                ' fails, that entry stays in the config file.
                If Not general.RestoreSenzaDAC(idCatalogoNuovo, pathCatalogoNuovo, errorLocale) Then
                    Throw New Exception(errorLocale)
                End If
                ' Only ever set to True here. When no restore is needed the caller's value is left
                ' as it was, so callers should pass False.
                installazioneEffettuata = True
            End If

            Dim newCatalog As String = idCatalogoNuovo
            ' Runs whether or not a restore happened. Every successful call points
            ' CatalogoGarrinixCup at this catalogue id, including calls where the installed version
            ' was newer.
            If Not general.ScriviConfig("", "CatalogoGarrinixCup", newCatalog, "", errorLocale) Then
                Throw New Exception(errorLocale)
            End If

            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("CatalogoInstalla: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' [COM] [MSSQL]
    ''' Questa funzione ritorna in <paramref name="listaCataloghi"/> l'elenco dei cataloghi possibili nel sistema 
    ''' per questo computer. 
    ''' </summary>
    ''' <param name="listaCataloghi"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CataloghiEnumera(ByRef listaCataloghi As List(Of String), _
                                     ByRef errore As String) As Object
        Try
            Dim garrinixConfig As System.Collections.ObjectModel.ObservableCollection(Of GarrinixConfigRow)
            Dim errorLocal As String

            If Not general.LeggiElementiFileConfig(garrinixConfig, errorLocal) Then
                Throw New Exception(errorLocal)
            End If

            '-------------------------------------------
            'Impostazione dell'array dei cataloghi presenti sul sistema
            '--------------------------------------
            Dim partialQuery = From el In garrinixConfig Where el.key = "Catalog" And el.section = "CAT" Select el.pass
            Dim partialResult = partialQuery.Distinct
            listaCataloghi = partialResult.ToList

            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("CataloghiEnumera: " & errore)
        End Try
    End Function

#End Region

#Region "Configurazione - Funzioni"

    ''' <summary>
    ''' Questa funzione lancia il comando di creazione del database di catalogo Garrinix per il PassaA di catalogo.
    ''' Questo comando comprende la definizione di Server, segurezza, database, password e utente.
    ''' Questo comando va poi eseguito con l'utente "sa".
    ''' </summary>
    ''' <param name="idCatalogo"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AggiungiCATPassaAFileConfig(ByVal idCatalogo As String, _
                                                 ByRef errore As String) As Boolean
        Dim server As String
        Dim passwd As String
        Dim login As String
        Dim integratedSecurity As String
        Dim database As String
        Dim errorLocal As String

        Try
            Dim configFile As XDocument = general.ApriFileConfig
            'Lettura del primo elemento
            Dim root As XElement = configFile.Elements("conf").FirstOrDefault

            ' One placeholder element with an empty value is added per connection key for this
            ' catalogue. Any key already present for the same pass aborts the whole call.
            For Each keyName In {"Datasource", _
                                 "Catalog", _
                                 "IntegratedSecurity", _
                                 "DatabaseUser", _
                                 "DatabasePassword"}

                Dim query As XElement = configFile.Elements("conf").Elements("el") _
                                                  .FirstOrDefault(Function(p) CStr(p.Attribute("pass")) = idCatalogo And _
                                                                              CStr(p.Attribute("key")) = keyName)

                If query Is Nothing Then
                    Dim elem = New XElement("el")
                    elem.SetAttributeValue("section", "CAT")
                    elem.SetAttributeValue("pass", idCatalogo)
                    elem.SetAttributeValue("key", keyName)
                    elem.SetAttributeValue("value", "")
                    root.Add(elem)
                Else
                    Throw New Exception("Errore: il PassaA esiste già!")
                End If
            Next

            general.ChiudiFileConfig(configFile)

            'Lettura dei parametri in esame
            Dim letturaOk As Boolean = general.LeggiConfigurazioneDaFile("", _
                                                                         server, _
                                                                         database, _
                                                                         integratedSecurity, _
                                                                         login, _
                                                                         passwd, _
                                                                         errorLocal)
            If Not letturaOk Then Throw New Exception(errorLocal)

            'Scrittura del database 
            letturaOk = general.ScriviConfigurazioneSuFile(idCatalogo, _
                                                           server, _
                                                           idCatalogo, _
                                                           integratedSecurity, _
                                                           login, _
                                                           passwd, _
                                                           errorLocal)
            If Not letturaOk Then Throw New Exception(errorLocal)

            Return True
        Catch ex As Exception
            ' This error is not logged here. CatalogoInstalla rethrows it and logs it there.
            errore = "ERRORE in scrittura sul file Garrinix.config: " & ex.Message
        End Try
    End Function


#End Region

#Region "Nomenclatore"

    Public Enum TipoRicerca
        cominciaPer
        contiene
        uguale
    End Enum

    ''' <summary>
    ''' [COM] [MSSQL]
    ''' Questa funzione ritorna in <paramref name="listaBranche"/> l'array di stringhe 
    ''' con l'elenco delle branche nella forma 
    ''' (BrancaID)[tab](BrancaDescr)
    ''' </summary>
    ''' <param name="idCatalogo"></param>
    ''' <param name="listaBranche"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Richiamata dal sistema COM. Significato dei codici di ritorno:
    ''' False = Errore. Testo dell'errore in <paramref name="errore"/>
    ''' True = SUCCESSO
    ''' Se il catalogo è senza branche, <paramref name="listaBranche"/>() viene dimensionato a zero.
    ''' </remarks>
    Public Function QueryBranche(ByVal idCatalogo As String, _
                                 ByRef listaBranche() As String, _
                                 ByRef errore As String) As Boolean
        Try
            '-------------------------------
            'Connessione al catalogo
            '----------------------------------------------------------
            general.SetCatalogoConnection(idCatalogo)

            Dim lista As New List(Of String)

            '-----------------------------------
            'Esecuzione della query e ciclo dei risultati
            '-----------------------------------
            Dim query = From branche In general.modelCatalogo.Branche Order By branche.DescrizioneBranca

            For Each brancaRecord In query
                Dim local As String
                ' BrancaID is padded to three digits and followed by a tab and the description, so
                ' 7 becomes "007", a tab, then the description. Ids above 999 keep all their
                ' digits.
                local = brancaRecord.BrancaID.ToString("000") & vbTab & brancaRecord.DescrizioneBranca
                lista.Add(local)
            Next

            ' A catalogue with no branches yields a zero-length array, not Nothing.
            listaBranche = lista.ToArray

            '-----------------------------------
            'Uscita con successo
            '-----------------------------------
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("ElencoBranche: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' [COM] [MSSQL]
    ''' Ricerca, all'interno del catalogo <paramref name="idCatalogo"/>, dell'equivalente delle codifiche Garrinix <paramref name="codiceLaboratorio"/>
    ''' Sono ritornati in <paramref name="codiciGarrinixDaLaboratorio"/> tutti i nomenclatori (CUP e Garrinix)
    ''' equivalenti al laboratorio proposto .
    ''' Il parametro <paramref name="codiceLaboratorio"/> non deve essere nullo.
    ''' </summary>
    ''' <param name="idCatalogo">Catalogo in uso <paramref name="idCatalogo"/></param>
    ''' <param name="codiceLaboratorio">Codice del laboratorio <paramref name="codiceLaboratorio"/></param>
    ''' <param name="codiciGarrinixDaLaboratorio">Lista delle equivalenze Garrinix e CUP <paramref name="codiciGarrinixDaLaboratorio"/></param>
    ''' <param name="errore">Testo dell'errore in caso di ritorno False <paramref name="errore"/></param>
    ''' <returns>True se l'operazione va a buon fine</returns>
    Public Function QueryCodiciGarrinixDaLaboratorio(ByVal idCatalogo As String, _
                                                   ByVal codiceLaboratorio As String, _
                                                   ByRef codiciGarrinixDaLaboratorio() As GarrinixCUP, _
                                                   ByRef errore As String) As Boolean
        Try
            '-------------------------------
            'Connessione al catalogo
            '----------------------------------------------------------
            general.SetCatalogoConnection(idCatalogo)


            '-------------------------------------------
            'Ricerca dal nomenclatore e controllo
            '-------------------------------------------
            Dim sqlQuery As String = "SELECT I.* FROM [LaboratorioCUP] as L " & _
                                    "left join [NomenclatoreCUP] as C on L.ID_CUP = C.CodiceCUP " & _
                                    "left join [GarrinixCUP] as I on C.CodiceCUP= I.codiceCup " & _
                                    "where L.CODICE_LABORATORIO=@codiceLaboratorio"

            ' The code is trimmed and sent as a parameter. A Nothing code makes Trim throw, so the
            ' call returns False.
            Dim query = general.modelCatalogo.ExecuteStoreQuery(Of GarrinixCUP)(sqlQuery, _
                                                                               New SqlParameter("@codiceLaboratorio", codiceLaboratorio.Trim))
            codiciGarrinixDaLaboratorio = query.ToArray

            Return True

        Catch ex As Exception
            ' The function name is part of errore itself here, so the log line needs no extra
            ' prefix.
            errore = "QueryCodiciGarrinixDaLaboratorio: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' [COM] [MSSQL]
    ''' Ricerca, all'interno del catalogo <paramref name="idCatalogo"/>, degli esami laboratorio 
    ''' con codifica Garrinix <paramref name="tipoGarrinix"/> <paramref name="codiceGarrinix"/>.
    ''' Sono ritornati in <paramref name="analiti"/> tutti i codici (esami) degli analiti
    ''' di laboratorio equivalenti al codice Garrinix interrogato.
    ''' E' possibile, dagli analiti di laboratorio, risalire a tutte le equivalenze analitiche dell'utente 
    ''' nella tabella Garrinix-Regioni.
    ''' </summary>
    ''' <param name="idCatalogo">Catalogo in uso <paramref name="idCatalogo"/></param>
    ''' <param name="tipoGarrinix">Tipo codice Garrinix: ES (Esame), PA (Apparato), OB (Obiettivo) <paramref name="tipoGarrinix"/></param>
    ''' <param name="codiceGarrinix">Codice Garrinix dell'esame <paramref name="codiceGarrinix"/></param>
    ''' <param name="analiti">Analiti ricavati dal codice Garrinix (vuoto in caso di ritorno DUPLICATO o NOTFOUND) <paramref name="analiti"/></param>
    ''' <param name="errore">Testo dell'errore in caso di ritorno False <paramref name="errore"/></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function QueryAnalitiDaCodiceGarrinix(ByVal idCatalogo As String, _
                                               ByVal tipoGarrinix As String, _
                                               ByVal codiceGarrinix As String, _
                                               ByRef analiti() As AnalitaLaboratorioGarrinix, _
                                               ByRef errore As String) As Boolean
        Try
            '-------------------------------
            'Connessione al catalogo
            '----------------------------------------------------------
            general.SetCatalogoConnection(idCatalogo)

            '-------------------------------------------
            'Ricerca dai dati dell'utente, tabella Garrinix-Regioni e controllo
            '-------------------------------------------
            Dim sqlQuery As String = "SELECT A.* " & _
                                     "FROM [GarrinixCUP] as IC " & _
                                     "left join [LaboratorioCUP] as L on IC.[codiceCup]=L.[ID_CUP] " & _
                                     "left join [AnalitaLaboratorioGarrinix] as A on L.CODICE_LABORATORIO=A.CodiceEsame " & _
                                     "where [tpoiatros]=@tipoGarrinix and [codiatros]=@codiceGarrinix"

            ' Both values are trimmed. Nothing for either makes the call fail and return False.
            Dim query = general.modelCatalogo.ExecuteStoreQuery(Of AnalitaLaboratorioGarrinix)(sqlQuery, _
                                                                                              New SqlParameter("@tipoGarrinix", tipoGarrinix.Trim), _
                                                                                              New SqlParameter("@codiceGarrinix", codiceGarrinix.Trim))
            analiti = query.ToArray

            Return True

        Catch ex As Exception
            errore = "QueryAnalitiDaCodiceGarrinix: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog(errore)
        End Try
    End Function


    Public Function InsertGarrinixCUP(ByVal idCatalogo As String, _
                                    ByVal tpoGarrinix As String, _
                                    ByVal codGarrinix As String, _
                                    ByVal codiceCup As String, _
                                    ByRef errore As String) As Boolean
        Try
            '-------------------------------
            'Connessione al catalogo
            '----------------------------------------------------------
            general.SetCatalogoConnection(idCatalogo)

            '-------------------------------------------
            'Inserimento. Il controllo di presenza è lanciato ad alto livello con QueryCodiciGarrinixDaLaboratorio() o QueryAnalitiDaCodiceGarrinix()
            '-------------------------------------------
            Dim i As Int32 = 0
            Dim newRec As New GarrinixCUP
            newRec.codiatros = codGarrinix
            newRec.tpoiatros = tpoGarrinix
            newRec.codiceCup = codiceCup

            ' No duplicate check is made here. Callers check first with
            ' QueryCodiciGarrinixDaLaboratorio or QueryAnalitiDaCodiceGarrinix.
            general.modelCatalogo.GarrinixCUPs.AddObject(newRec)
            i = general.modelCatalogo.SaveChanges

            ' SaveChanges returns the number of objects written, and only exactly 1 counts as
            ' success. Other pending changes on the shared context would raise the count and be
            ' reported as an error.
            If i = 1 Then
                Return True
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("InsertGarrinixCUP: " & errore)
        End Try
    End Function

#Region "Generic Functions"

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Data una classe (tabella) ritorna la lista di tutti i record, ordinata per codice
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="idCatalogo"></param>
    ''' <param name="listaRecords"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ComVisible(False)> _
    Public Function QueryGenericsOrderByCodice(Of T)(ByVal idCatalogo As String, _
                                                     ByRef listaRecords As List(Of T), _
                                                     ByRef errore As String) As Boolean
        ' These generic methods are hidden from COM with ComVisible(False), since COM cannot call
        ' generic methods.
        Try
            general.SetCatalogoConnection(idCatalogo)

            Dim tipo As Type = GetType(T)

            Throw New Exception("Tipo non gestito: " & GetType(T).Name)


        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("QueryGenericsOrderByCodice: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Data una classe (tabella) ritorna la lista di tutti i record, ordinata per descrizione 
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="idCatalogo"></param>
    ''' <param name="listaRecords"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ComVisible(False)> _
    Public Function QueryGenericsOrderByDescr(Of T)(ByVal idCatalogo As String, _
                                                   ByRef listaRecords As List(Of T), _
                                                   ByRef errore As String) As Boolean

        Try
            general.SetCatalogoConnection(idCatalogo)

            Dim tipo As Type = GetType(T)

            Throw New Exception("Tipo non gestito: " & GetType(T).Name)

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("QueryGenericsOrderByDescr: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Inserimento record singolo dati la classe e il record stesso
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="idCatalogo"></param>
    ''' <param name="record"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ComVisible(False)> _
    Public Function InsertGeneric(Of T)(ByVal idCatalogo As String, _
                                        ByRef record As T, _
                                        ByRef errore As String) As Boolean
        Try
            general.SetCatalogoConnection(idCatalogo)

            Dim tipo As Type = GetType(T)

            Throw New Exception("Tipo non gestito: " & GetType(T).Name)

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("InsertGeneric: " & errore)

            ' After a failed write the shared context is disposed and cleared, so no tracked
            ' changes from this call remain on it.
            If general.modelCatalogo IsNot Nothing Then
                general.modelCatalogo.Dispose()
                general.modelCatalogo = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Aggiornamento record singolo dati la classe e il record stesso
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="idCatalogo"></param>
    ''' <param name="record"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ComVisible(False)> _
    Public Function UpdateGeneric(Of T)(ByVal idCatalogo As String, _
                                        ByRef record As T, _
                                        ByRef errore As String) As Boolean
        Try
            general.SetCatalogoConnection(idCatalogo)

            Dim tipo As Type = GetType(T)

            Throw New Exception("Tipo non gestito: " & GetType(T).Name)

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("UpdateGeneric: " & errore)

            If general.modelCatalogo IsNot Nothing Then
                general.modelCatalogo.Dispose()
                general.modelCatalogo = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' [MSSQL]
    ''' [COM] Cancella record singolo dati la classe e il record stesso
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="idCatalogo"></param>
    ''' <param name="record"></param>
    ''' <param name="errore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ComVisible(False)> _
    Public Function DeleteGeneric(Of T)(ByVal idCatalogo As String, _
                                        ByRef record As T, _
                                        ByRef errore As String) As Boolean
        Try
            general.SetCatalogoConnection(idCatalogo)

            Dim tipo As Type = GetType(T)

            Throw New Exception("Tipo non gestito: " & GetType(T).Name)

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog("DeleteGeneric: " & errore)

            If general.modelCatalogo IsNot Nothing Then
                general.modelCatalogo.Dispose()
                general.modelCatalogo = Nothing
            End If
        End Try
    End Function

#End Region

#End Region

End Class
