' Runs maintenance on a BTR SQL Server database chosen by an id. It can empty one table or every
' table, export a whole table to a binary file, disable and rebuild indexes, and encrypt or
' decrypt in place the name, tax-code and password columns of anagpaz, ioarc07 and GarrinixIni.
' Each public method first calls general.SetBTRConnection and then works through general.modelBTR,
' except that the all-tables truncate reads server settings from file and drives SMO directly.
' Errors are caught and reported rather than thrown: the method returns False, fills the ByRef
' errore text and writes it to the log. The decrypt column lists, the *Chiara calls and
' CryptaTabella all share passPhrase(), so they read back only data written with that same
' passphrase.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.EntityClient
Imports System.IO
Imports System.Data.Objects
Imports System.Linq.Dynamic
Imports System.Runtime.Serialization.Formatters.Binary
Imports Ionic.Zip
Imports System.Runtime.InteropServices

Partial Public Class BTR

    ''' <summary>
    ''' Holds the connection state shared by every member here. Each public method calls
    ''' general.SetBTRConnection before touching general.modelBTR, and the Generic error handlers
    ''' dispose that context and set it to Nothing, so a context reference kept across calls may
    ''' already be disposed.
    ''' </summary>
    Protected general As New General

    ''' <summary>general's context and connection under the plain names that BTR.2 and Freenet use.</summary>
    Protected Property modelBTR As EntitiesIATROSBTR
        Get
            Return general.modelBTR
        End Get
        Set(value As EntitiesIATROSBTR)
            general.modelBTR = value
        End Set
    End Property

    ''' <summary>
    ''' Delegates to general, so the database chosen here is the one that modelBTR and every other
    ''' member then use.
    ''' </summary>
    Protected Sub SetBTRConnection(ByVal idGarrinixBTR As String)
        general.SetBTRConnection(idGarrinixBTR)
    End Sub

#Region "Generic"
    ''' <summary>
    ''' ComVisible(False) keeps this method off the COM interface. The method empties one table, or
    ''' every table when nomeTabella is empty or Nothing (VB compares Nothing equal to ""). It
    ''' returns True only when the whole path ran; errore is written only on failure, so a caller's
    ''' old text survives a success.
    ''' </summary>
    <ComVisible(False)>
    Public Function TruncateGeneric(idGarrinixBTR As String, nomeTabella As String, ByRef errore As String) As Boolean
        Dim ris As Boolean

        Try
            Dim sSQL As String, db As String, autent As String, login As String, pwd_ As String, errore_ As String
            Dim sqlserver As String

            Me.general.SetBTRConnection(idGarrinixBTR)
            ' The 300-second timeout applies to the ExecuteStoreCommand DELETE below; the SMO
            ' branch does not go through this context.
            Me.general.modelBTR.CommandTimeout = 300

            If nomeTabella <> "" Then
                ' DELETE removes the rows and keeps the table definition. The name is
                ' bracket-quoted part by part, so "dbo.anagpaz" is sent as [dbo].[anagpaz].
                sSQL = "DELETE FROM " & QuotaNomeOggetto(nomeTabella)
                Me.general.modelBTR.ExecuteStoreCommand(sSQL)
            Else
                Dim isLetto As Boolean

                ' The all-tables path needs the server, database and credentials outside the EF
                ' context, so they are read from the configuration for this id; a False result
                ' aborts with the reader's message.
                isLetto = Me.general.LeggiConfigurazioneDaFile(idGarrinixBTR, sqlserver, db, autent, login, pwd_, errore_)
                If (isLetto = False) Then
                    ' Rewords the reader's message in terms of GarrinixBTR and appends the id that
                    ' was not found.
                    If (errore_.Contains("PassaA inesistente")) Then
                        errore_ = errore_.Replace("PassaA inesistente", "GarrinixBTR inesistente")
                        errore_ = errore_ & " '" & idGarrinixBTR & "'"
                    End If
                    Throw New Exception(errore_)
                End If

                Dim srv As New Server(sqlserver)
                ' An autent value of "1" selects Windows integrated login; any other value,
                ' including empty, uses a SQL login with the user and password from the file.
                If autent = "1" Then
                    srv.ConnectionContext.LoginSecure = True
                Else
                    srv.ConnectionContext.LoginSecure = False
                    srv.ConnectionContext.Login = login
                    srv.ConnectionContext.Password = pwd_
                End If
                ' If Connect itself throws, the inner Try is never entered, so the Finally does
                ' not run and the outer Catch reports the error.
                srv.ConnectionContext.Connect()
                Try

                    Dim dbb As Database
                    dbb = New Database(srv, db)
                    ' Refresh loads the table list from the server before the loop. TruncateData
                    ' is applied to one table at a time, so a failure on one table, for example
                    ' one referenced by a foreign key, stops the loop and leaves the earlier
                    ' tables already emptied.
                    dbb.Refresh()

                    For Each tab As Table In dbb.Tables
                        tab.TruncateData()
                    Next

                Finally
                    srv.ConnectionContext.Disconnect()
                End Try
            End If
            ris = True

        Catch ex As Exception
            ' Every Generic handler ends the same way: it prefixes the method name, appends one
            ' level of inner message, logs, then disposes the shared context and sets it to
            ' Nothing, so no member reuses a context that took part in the failure.
            errore = "TruncateGeneric: " & ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore += " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
            If (Not Me.general.modelBTR Is Nothing) Then
                Me.general.modelBTR.Dispose()
                Me.general.modelBTR = Nothing
            End If
        End Try

        TruncateGeneric = ris
    End Function

    ''' <summary>
    ''' Serializes every row of table T, as filled in by QueryGenericsOrderByCodice, with
    ''' BinaryFormatter into &lt;registry folder&gt;\temp\BulkerExport\&lt;T&gt;.dat. The entity
    ''' type's own name becomes the file name.
    ''' </summary>
    <ComVisible(False)>
    Public Function ExportBulkGeneric(Of T As Class)(idGarrinixBTR As String, ByRef errore As String) As Boolean
        Dim ris As Boolean

        Try
            Dim cartella As String
            Dim ser As BinaryFormatter
            Dim fs As System.IO.FileStream
            Dim query As System.Collections.Generic.List(Of T)
            Dim target As String

            Me.general.SetBTRConnection(idGarrinixBTR)

            ' For T = freschi, splitting the list's FullName on dots gives System, Collections,
            ' Generic, List`1[[Garrinix and MSSQL at indices 0 to 4, then "freschi, Garrinix" at
            ' index 5. The comma split then keeps freschi, which yields freschi.dat.
            query = New System.Collections.Generic.List(Of T)()
            ' The helper fills the list in place and reports through the same errore; a False
            ' result is turned into an exception so the common handler logs it.
            If Not QueryGenericsOrderByCodice(idGarrinixBTR, query, errore) Then
                Throw New Exception(errore)
            End If

            ' The file name comes from the index-5 segment, which holds only while T lives in a
            ' two-part namespace such as Garrinix.MSSQL. Another depth changes which segment is
            ' taken.
            Dim nomeTab As String = query.GetType().FullName
            '1. System.Collections.Generic.List`1[[Garrinix.MSSQL.freschi, Garrinix.MSSQL, Version=1.0.0.0, Culture=neutral, PublicKeyToken=null]]
            nomeTab = nomeTab.Split({"."c})(5)
            '2. freschi, Garrinix.MSSQL, Version=1.0.0.0, Culture=neutral, PublicKeyToken = null ]]
            target = nomeTab.Split({","c})(0)
            'by: freschi

            cartella = Me.general.CartellaDaRegistro()
            ' The folder sits under the path returned by CartellaDaRegistro and is created on
            ' first use. The trailing backslash lets the file name be appended directly.
            cartella &= "\temp\BulkerExport\"
            If Not System.IO.Directory.Exists(cartella) Then
                System.IO.Directory.CreateDirectory(cartella)
            End If
            ' FileMode.Create overwrites any earlier export of the same table. The Finally closes
            ' the stream even if Serialize throws, and whatever was written so far stays in the
            ' file.
            fs = New System.IO.FileStream(cartella & target & ".dat", FileMode.Create)
            Try
                ser = New BinaryFormatter
                ser.Serialize(fs, query)
            Finally
                fs.Close()
            End Try
            ser = Nothing
            ris = True

        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore += " " & ex.InnerException.Message
            End If
            General.ScriviLog("ExportBulkGeneric: " & errore)
            If (Not Me.general.modelBTR Is Nothing) Then
                Me.general.modelBTR.Dispose()
                Me.general.modelBTR = Nothing
            End If
        End Try

        ExportBulkGeneric = ris
    End Function
    ''' <summary>
    ''' Maps an FCB table code to the generic export for the matching entity type. The nine handled
    ''' codes are anagpaz, esenz, problemi, prescriz, ricette, esdat1, esdat2, esDaReg and certif;
    ''' any other code fails with "non implementato". fcbTabella is ByRef but never changed here.
    ''' </summary>
    <ComVisible(False)>
    Public Function ExportBulkGeneric(idGarrinixBTR As String, ByRef fcbTabella As Integer, ByRef errore As String) As Boolean
        Dim ris As Boolean

        Try
            Me.general.SetBTRConnection(idGarrinixBTR)
            If fcbTabella = General.FCB.anagpaz Then
                ris = ExportBulkGeneric(Of anagpaz)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.esenz Then
                ris = ExportBulkGeneric(Of esenz)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.problemi Then
                ris = ExportBulkGeneric(Of problemi)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.prescriz Then
                ris = ExportBulkGeneric(Of prescriz)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.ricette Then
                ris = ExportBulkGeneric(Of ricette)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.esdat1 Then
                ris = ExportBulkGeneric(Of esdat1)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.esdat2 Then
                ris = ExportBulkGeneric(Of esdat2)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.esDaReg Then
                ris = ExportBulkGeneric(Of esDaReg)(idGarrinixBTR, errore)
            ElseIf fcbTabella = General.FCB.certif Then
                ris = ExportBulkGeneric(Of certif)(idGarrinixBTR, errore)
            Else
                Throw New Exception("non implementato per fcb: " & fcbTabella.ToString)
            End If
            ' The inner call has already filled errore and logged it. Rethrowing sends the same
            ' text through this handler as well, so a failed export is logged once by each
            ' overload.
            If (Not ris) Then
                Throw New Exception(errore)
            End If
            ris = True

        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore += " " & ex.InnerException.Message
            End If
            General.ScriviLog("ExportBulkGeneric: " & errore)
            If (Not Me.general.modelBTR Is Nothing) Then
                Me.general.modelBTR.Dispose()
                Me.general.modelBTR = Nothing
            End If
        End Try

        ExportBulkGeneric = ris
    End Function
    ''' <summary>
    ''' Disables one index, or every index of the table when nomeIndice is ALL. A disabled index is
    ''' neither maintained nor used, and disabling the clustered index makes the table unreadable
    ''' until that index is rebuilt.
    ''' </summary>
    <ComVisible(False)>
    Public Function IndiceDisableGeneric(idGarrinixBTR As String, nomeTabella As String, nomeIndice As String, ByRef errore As String) As Boolean
        Dim ris As Boolean

        Try
            Dim sSQL As String

            Me.general.SetBTRConnection(idGarrinixBTR)

            sSQL = "ALTER INDEX " & QuotaNomeIndice(nomeIndice) & " ON " & QuotaNomeOggetto(nomeTabella) & " DISABLE"
            Me.general.modelBTR.ExecuteStoreCommand(sSQL)
            ris = True

        Catch ex As Exception
            errore = "IndiceDisableGeneric: " & ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore += " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
            If (Not Me.general.modelBTR Is Nothing) Then
                Me.general.modelBTR.Dispose()
                Me.general.modelBTR = Nothing
            End If
        End Try

        IndiceDisableGeneric = ris
    End Function
    ''' <summary>
    ''' REBUILD recreates the index from the table data, and it is also what re-enables an index
    ''' disabled by IndiceDisableGeneric; with ALL it rebuilds every index of the table.
    ''' </summary>
    <ComVisible(False)>
    Public Function IndiceRebuildGeneric(idGarrinixBTR As String, nomeTabella As String, nomeIndice As String, ByRef errore As String) As Boolean
        Dim ris As Boolean

        Try
            Dim sSQL As String

            Me.general.SetBTRConnection(idGarrinixBTR)

            sSQL = "ALTER INDEX " & QuotaNomeIndice(nomeIndice) & " ON " & QuotaNomeOggetto(nomeTabella) & " REBUILD"
            Me.general.modelBTR.ExecuteStoreCommand(sSQL)
            ris = True

        Catch ex As Exception
            errore = "IndiceRebuildGeneric: " & ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore += " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
            If (Not Me.general.modelBTR Is Nothing) Then
                Me.general.modelBTR.Dispose()
                Me.general.modelBTR = Nothing
            End If
        End Try

        IndiceRebuildGeneric = ris
    End Function

    ''' <summary>
    ''' Returns one bracket-quoted identifier. An already bracketed name is first unwrapped and its
    ''' doubled ]] undone; then every ] is doubled and the result is wrapped in brackets. For
    ''' example, "[a]]b]" unwraps to a]b and comes back as [a]]b], and "my]tab" becomes [my]]tab].
    ''' Outer spaces are trimmed and inner ones are kept.
    ''' </summary>
    Private Shared Function QuotaIdentificatore(nome As String) As String
        Dim p As String = nome.Trim()
        If p.Length >= 2 AndAlso p.StartsWith("[") AndAlso p.EndsWith("]") Then
            p = p.Substring(1, p.Length - 2).Replace("]]", "]")
        End If
        Return "[" & p.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Quotes each dot-separated part on its own, so "dbo.anagpaz" becomes [dbo].[anagpaz]. The
    ''' split happens at every dot, including one inside brackets, so a part containing a dot is not
    ''' kept whole.
    ''' </summary>
    Private Shared Function QuotaNomeOggetto(nome As String) As String
        Dim parti As String() = nome.Split({"."c})
        For i As Integer = 0 To parti.Length - 1
            parti(i) = QuotaIdentificatore(parti(i))
        Next
        Return String.Join(".", parti)
    End Function

    ''' <summary>
    ''' ALL is an ALTER INDEX keyword, not an index name, so it must stay unquoted. The match is
    ''' made after trimming and ignores case, so " all " is also sent as ALL.
    ''' </summary>
    Private Shared Function QuotaNomeIndice(nome As String) As String
        If String.Equals(nome.Trim(), "ALL", StringComparison.OrdinalIgnoreCase) Then
            Return "ALL"
        End If
        Return QuotaIdentificatore(nome)
    End Function
#End Region

#Region "anagpaz"
    ''' <summary>
    ''' Builds the passphrase shared by the decrypt expressions, the *_chiara procedure calls and
    ''' CryptaTabella; it is assembled anew from a literal and digit strings on every call. Through
    ''' these helpers, data encrypted under any other passphrase decrypts to NULL.
    ''' </summary>
    Private Function passPhrase() As String
        Dim ris As String

        ris = String.Concat("PASSPHRASE_PLACEHOLDER", 3.ToString(), Math.Sqrt(9).ToString(), 3.ToString(), 3.ToString())

        Return ris

    End Function
    ''' <summary>
    ''' Returns SQL text, not a value: an expression that decrypts cognome with DECRYPTBYPASSPHRASE
    ''' and converts the bytes to NVARCHAR(MAX). The Nome and codfis variants below follow the same
    ''' pattern.
    ''' </summary>
    Friend Function campoAnagpazCognomeDecrypt() As String
        Return "CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [cognome]))"
    End Function

    Friend Function campoAnagpazNomeDecrypt() As String
        Return "CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [Nome]))"
    End Function

    Friend Function campoAnagpazCodfisDecrypt() As String
        Return "CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [codfis]))"
    End Function

    ''' <summary>
    ''' Lists all anagpaz columns, with the three encrypted ones replaced by their decrypt
    ''' expressions and aliased back to their own names. A SELECT built from this list therefore
    ''' returns the same column names as a plain SELECT of anagpaz.
    ''' </summary>
    Friend Function campiAnagpazDecrypt() As String
        Return "[codcli],[status], " & Me.campoAnagpazCognomeDecrypt() & " as [cognome], " & Me.campoAnagpazNomeDecrypt() & " as [Nome],[sesso],[datan],[luogon],[vianum],[citta],[pv],[cap], " & Me.campoAnagpazCodfisDecrypt() & " as [codfis],[npi],[tel1],[tel2],[smil],[stciv],[Prof],[TitStud],[Rel],[Cittad],[nucleo],[Gp],[uls],[distretto],[codreg],[datas],[codmed],[regione],[datar],[datad],[causadecesso],[luogodecesso],[motivo],[gruppos],[rh],[avis],[aido],[admo],[hbs],[hiv],[hav],[hcv],[pvis],[pvismax],[memofarma],[ls675],[domusvianum],[domuscitta],[domuspv],[domuscap],[domusuls],[domusdistretto],[checkinfluenza],[acconsenterete],[pazientetao],[catassssn],[consensoASL],[consensoA89],[filler]"
    End Function
    ''' <summary>
    ''' Calls the anagpaz_chiara_upd function import, passing the passphrase first and then every
    ''' field of r by position. Adding or reordering a column means changing this list and
    ''' campiAnagpazDecrypt in step with the import's parameters. Neither model nor r is reassigned
    ''' despite ByRef.
    ''' </summary>
    Friend Sub UpdateAnagpazChiara(ByRef model As EntitiesIATROSBTR, ByRef r As anagpaz)
        model.anagpaz_chiara_upd(Me.passPhrase(), r.codcli, r.status, r.cognome, r.Nome, r.sesso, r.datan, r.luogon, r.vianum, r.citta, r.pv, r.cap, r.codfis, r.npi, r.tel1, r.tel2, r.smil, r.stciv, r.Prof, r.TitStud, r.Rel, r.Cittad, r.nucleo, r.Gp, r.uls, r.distretto, r.codreg, r.datas, r.codmed, r.regione, r.datar, r.datad, r.causadecesso, r.luogodecesso, r.motivo, r.gruppos, r.rh, r.avis, r.aido, r.admo, r.hbs, r.hiv, r.hav, r.hcv, r.pvis, r.pvismax, r.memofarma, r.ls675, r.domusvianum, r.domuscitta, r.domuspv, r.domuscap, r.domusuls, r.domusdistretto, r.checkinfluenza, r.acconsenterete, r.pazientetao, r.catassssn, r.consensoASL, r.consensoA89, r.filler)
    End Sub
