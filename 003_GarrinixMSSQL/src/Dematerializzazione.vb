' Keeps a table of electronic prescription records, RicetteCDA2, through an Entity Framework
' context held by a General object. It inserts records, reads them back, and changes their state,
' send mode, timestamps, server errors, metadata and number. It also counts records by state for a
' given day or a recent span of minutes. Every database method first calls
' general.SetModelConnection with passaA and only then uses general.model, so that call must stay
' first. Tax code and XML message are stored as Base64 of their UTF-8 bytes and decoded on read.
' Each method reports failure through errore, logs it, and in most paths returns False.
Option Explicit On
Imports System.Data.Objects.DataClasses
Imports Garrinix.Common

''' <summary>
''' ComClass with fixed GUIDs exposes the class to COM; COM clients bind to these IDs, so changing
''' them makes existing registrations stop matching.
''' </summary>
<ComClass(Dematerializzazione.ClassId, Dematerializzazione.InterfaceId, Dematerializzazione.EventsId)> _
Public Class Dematerializzazione

#Region "COM GUIDs"
    Public Const ClassId As String = "89457185-980b-40f4-ae4f-b5cdc3b74b40"
    Public Const InterfaceId As String = "a61c8f45-951c-4d0f-b572-44a7fb15ce72"
    Public Const EventsId As String = "4c29c65e-3701-41b3-b3a3-41941ce0b670"