#End Region

#Region "ioarc07"
    ''' <summary>
    ''' Works as campiAnagpazDecrypt does, for ioarc07: cognome, nome and codicefiscale are
    ''' decrypted and re-aliased, and the other columns pass through as stored.
    ''' </summary>
    Friend Function campiIoarc07Decrypt() As String
        Return "[idassistito], CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [cognome])) as [cognome], CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [nome])) as [nome],[datanascita],[sesso], CONVERT(NVARCHAR(MAX), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [codicefiscale])) as [codicefiscale],[codicessn],[codiceulsassistenza],[descrizioneulsassist],[codiceulsappartenenz],[descrizioneulsappart],[codicearchivioconsen],[descrizionearchivioc],[luogonascita],[provincianascita],[capnascita],[codiceluogonascita],[codicestatonasita],[indirizzoresidenza],[comuneresidenza],[capresidenza],[provinciaresidenza],[codicecomuneresidenz],[codicestatoresidenza],[indirizzodomicilio],[comunedomicilio],[capdomicilio],[provinciadomicilio],[codicecomunedomicili],[codicestatodomicilio],[email],[previssointtelefono],[numerotelefono],[codicecittadinanza],[statocittadinanza],[cfmedico],[cognomemedico],[nomemedico],[distrettomedico],[datainizioassistenza],[datafineassistenza],[codiceultimanotifica],[dataultimoaggiorname],[status],[consentiinvioricette],[consentiricezioneref],[anagraficacriptata],[filler]"
    End Function
    ''' <summary>
    ''' The update here and the insert below pass identical argument lists, passphrase first, so the
    ''' two lists must change together.
    ''' </summary>
    Friend Sub UpdateIoarc07Chiara(ByRef model As EntitiesIATROSBTR, ByRef r As ioarc07)
        model.ioarc07_chiara_upd(Me.passPhrase(), r.idassistito, r.cognome, r.nome, r.datanascita, r.sesso, r.codicefiscale, r.codicessn, r.codiceulsassistenza, r.descrizioneulsassist, r.codiceulsappartenenz, r.descrizioneulsappart, r.codicearchivioconsen, r.descrizionearchivioc, r.luogonascita, r.provincianascita, r.capnascita, r.codiceluogonascita, r.codicestatonasita, r.indirizzoresidenza, r.comuneresidenza, r.capresidenza, r.provinciaresidenza, r.codicecomuneresidenz, r.codicestatoresidenza, r.indirizzodomicilio, r.comunedomicilio, r.capdomicilio, r.provinciadomicilio, r.codicecomunedomicili, r.codicestatodomicilio, r.email, r.previssointtelefono, r.numerotelefono, r.codicecittadinanza, r.statocittadinanza, r.cfmedico, r.cognomemedico, r.nomemedico, r.distrettomedico, r.datainizioassistenza, r.datafineassistenza, r.codiceultimanotifica, r.dataultimoaggiorname, r.status, r.consentiinvioricette, r.consentiricezioneref, r.anagraficacriptata, r.filler)
    End Sub
    Friend Sub InsertIoarc07Chiara(ByRef model As EntitiesIATROSBTR, ByRef r As ioarc07)
        model.ioarc07_chiara_ins(Me.passPhrase(), r.idassistito, r.cognome, r.nome, r.datanascita, r.sesso, r.codicefiscale, r.codicessn, r.codiceulsassistenza, r.descrizioneulsassist, r.codiceulsappartenenz, r.descrizioneulsappart, r.codicearchivioconsen, r.descrizionearchivioc, r.luogonascita, r.provincianascita, r.capnascita, r.codiceluogonascita, r.codicestatonasita, r.indirizzoresidenza, r.comuneresidenza, r.capresidenza, r.provinciaresidenza, r.codicecomuneresidenz, r.codicestatoresidenza, r.indirizzodomicilio, r.comunedomicilio, r.capdomicilio, r.provinciadomicilio, r.codicecomunedomicili, r.codicestatodomicilio, r.email, r.previssointtelefono, r.numerotelefono, r.codicecittadinanza, r.statocittadinanza, r.cfmedico, r.cognomemedico, r.nomemedico, r.distrettomedico, r.datainizioassistenza, r.datafineassistenza, r.codiceultimanotifica, r.dataultimoaggiorname, r.status, r.consentiinvioricette, r.consentiricezioneref, r.anagraficacriptata, r.filler)
    End Sub