#End Region

    ''' <summary>
    ''' Stato is stored as the member name and read back with Enum.Parse, so renaming a member makes
    ''' existing rows unreadable. The numeric values also index the stati arrays of the queue
    ''' counters, e.g. INVIATA = 3 is counted in stati(3).
    ''' </summary>
    Public Enum StatoDem As Integer
        DA_INVIARE = 0
        ERRORE = 1
        IN_INVIO = 2
        INVIATA = 3
        IN_WARNING = 4
        IN_ERRORE = 5
        AN_INVIO = 6
        ANNULLATA = 7
        AN_WARNING = 8
        AN_ERRORE = 9
        STAMPATA = 10
    End Enum

    ''' <summary>
    ''' Stored in the TipoInvio column as its number in text form, "0" or "1", unlike StatoDem,
    ''' which is stored by name.
    ''' </summary>
    Public Enum TipoInvio As Integer
        OnLine = 0
        OffLine = 1
    End Enum

    ''' <summary>
    ''' Shared by all methods of an instance; it holds the model context that SetModelConnection
    ''' points at the database for passaA, so tracked entities and pending changes live here between
    ''' calls.
    ''' </summary>
    Protected general As General

    Public Sub New()
        general = New General()
    End Sub

    ''' <summary>
    ''' Inserts one new record in state DA_INVIARE with creation time set to now; numeroRicetta is
    ''' stored as given, with no check for an existing row with the same number.
    ''' </summary>
    Public Function ScriviRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByVal codiceFiscale As String, ByVal tipoinvio As Dematerializzazione.TipoInvio, ByVal messaggioXML As String, ByRef errore As String) As Boolean

        ScriviRicettaDem = False
        Try
            general.SetModelConnection(passaA)
            Dim ricetta As New RicettaCDA2()
            ricetta.NumeroRicetta = numeroRicetta
            ' Base64 of the UTF-8 bytes, e.g. "ABC" is stored as "QUJD"; QueryRicettaDem and
            ' QueryRicetteDem reverse this.
            ricetta.CodiceFiscale = Convert.ToBase64String(New System.Text.UTF8Encoding().GetBytes(codiceFiscale))
            ricetta.MessaggioXML = Convert.ToBase64String(New System.Text.UTF8Encoding().GetBytes(messaggioXML))
            ' CType of the enum to String gives its number, e.g. OffLine gives "1"; Parse turns
            ' that back into the member and CStr again yields "1", so the column holds the numeric
            ' text.
            ricetta.TipoInvio = CStr(CType([Enum].Parse(GetType(TipoInvio), CType(tipoinvio, String)), TipoInvio))
            ricetta.Stato = StatoDem.DA_INVIARE.ToString
            ricetta.DataCreazione() = Now()
            ' Records who created the row: machine name, Windows user and passaA, separated by
            ' single spaces.
            ricetta.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA


            general.model.RicetteCDA2.AddObject(ricetta)
            ' SaveChanges returns the number of entities written; 1 is expected for this single
            ' insert, and any other count becomes an exception so the caller sees False.
            Dim r As Integer = general.model.SaveChanges()

            If r = 1 Then
                ScriviRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If
        Catch ex As System.Exception
            ' Any failure, connection and constraint errors included, ends here: errore gets the
            ' method prefix, the message and the inner message if any, and the result stays False.
            errore = "MSSQL.Dematerializzazione.ScriviRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Loads the first record with the given number, detaches it and returns it with tax code and
    ''' XML decoded to plain text; a missing number is reported through errore and False.
    ''' </summary>
    Public Function QueryRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByRef ricetta As RicettaCDA2, ByRef errore As String) As Boolean

        Dim ricettaTrovata As RicettaCDA2
        QueryRicettaDem = False
        Try
            general.SetModelConnection(passaA)
            ricettaTrovata = (( _
                        general.model.RicetteCDA2 _
                        .Where(Function(ric) ric.NumeroRicetta = numeroRicetta)) _
                        .FirstOrDefault())


            If ricettaTrovata Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ' Detached before decoding, so the context no longer tracks the entity and a later
            ' SaveChanges on general.model does not write the decoded text back over the Base64
            ' columns.
            general.model.RicetteCDA2.Detach(ricettaTrovata)

            ' Null columns are left as Nothing; a value that is not valid Base64 makes
            ' FromBase64String throw, and the whole call returns False.
            If ricettaTrovata.CodiceFiscale IsNot Nothing Then
                ricettaTrovata.CodiceFiscale = New System.Text.UTF8Encoding().GetString(Convert.FromBase64String(ricettaTrovata.CodiceFiscale))
            End If

            If ricettaTrovata.MessaggioXML IsNot Nothing Then
                ricettaTrovata.MessaggioXML = New System.Text.UTF8Encoding().GetString(Convert.FromBase64String(ricettaTrovata.MessaggioXML))
            End If

            ricetta = ricettaTrovata

            QueryRicettaDem = True
        Catch ex As System.Exception
            errore = "QueryRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Returns every record created on the calendar day of giorno, newest first; the time part of
    ''' giorno is ignored. listaRicette is replaced by an empty list first, so a failure before the
    ''' query leaves the caller an empty list.
    ''' </summary>
    Public Function QueryRicetteDem(ByVal passaA As String, ByVal giorno As Date, ByRef listaRicette As List(Of RicettaCDA2), ByRef errore As String) As Boolean
        QueryRicetteDem = False
        Dim sqlString As String

        Try
            listaRicette = New List(Of RicettaCDA2)

            ' ricavo la lista delle ricette inviate in un determinato giorno

            general.SetModelConnection(passaA)
            ' Year, month and day are compared separately with DATEPART, so any time on that day
            ' matches; the values are integers, so the text holds only digits.
            sqlString = "SELECT * FROM RicetteCDA2 " _
                    & "WHERE DATEPART(YEAR, DataCreazione) = " & giorno.Year.ToString() _
                    & " and DATEPART(MONTH, DataCreazione) = " & giorno.Month.ToString() _
                    & " and DATEPART(DAY, DataCreazione) = " & giorno.Day.ToString() _
                    & " ORDER BY DataCreazione DESC"

            listaRicette = general.model.ExecuteStoreQuery(Of RicettaCDA2)(sqlString).ToList

            ' Decoding errors are swallowed per record: if the tax code fails, both fields stay as
            ' stored; if only the XML fails, the tax code is already decoded and the XML stays
            ' encoded. The loop then goes on.
            For Each ricetta As RicettaCDA2 In listaRicette
                Try
                    If ricetta.CodiceFiscale IsNot Nothing Then
                        ricetta.CodiceFiscale = New System.Text.UTF8Encoding().GetString(Convert.FromBase64String(ricetta.CodiceFiscale))
                    End If

                    If ricetta.MessaggioXML IsNot Nothing Then
                        ricetta.MessaggioXML = New System.Text.UTF8Encoding().GetString(Convert.FromBase64String(ricetta.MessaggioXML))
                    End If
                Catch ex As Exception

                End Try

            Next

            QueryRicetteDem = True
        Catch ex As System.Exception
            errore = "QueryRicetteDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

#Region "Verifica stato della ricetta e coda"

    ''' <summary>
    ''' Reads the state of the first record with the given number into stato. For error and warning
    ''' states it also puts the text of the esito element into errore, from Errori for send states
    ''' and from MetadatiXML for cancellation states.
    ''' </summary>
    Public Function QueryStatoRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByRef stato As StatoDem, ByRef errore As String) As Boolean
        QueryStatoRicettaDem = False
        Dim errore_interno As String
        Try
            Dim ricetta As RicettaCDA2
            general.SetModelConnection(passaA)
            ricetta = general.model.RicetteCDA2 _
                        .Where(Function(ric) ric.NumeroRicetta = numeroRicetta) _
                        .FirstOrDefault()

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ' Enum.Parse accepts the stored name, e.g. "INVIATA" gives 3; an unknown or null value
            ' throws and the call returns False.
            stato = CType([Enum].Parse(GetType(StatoDem), ricetta.Stato), StatoDem)

            ' Set before the esito extraction, so if that extraction throws the function still
            ' returns True, with errore holding the exception text instead of the esito.
            QueryStatoRicettaDem = True

            If (stato = Dematerializzazione.StatoDem.IN_ERRORE Or stato = Dematerializzazione.StatoDem.IN_WARNING) AndAlso ricetta IsNot Nothing AndAlso ricetta.Errori <> "" Then
                If ricetta.Errori.Contains("esito") Then
                    ' At most 130 characters from "esito>" onward are read, fewer when the text
                    ' ends sooner. The value is
                    ' the text between the first ">" and the next "<", e.g. "esito>abc</esito>..."
                    ' gives "abc". errore is written only when the tag is found.
                    errore_interno = ricetta.Errori.Substring(ricetta.Errori.IndexOf("esito>"), Math.Min(130, ricetta.Errori.Length - ricetta.Errori.IndexOf("esito>")))
                    errore = errore_interno.Split(">")(1).Split("<")(0)
                End If
            End If

            ' Cancellation states look in MetadatiXML, the column written by
            ' UpdateMetadatiRicettaDem, rather than in Errori.
            If (stato = Dematerializzazione.StatoDem.AN_ERRORE Or stato = Dematerializzazione.StatoDem.AN_WARNING) AndAlso ricetta IsNot Nothing AndAlso ricetta.MetadatiXML <> "" Then
                If ricetta.MetadatiXML.Contains("esito") Then
                    errore_interno = ricetta.MetadatiXML.Substring(ricetta.MetadatiXML.IndexOf("esito>"), 130)
                    errore = errore_interno.Split(">")(1).Split("<")(0)
                End If
            End If

        Catch ex As System.Exception
            errore = "QueryStatoRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Collects the numbers of all records whose Stato text equals the member name, e.g.
    ''' StatoDem.INVIATA matches rows holding "INVIATA"; the list is empty, not Nothing, when none
    ''' match.
    ''' </summary>
    Public Function QueryRicetteDemPerStato(ByVal passaA As String, ByVal stato As StatoDem, ByRef lista As List(Of String), ByRef errore As String) As Boolean
        QueryRicetteDemPerStato = False
        Try
            lista = New List(Of String)
            general.SetModelConnection(passaA)
            ' Computed outside the lambda because LINQ to Entities cannot translate a ToString
            ' call inside the query; the local is sent as a parameter instead.
            Dim statoTesto As String = stato.ToString
            Dim ricetteStato As IQueryable(Of RicettaCDA2) = _
                        general.model.RicetteCDA2 _
                        .Where(Function(ric) ric.Stato = statoTesto)
            ' The query runs when enumeration starts; each matching row adds its number, so
            ' duplicates appear if several rows share one.
            For Each ricettaStato As RicettaCDA2 In ricetteStato
                lista.Add(ricettaStato.NumeroRicetta)
            Next


            QueryRicetteDemPerStato = True
        Catch ex As System.Exception
            errore = "QueryRicetteDemPerStato: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Counts records per state among those created giorniIndietro calendar days ago by the
    ''' database clock: 0 means today, 1 yesterday.
    ''' </summary>
    Public Function QueryStatoCodaGiornoRicetteDem(ByVal passaA As String, ByVal giorniIndietro As Integer, ByRef stati() As Integer, ByRef errore As String) As Boolean
        QueryStatoCodaGiornoRicetteDem = False
        Try
            Dim sqlString As String
            Dim ltricette As List(Of RicettaCDA2)
            Dim numeroStati As Integer = [Enum].GetNames(GetType(StatoDem)).Count
            ' There are 11 state names, so ReDim stati(11) gives indexes 0 to 11, all starting at
            ' zero; each state's count goes to the index equal to its value.
            ReDim stati(numeroStati)

            general.SetModelConnection(passaA)
            ' DATEDIFF(day, ...) counts midnight boundaries crossed, so rows created at 00:01 and
            ' at 23:59 yesterday both give 1 when queried today.
            sqlString = "Select * from RicetteCDA2 where DATEDIFF(day, DataCreazione, Getdate()) = " & giorniIndietro.ToString
            ltricette = general.model.ExecuteStoreQuery(Of RicettaCDA2)(sqlString).ToList

            If ltricette IsNot Nothing AndAlso ltricette.Count() > 0 Then
                For Each rc As RicettaCDA2 In ltricette
                    Dim stato As StatoDem = CType([Enum].Parse(GetType(StatoDem), rc.Stato), StatoDem)
                    ' A single row whose Stato does not parse makes the whole count fail with
                    ' False, since the exception leaves the loop.
                    stati(stato) += 1
                Next
            End If

            QueryStatoCodaGiornoRicetteDem = True
        Catch ex As System.Exception
            ' Unlike most methods, errore here uses ex.ToString, which includes the exception type
            ' and stack trace.
            errore = "QueryStatoCodaGiornoRicetteDem: " & ex.ToString
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Same counting as QueryStatoCodaGiornoRicetteDem, but over records created within the last
    ''' minutiIndietro minutes.
    ''' </summary>
    Public Function QueryStatoCodaMinutiRicetteDem(ByVal passaA As String, ByVal minutiIndietro As Integer, ByRef stati() As Integer, ByRef errore As String) As Boolean
        QueryStatoCodaMinutiRicetteDem = False
        Try
            Dim sqlString As String
            Dim ltricette As List(Of RicettaCDA2)
            Dim numeroStati As Integer = [Enum].GetNames(GetType(StatoDem)).Count
            ReDim stati(numeroStati)

            general.SetModelConnection(passaA)
            ' DATEDIFF(minute, ...) counts minute boundaries, and <= includes everything up to the
            ' current minute. With 5, a row created at 10:00:59 still counts at 10:05:00, since
            ' exactly five boundaries lie between.
            sqlString = "Select * from RicetteCDA2 where DATEDIFF(minute, DataCreazione, Getdate()) <= " & minutiIndietro.ToString
            ltricette = general.model.ExecuteStoreQuery(Of RicettaCDA2)(sqlString).ToList

            If ltricette IsNot Nothing AndAlso ltricette.Count() > 0 Then
                For Each rc As RicettaCDA2 In ltricette
                    Dim stato As StatoDem = CType([Enum].Parse(GetType(StatoDem), rc.Stato), StatoDem)
                    stati(stato) += 1
                Next
            End If

            QueryStatoCodaMinutiRicetteDem = True
        Catch ex As System.Exception
            errore = "QueryStatoCodaMinutiRicetteDem: " & ex.ToString
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

#End Region

#Region "Recupero codice autenticazione dall'errore"

    ''' <summary>
    ''' Works only on the record passed in, with no database access; codiceAutenticazione is cleared
    ''' first and stays empty when Errori is empty or lacks the element.
    ''' </summary>
    Public Function QueryCodiceAutenticazioneRicettaDem(ByVal ricetta As RicettaCDA2, ByRef codiceAutenticazione As String, ByRef errore As String) As Boolean
        QueryCodiceAutenticazioneRicettaDem = False
        Dim errore_interno As String
        Try
            codiceAutenticazione = ""

            If ricetta IsNot Nothing AndAlso ricetta.Errori <> "" Then
                If ricetta.Errori.Contains("codAutenticazione") Then
                    ' At most 60 characters from "codAutenticazione>" onward are read,
                    ' fewer when the text ends sooner.
                    errore_interno = ricetta.Errori.Substring(ricetta.Errori.IndexOf("codAutenticazione>"), Math.Min(60, ricetta.Errori.Length - ricetta.Errori.IndexOf("codAutenticazione>")))
                    ' Example: "codAutenticazione>XYZ123</codAutenticazione>" splits on ">" to
                    ' "XYZ123</codAutenticazione", then on "<" to "XYZ123".
                    codiceAutenticazione = errore_interno.Split(">")(1).Split("<")(0)
                End If
            End If
            QueryCodiceAutenticazioneRicettaDem = True
        Catch ex As System.Exception
            errore = "QueryCodiceAutenticazioneRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Looks the record up through QueryRicettaDem, so it arrives detached and decoded, then
    ''' extracts the code from Errori as QueryCodiceAutenticazioneRicettaDem does.
    ''' </summary>
    Public Function QueryCodiceAutenticazioneRicettaDemDaNRE(ByVal passaA As String, ByVal nre As String, ByRef codiceAutenticazione As String, ByRef errore As String) As Boolean
        QueryCodiceAutenticazioneRicettaDemDaNRE = False
        Dim errore_interno As String
        Try
            codiceAutenticazione = ""
            Dim ricetta As New RicettaCDA2
            If Not (QueryRicettaDem(passaA, nre, ricetta, errore)) Then
                ' The inner message already starts with "QueryRicettaDem: ", so a missing number
                ' ends as "QueryCodiceAutenticazioneRicettaDemDaNRE: QueryRicettaDem: Ricetta
                ' inesistente: ...", and it is logged once by each method.
                Throw New Exception(errore)
            End If

            If ricetta IsNot Nothing AndAlso ricetta.Errori <> "" Then
                If ricetta.Errori.Contains("codAutenticazione") Then
                    errore_interno = ricetta.Errori.Substring(ricetta.Errori.IndexOf("codAutenticazione>"), 60)
                    codiceAutenticazione = errore_interno.Split(">")(1).Split("<")(0)
                End If
            End If
            QueryCodiceAutenticazioneRicettaDemDaNRE = True
        Catch ex As System.Exception
            errore = "QueryCodiceAutenticazioneRicettaDemDaNRE: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Changes the send mode of the first record with the given number, stored as numeric text as
    ''' in ScriviRicettaDem.
    ''' </summary>
    Public Function UpdateTipoInvioRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByVal tipoInvio As TipoInvio, ByRef errore As String) As Boolean
        UpdateTipoInvioRicettaDem = False
        Try
            general.SetModelConnection(passaA)

            Dim ricetta As RicettaCDA2
            ricetta = (( _
                        general.model.RicetteCDA2 _
                        .Where(Function(r) r.NumeroRicetta = numeroRicetta)) _
                        .FirstOrDefault())

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ricetta.TipoInvio = CStr(CType([Enum].Parse(GetType(TipoInvio), CType(tipoInvio, String)), TipoInvio))

            Dim i As Integer = 0

            ' The tracked entity is updated in place, so SaveChanges should write exactly this one
            ' row; any other count raises and the method returns False.
            i = general.model.SaveChanges()
            If i = 1 Then
                UpdateTipoInvioRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As System.Exception
            errore = "UpdateTipoInvioRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Sets the state by name and also stamps DataInvio with the current time, so every state
    ''' change, not only a send, moves that timestamp.
    ''' </summary>
    Public Function UpdateStatoRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByVal stato As StatoDem, ByRef errore As String) As Boolean
        UpdateStatoRicettaDem = False

        Try
            general.SetModelConnection(passaA)

            Dim ricetta As RicettaCDA2
            ricetta = (( _
                        general.model.RicetteCDA2 _
                        .Where(Function(r) r.NumeroRicetta = numeroRicetta)) _
                        .FirstOrDefault())

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ricetta.Stato = stato.ToString
            ricetta.DataInvio = Now()

            Dim i As Integer = 0

            i = general.model.SaveChanges()
            If i = 1 Then
                UpdateStatoRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As System.Exception
            errore = "MSSQL.Dematerializzazione.UpdateStatoRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Stamps only DataInvio with the current time, leaving the state untouched.
    ''' </summary>
    Public Function UpdateDatainvioRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByRef errore As String) As Boolean
        UpdateDatainvioRicettaDem = False

        Try
            general.SetModelConnection(passaA)


            Dim ricetta As RicettaCDA2
            ricetta = (( _
                        general.model.RicetteCDA2 _
                        .Where(Function(r) r.NumeroRicetta = numeroRicetta)) _
                        .FirstOrDefault())

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ricetta.DataInvio = Now()

            Dim i As Integer = 0

            i = general.model.SaveChanges()
            If i = 1 Then
                UpdateDatainvioRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As System.Exception
            errore = "MSSQL.Dematerializzazione.UpdateDatainvioRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Stores metadati as given, without Base64 encoding; QueryStatoRicettaDem reads the esito from
    ''' this column for cancellation states.
    ''' </summary>
    Public Function UpdateMetadatiRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByVal metadati As String, ByRef errore As String) As Boolean
        UpdateMetadatiRicettaDem = False

        Try
            general.SetModelConnection(passaA)

            Dim ricetta As RicettaCDA2
            ricetta = (( _
                       general.model.RicetteCDA2 _
                       .Where(Function(r) r.NumeroRicetta = numeroRicetta)) _
                       .FirstOrDefault())

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ricetta.MetadatiXML = metadati

            Dim i As Integer = 0

            i = general.model.SaveChanges()
            If i = 1 Then
                UpdateMetadatiRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As System.Exception
            errore = "UpdateMetadatiRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Stores the server's error text as given; QueryStatoRicettaDem and both
    ''' QueryCodiceAutenticazione methods later search it for the esito and codAutenticazione
    ''' elements.
    ''' </summary>
    Public Function UpdateErroreRicettaDem(ByVal passaA As String, ByVal numeroRicetta As String, ByVal erroriDalServer As String, ByRef errore As String) As Boolean
        UpdateErroreRicettaDem = False

        Try
            general.SetModelConnection(passaA)

            Dim ricetta As RicettaCDA2
            ricetta = (( _
                       general.model.RicetteCDA2 _
                       .Where(Function(r) r.NumeroRicetta = numeroRicetta)) _
                       .FirstOrDefault())

            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            End If

            ricetta.Errori = erroriDalServer

            Dim i As Integer = 0

            i = general.model.SaveChanges()
            If i = 1 Then
                UpdateErroreRicettaDem = True
            Else
                Throw New System.Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As System.Exception
            errore = "UpdateErroreRicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Renames a record's number with a direct SQL UPDATE that bypasses change tracking, so
    ''' entities already loaded in general.model keep the old number.
    ''' </summary>
    Public Function UpdateNRERicettaDem(ByVal passaA As String, ByVal numeroRicettaVecchio As String, ByVal numeroRicettaNuovo As String, ByRef errore As String) As Boolean
        UpdateNRERicettaDem = False
        Dim updateString As String
        Dim conteggio As Integer
        Try
            general.SetModelConnection(passaA)

            updateString = "UPDATE RicetteCDA2 " _
                         & "SET NumeroRicetta = {0} " _
                         & "WHERE NumeroRicetta = {1}"

            ' The {0} and {1} placeholders are sent as parameters. Only the new number is trimmed,
            ' so the old one must match the stored text exactly, spaces included.
            conteggio = general.model.ExecuteStoreCommand(updateString, numeroRicettaNuovo.Trim, numeroRicettaVecchio)
            ' The count must be exactly 1: zero means no row had the old number, and more than one
            ' means several rows shared it; the UPDATE has already run either way.
            If conteggio <> 1 Then
                Throw New System.Exception("Errore in aggiornamento sul conteggio dei record: " & conteggio.ToString)
            End If

            UpdateNRERicettaDem = True
        Catch ex As System.Exception
            errore = "UpdateNRERicettaDem: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

End Class