#End Region
#Region "GarrinixIni"
    ''' <summary>
    ''' Only passwd_amm and Passwd_ut are stored encrypted in GarrinixIni; they are decrypted and
    ''' re-aliased here, and every other column is read as stored.
    ''' </summary>
    Friend Function campiGarrinixIniDecrypt() As String
        Return "[key],[nome],[albo],[tckGravRA],[buco],[intestazione],[via],[citta],[cap],[pv],[codifis],[pi],[via1],[citta1],[cap1],[pv1],[tel1],[via2],[citta2],[cap2],[pv2],[tel2],[via3],[citta3],[cap3],[pv3],[tel3],[maxnumeslab],[maxnumAccDia],[MaxNumSpeFarm],[MaxNumAntibiotici],[MaxNUmVSpec],[Sfondo],[FasciaC],[Ricetta],[RichiedeDia],[PrintDia],[RegioneULSS],[ProvULSS],[NULSS],[Posologia],[MaxFarmPat],[Eta1],[Eta2],[Stampante],[DataAgg],[DataAggFarm],[TabellaFarmaci],[MaxNumSedute],[Release],[SN],convert(nvarchar(max), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [passwd_amm])) as [passwd_amm],[stampacodfis],[GestioneAssociata],[GestioneTicket],[CodReg],[Buff_ut],convert(nvarchar(max), DECRYPTBYPASSPHRASE ('" & Me.passPhrase() & "', [Passwd_ut])) as [Passwd_ut],[Dir1],[Flags],[h],[w],[ma],[mb],[ms],[md],[font],[dim1],[attrib1],[dim2],[attrib2],[dim3],[attrib3],[nomestampante],[finestraInizio],[biffaRA],[classeFinRicetta],[usaFormalismi],[nonBiffare],[franchigia],[filler]"
    End Function
    ''' <summary>
    ''' Passes the passphrase and every field of r by position to GarrinixIni_chiara_upd; this
    ''' region has no insert counterpart for GarrinixIni.
    ''' </summary>
    Friend Sub UpdateGarrinixIniChiara(ByRef model As EntitiesIATROSBTR, ByRef r As GarrinixIni)
        ' passwd_amm and Passwd_ut are passed in clear, in the positions matching
        ' GarrinixIni_chiara_upd.
        model.GarrinixIni_chiara_upd(Me.passPhrase(), r.key, r.nome, r.albo, r.tckGravRA, r.buco, r.intestazione, r.via, r.citta, r.cap, r.pv, r.codifis, r.pi, r.via1, r.citta1, r.cap1, r.pv1, r.tel1, r.via2, r.citta2, r.cap2, r.pv2, r.tel2, r.via3, r.citta3, r.cap3, r.pv3, r.tel3, r.maxnumeslab, r.maxnumAccDia, r.MaxNumSpeFarm, r.MaxNumAntibiotici, r.MaxNUmVSpec, r.Sfondo, r.FasciaC, r.Ricetta, r.RichiedeDia, r.PrintDia, r.RegioneULSS, r.ProvULSS, r.NULSS, r.Posologia, r.MaxFarmPat, r.Eta1, r.Eta2, r.Stampante, r.DataAgg, r.DataAggFarm, r.TabellaFarmaci, r.MaxNumSedute, r.Release, r.SN, r.passwd_amm, r.stampacodfis, r.GestioneAssociata, r.GestioneTicket, r.CodReg, r.Buff_ut, r.Passwd_ut, r.Dir1, r.Flags, r.h, r.w, r.ma, r.mb, r.ms, r.md, r.font, r.dim1, r.attrib1, r.dim2, r.attrib2, r.dim3, r.attrib3, r.nomestampante, r.finestraInizio, r.biffaRA, r.classeFinRicetta, r.usaFormalismi, r.nonBiffare, r.franchigia, r.filler)
    End Sub
#End Region
#Region "chiarodb"
    ''' <summary>
    ''' Encrypts with passPhrase() the sensitive columns of one table, chosen by a
    ''' General.BTR_IdTabelle value: cognome, Nome and codfis in anagpaz; cognome, nome and
    ''' codicefiscale in ioarc07; the two passwords in GarrinixIni. It returns True once the
    ''' transaction commits and otherwise keeps the default False.
    ''' </summary>
    Public Function CryptaTabella(idGarrinixBTR As String, idTabella As Integer, ByRef errore As String) As Boolean
        Dim trans As System.Data.Common.DbTransaction
        Dim aperta As Boolean

        Using trans
            Try
                Dim sSQL As String

                Me.general.SetBTRConnection(idGarrinixBTR)
                ' The connection is opened explicitly so that BeginTransaction can be called on
                ' it. aperta records that the open succeeded, so the Finally closes only a
                ' connection this call opened.
                Me.general.modelBTR.Connection.Open()
                aperta = True
                trans = Me.general.modelBTR.Connection.BeginTransaction

                ' An idTabella outside the three cases runs no statement, yet the empty
                ' transaction is still committed and True is returned.
                Select Case idTabella
                    Case General.BTR_IdTabelle.anagpaz
                        ' ExecuteStoreCommand turns {0} into a parameter that every column reuses.
                        ' The update is not idempotent: run on data that is already encrypted, it
                        ' encrypts the ciphertext again, and a single decryption then returns the
                        ' first ciphertext instead of the text.
                        sSQL = "UPDATE anagpaz SET cognome = ENCRYPTBYPASSPHRASE({0}, cognome), Nome = ENCRYPTBYPASSPHRASE({0}, Nome), codfis = ENCRYPTBYPASSPHRASE({0}, codfis)"
                        Me.general.modelBTR.ExecuteStoreCommand(sSQL, passPhrase())
                    Case General.BTR_IdTabelle.ioarc07
                        sSQL = "UPDATE ioarc07 SET cognome = ENCRYPTBYPASSPHRASE({0}, cognome), nome = ENCRYPTBYPASSPHRASE({0}, nome), codicefiscale = ENCRYPTBYPASSPHRASE({0}, codicefiscale)"
                        Me.general.modelBTR.ExecuteStoreCommand(sSQL, passPhrase())
                    Case General.BTR_IdTabelle.GarrinixIni
                        sSQL = "UPDATE GarrinixIni SET passwd_amm = ENCRYPTBYPASSPHRASE({0}, passwd_amm), Passwd_ut = ENCRYPTBYPASSPHRASE({0}, Passwd_ut) "
                        Me.general.modelBTR.ExecuteStoreCommand(sSQL, passPhrase())
                End Select

                ' Commit is reached only after the statement has run; on an exception the
                ' transaction is disposed uncommitted in the Finally.
                trans.Commit()
                CryptaTabella = True

            Catch ex As Exception
                ' Joins the message with up to two levels of inner messages. Unlike the Generic
                ' handlers, this one keeps the context and only closes its connection.
                errore = ex.Message
                If (ex.InnerException IsNot Nothing) Then
                    errore += " " & ex.InnerException.Message
                    If (ex.InnerException.InnerException IsNot Nothing) Then
                        errore += " " & ex.InnerException.InnerException.Message
                    End If
                End If
                General.ScriviLog("MSSQL CryptaTabella: " & errore)
            Finally
                If trans IsNot Nothing Then trans.Dispose()
                If aperta Then Me.general.modelBTR.Connection.Close()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Encrypts all three tables in one transaction with the caller's passphrase rather than
    ''' passPhrase(). Data encrypted with a different passphrase cannot be read through the *Decrypt
    ''' column helpers, which always use passPhrase().
    ''' </summary>
    Public Function CryptaDb(idGarrinixBTR As String, passphraseLocal As String, ByRef errore As String) As Boolean
        Dim trans As System.Data.Common.DbTransaction
        Dim aperta As Boolean

        Using trans
            Try
                Dim sSQL As String

                Me.general.SetBTRConnection(idGarrinixBTR)
                Me.general.modelBTR.Connection.Open()
                aperta = True
                trans = Me.general.modelBTR.Connection.BeginTransaction

                ' The tables are updated in the order anagpaz, ioarc07, GarrinixIni. If a later
                ' UPDATE throws, Commit is never reached and the transaction is disposed
                ' uncommitted.
                sSQL = "UPDATE anagpaz SET cognome = ENCRYPTBYPASSPHRASE({0}, cognome), Nome = ENCRYPTBYPASSPHRASE({0}, Nome), codfis = ENCRYPTBYPASSPHRASE({0}, codfis)"
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                sSQL = "UPDATE ioarc07 SET cognome = ENCRYPTBYPASSPHRASE({0}, cognome), nome = ENCRYPTBYPASSPHRASE({0}, nome), codicefiscale = ENCRYPTBYPASSPHRASE({0}, codicefiscale)"
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                sSQL = "UPDATE GarrinixIni SET passwd_amm = ENCRYPTBYPASSPHRASE({0}, passwd_amm), Passwd_ut = ENCRYPTBYPASSPHRASE({0}, Passwd_ut) "
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                trans.Commit()
                CryptaDb = True

            Catch ex As Exception
                errore = ex.Message
                If (ex.InnerException IsNot Nothing) Then
                    errore += " " & ex.InnerException.Message
                    If (ex.InnerException.InnerException IsNot Nothing) Then
                        errore += " " & ex.InnerException.InnerException.Message
                    End If
                End If
                General.ScriviLog("MSSQL CryptaDb: " & errore)
            Finally
                If trans IsNot Nothing Then trans.Dispose()
                If aperta Then Me.general.modelBTR.Connection.Close()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Reverses CryptaDb and must be given the same passphraseLocal. DECRYPTBYPASSPHRASE yields
    ''' NULL for a wrong passphrase, so a mismatched one overwrites the columns with NULL and still
    ''' commits.
    ''' </summary>
    Public Function DecryptaDb(idGarrinixBTR As String, passphraseLocal As String, ByRef errore As String) As Boolean
        Dim trans As System.Data.Common.DbTransaction
        Dim aperta As Boolean

        Using trans
            Try
                Dim sSQL As String

                Me.general.SetBTRConnection(idGarrinixBTR)
                Me.general.modelBTR.Connection.Open()
                aperta = True
                trans = Me.general.modelBTR.Connection.BeginTransaction

                ' The decrypted varbinary result is written straight back into each column; unlike
                ' the *Decrypt expressions, there is no NVARCHAR(MAX) conversion here.
                sSQL = "UPDATE anagpaz SET cognome = DECRYPTBYPASSPHRASE({0}, cognome), Nome = DECRYPTBYPASSPHRASE({0}, Nome), codfis = DECRYPTBYPASSPHRASE({0}, codfis)"
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                sSQL = "UPDATE ioarc07 SET cognome = DECRYPTBYPASSPHRASE({0}, cognome), nome = DECRYPTBYPASSPHRASE({0}, nome), codicefiscale = DECRYPTBYPASSPHRASE({0}, codicefiscale)"
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                sSQL = "UPDATE GarrinixIni SET passwd_amm = DECRYPTBYPASSPHRASE({0}, passwd_amm), Passwd_ut = DECRYPTBYPASSPHRASE({0}, Passwd_ut) "
                Me.general.modelBTR.ExecuteStoreCommand(sSQL, passphraseLocal)

                trans.Commit()
                DecryptaDb = True

            Catch ex As Exception
                errore = ex.Message
                If (ex.InnerException IsNot Nothing) Then
                    errore += " " & ex.InnerException.Message
                    If (ex.InnerException.InnerException IsNot Nothing) Then
                        errore += " " & ex.InnerException.InnerException.Message
                    End If
                End If
                General.ScriviLog("MSSQL DecryptaDb: " & errore)
            Finally
                If trans IsNot Nothing Then trans.Dispose()
                If aperta Then Me.general.modelBTR.Connection.Close()
            End Try
        End Using
    End Function

#End Region

End Class
