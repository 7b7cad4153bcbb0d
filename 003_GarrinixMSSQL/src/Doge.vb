' Stores and reads RicettaCDA2 records through the Entity Framework ObjectContext held by the
' General helper, and exposes these operations to COM clients. Every public method calls
' SetModelConnection with passaA before using general.model. Each returns its outcome as a
' Boolean, with a ByRef errore text that is also passed to ScriviLog. CodiceFiscale, MessaggioXML
' and MetadatiXML are written as Base64 of their UTF-8 bytes, and the methods that return record
' contents decode them. Rows move through Stato: ScriviRicetta sets none, QueryRicetteDaInviare
' selects recent rows whose Stato is null, UpdateStatoRicette writes a Stato name, and
' QueryStatoCodaInvio counts today's rows by that name.
Imports System.Data.Objects

Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

<ComClass(Doge.ClassId, Doge.InterfaceId, Doge.EventsId)> _
Public Class Doge

    ''' <summary>
    ''' The three GUID constants give the COM class, its interface and its events fixed identities,
    ''' so clients registered against these values depend on them staying unchanged.
    ''' </summary>
    Public Const ClassId As String = "ca21564f-63ba-4a63-903b-1af81a2e7cb2"
    Public Const InterfaceId As String = "abb477b8-5434-4963-a670-c60da62485f7"
    Public Const EventsId As String = "f04333f3-603c-4525-bf88-fe7df548c9a1"


    ''' <summary>
    ''' Kept in RicettaCDA2.TipoInvio as its integer value, so the table holds 0 for OnLine and 1
    ''' for OffLine, and renumbering members changes the meaning of existing rows.
    ''' </summary>
    Public Enum TipoInvio As Integer
        OnLine = 0
        OffLine = 1
    End Enum

    ''' <summary>
    ''' Kept in RicettaCDA2.Stato as the member name (e.g. "AAE"), not the number, and read back
    ''' with Enum.Parse in QueryStatoCodaInvio, so renaming a member makes older rows fail to parse
    ''' there.
    ''' </summary>
    Public Enum Stato As Integer
        IAA = 0
        IAE = 1
        AAA = 2
        AAE = 3
        InInvio = 4
        ErrClient = 5
    End Enum


    ''' <summary>
    ''' One General instance per Doge object, so its model context is shared by every call made on
    ''' this instance; each method calls SetModelConnection again before using it.
    ''' </summary>
    Protected general As New General


#Region "Metodi Pubblici"


    ''' <summary>
    ''' Scrive una nuova ricetta nel database
    ''' </summary>
    Public Function ScriviRicetta(ByVal passaA As String, _
                                  ByVal numeroRicetta As String, _
                                  ByVal codiceFiscale As String, _
                                  ByVal tipoinvio As TipoInvio, _
                                  ByVal messaggioXML As String, _
                                  ByVal metadatiXML As String, _
                                  ByRef errore As String) As Boolean

        ' The result starts as False and only the success paths set True, so any exception ends
        ' with False and a filled errore.
        ScriviRicetta = False
        Try
            general.SetModelConnection(passaA)

            Dim nuovaRicetta As New RicettaCDA2
            nuovaRicetta.NumeroRicetta = numeroRicetta
            ' Each text field is stored as Base64 of its UTF-8 bytes: "ABC" becomes bytes 41 42 43
            ' and is stored as "QUJD". A Nothing argument makes GetBytes throw, which ends in the
            ' Catch and returns False.
            nuovaRicetta.CodiceFiscale = Convert.ToBase64String((New UTF8Encoding).GetBytes(codiceFiscale))
            nuovaRicetta.MessaggioXML = Convert.ToBase64String((New UTF8Encoding).GetBytes(messaggioXML))
            nuovaRicetta.MetadatiXML = Convert.ToBase64String((New UTF8Encoding).GetBytes(metadatiXML))

            ' The enum becomes a numeric string, is parsed back and converted to Integer, so the
            ' column receives the member's integer value: OffLine gives "1" and then 1.
            nuovaRicetta.TipoInvio = CInt([Enum].Parse(GetType(TipoInvio), CInt(tipoinvio)))
            nuovaRicetta.DataCreazione = Now()
            ' Autore joins the machine name, the user name and passaA with single spaces.
            nuovaRicetta.Autore = System.Environment.MachineName & " " & System.Environment.UserName & " " & passaA

            general.model.RicetteCDA2.AddObject(nuovaRicetta)
            ' SaveChanges returns how many entries it wrote. Only exactly one, the new row, counts
            ' as success, and any other count is raised as an error.
            Dim res As Integer = general.model.SaveChanges()
            If res = 1 Then
                ScriviRicetta = True
                Exit Function
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If
        Catch ex As Exception
            ' errore gets the method prefix, the message and, when present, the inner exception's
            ' message. The same text is logged.
            errore = "MSSQL.Doge.ScriviRicetta: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message

            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' restituisce una ricetta per prelevarene il messaggio xml, gestita cosi' per interop con vecchio cliente
    ''' </summary>
    Public Function QueryRicetta(ByVal passaA As String, _
                                 ByVal numeroRicetta As String, _
                                 ByRef messaggioXML As String, _
                                 ByRef errore As String) As Boolean


        QueryRicetta = False
        Try
            general.SetModelConnection(passaA)

            ' FirstOrDefault means only the first returned row is used when several share the
            ' number, and the method fails with the number in the message when none exist.
            Dim riceta As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numeroRicetta).FirstOrDefault

            If riceta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            Else

                ''decodifica
                messaggioXML = (New UTF8Encoding).GetString(Convert.FromBase64String(riceta.MessaggioXML))

            End If
            QueryRicetta = True
        Catch ex As Exception
            errore = "QueryRicetta: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try

    End Function

    ''' <summary>
    ''' restituisce ricetta per prelevarne i dettagli e il messaggio xml
    ''' </summary>
    Public Function QueryRicetta(ByVal passaA As String, _
                                 ByVal numeroRicetta As String, _
                                 ByRef ricetta As RicettaCDA2, _
                                 ByRef errore As String) As Boolean

        QueryRicetta = False
        Try
            general.SetModelConnection(passaA)

            Dim ric As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numeroRicetta).FirstOrDefault

            If ric Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            Else
                ' Detaching before decoding keeps the plain-text values out of the shared context.
                ' Otherwise a later SaveChanges on general.model, such as the one in
                ' UpdateStatoRicette, would write the decoded text over the Base64 columns.
                general.model.RicetteCDA2.Detach(ric)

                ''decodifica
                If ric.CodiceFiscale IsNot Nothing Then ric.CodiceFiscale = (New UTF8Encoding).GetString(Convert.FromBase64String(ric.CodiceFiscale))
                If ric.MessaggioXML IsNot Nothing Then ric.MessaggioXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ric.MessaggioXML))
                If ric.MetadatiXML IsNot Nothing Then ric.MetadatiXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ric.MetadatiXML))

                ricetta = ric

            End If
            QueryRicetta = True
        Catch ex As Exception
            errore = "QueryRicetta: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)

        End Try

    End Function

    ''' <summary>
    ''' Restituisce le ricette da inviare
    ''' </summary>
    Public Function QueryRicetteDaInviare(ByVal passaA As String, _
                                          ByRef listaRicette As List(Of RicettaCDA2), _
                                          ByRef errore As String) As Boolean

        QueryRicetteDaInviare = False

        Try
            Dim dataLimite As String
            general.SetModelConnection(passaA)

            listaRicette = New List(Of RicettaCDA2)()
            ' The cutoff is two days before now and passes through text with CStr/CDate. Called at
            ' 10:00:00, it keeps rows created from 10:00:00 two days earlier. Rows that already
            ' have any Stato are excluded, and results come newest first.
            dataLimite = CStr(Now.Subtract(New TimeSpan(2, 0, 0, 0)))
            Dim ricette As IOrderedQueryable(Of RicettaCDA2) = (From r In general.model.RicetteCDA2 _
                                                                Where r.Stato Is Nothing _
                                                                And r.DataCreazione >= CDate(dataLimite)).OrderByDescending(Function(r) r.DataCreazione)

            ' Count runs its own database query before ToList runs the select. With no matches the
            ' caller gets an empty list, not Nothing.
            If ricette.Count > 0 Then
                listaRicette = ricette.ToList()

                For Each ricetta As RicettaCDA2 In listaRicette
                    ' Detached so that the decoding below changes only these objects and nothing
                    ' the shared context would save.
                    general.model.RicetteCDA2.Detach(ricetta)

                    ''decodifica
                    If ricetta.CodiceFiscale IsNot Nothing Then ricetta.CodiceFiscale = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.CodiceFiscale))
                    If ricetta.MessaggioXML IsNot Nothing Then ricetta.MessaggioXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MessaggioXML))
                    If ricetta.MetadatiXML IsNot Nothing Then ricetta.MetadatiXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MetadatiXML))
                Next
            End If

            QueryRicetteDaInviare = True
        Catch ex As Exception
            errore = "QueryRicetteDaInviare: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Restituisce le ricette di un giorno
    ''' </summary>
    Public Function QueryRicette(ByVal passaA As String, _
                                 ByVal giorno As Date, _
                                 ByRef listaRicette As List(Of RicettaCDA2), _
                                 ByRef errore As String) As Boolean

        QueryRicette = False
        Try
            general.SetModelConnection(passaA)
            ' Matches rows whose creation date falls on giorno's calendar day, whatever the time
            ' of either; rows with no DataCreazione do not match.
            Dim ricette As IOrderedQueryable(Of RicettaCDA2) = (From r In general.model.RicetteCDA2 _
                                                                Where (r.DataCreazione.Value.Year = giorno.Year _
                                                                And r.DataCreazione.Value.Month = giorno.Month _
                                                                And r.DataCreazione.Value.Day = giorno.Day) _
                                                                ).OrderByDescending(Function(r) r.DataCreazione)

            ' No Count check here, so a day with no rows yields an empty list.
            listaRicette = ricette.ToList()

            For Each ricetta As RicettaCDA2 In listaRicette
                general.model.RicetteCDA2.Detach(ricetta)

                ''decodifica
                Try
                    If ricetta.CodiceFiscale IsNot Nothing Then ricetta.CodiceFiscale = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.CodiceFiscale))
                    If ricetta.MessaggioXML IsNot Nothing Then ricetta.MessaggioXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MessaggioXML))
                    If ricetta.MetadatiXML IsNot Nothing Then ricetta.MetadatiXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MetadatiXML))
                Catch 'in caso di errore decodifica proseguire senza bloccare tutto
                End Try
            Next
            QueryRicette = True
        Catch ex As Exception
            errore = "QueryRicette: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)

        End Try
    End Function

    ''' <summary>
    ''' Restituisce le ricette filtrate per codice fiscale
    ''' </summary>
    Public Function QueryRicette(ByVal passaA As String, _
                                 ByVal codiceFiscale As String, _
                                 ByRef listaRicette As List(Of RicettaCDA2), _
                                 ByRef errore As String) As Boolean

        QueryRicette = False
        Try
            Dim codiceFiscaleCodificato As String

            general.SetModelConnection(passaA)
            ' The search value is encoded exactly as ScriviRicetta stores it, so the comparison
            ' runs on Base64 text. "ABC" is searched as "QUJD", and input "abc" ("YWJj") does not
            ' find it.
            codiceFiscaleCodificato = Convert.ToBase64String((New UTF8Encoding).GetBytes(codiceFiscale))

            Dim ricette As IOrderedQueryable(Of RicettaCDA2) = (From r In general.model.RicetteCDA2 _
                                                                Where r.CodiceFiscale = codiceFiscaleCodificato).OrderByDescending(Function(r) r.DataCreazione)

            listaRicette = ricette.ToList()

            For Each ricetta As RicettaCDA2 In listaRicette
                general.model.RicetteCDA2.Detach(ricetta)

                ''decodifica
                If ricetta.CodiceFiscale IsNot Nothing Then ricetta.CodiceFiscale = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.CodiceFiscale))
                If ricetta.MessaggioXML IsNot Nothing Then ricetta.MessaggioXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MessaggioXML))
                If ricetta.MetadatiXML IsNot Nothing Then ricetta.MetadatiXML = (New UTF8Encoding).GetString(Convert.FromBase64String(ricetta.MetadatiXML))
            Next
            QueryRicette = True
        Catch ex As Exception
            errore = "QueryRicette: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)

        End Try
    End Function

    ''' <summary>
    ''' Restituisce il tipo di invio di una ricetta
    ''' </summary>
    Public Function QueryTipoInvioRicetta(ByVal passaA As String, _
                                          ByVal numeroRicetta As String, _
                                          ByRef tipoInvio As Integer, _
                                          ByRef errore As String) As Boolean

        QueryTipoInvioRicetta = False
        Try
            general.SetModelConnection(passaA)

            ' The stored integer is returned without going through the enum, so a value outside
            ' TipoInvio comes back as it is.
            Dim ricetta As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numeroRicetta).FirstOrDefault
            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            Else

                tipoInvio = ricetta.TipoInvio

            End If
            QueryTipoInvioRicetta = True
        Catch ex As Exception
            ' Unlike the other methods, errore carries no method prefix here; the prefix is added
            ' only to the logged text.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QueryTipoInvioRicetta: " & errore)
        End Try
    End Function


    ''' <summary>
    ''' Aggiorna lo stato delle ricette
    ''' </summary>
    Public Function UpdateStatoRicette(ByVal passaA As String, _
                                       ByRef numeriRicetta() As String, _
                                       ByVal stato As Stato, _
                                       ByVal erroriDalServer As String, _
                                       ByRef errore As String) As Boolean

        UpdateStatoRicette = False
        Try
            general.SetModelConnection(passaA)

            ' Every number is looked up before anything is saved. A missing number throws before
            ' SaveChanges, so this call writes none of the rows.
            For Each numero As String In numeriRicetta

                Dim ricetta As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numero).FirstOrDefault
                If ricetta Is Nothing Then
                    Throw New Exception("Ricetta inesistente: " & numero)
                Else

                    ' Stato is stored by name, e.g. Stato.IAE becomes "IAE". DataInvio takes the
                    ' current time, and Errori is overwritten even when erroriDalServer is
                    ' Nothing.
                    ricetta.Stato = stato.ToString
                    ricetta.DataInvio = Now
                    ricetta.Errori = erroriDalServer
                End If

            Next

            ' A single SaveChanges writes all rows together, and success needs one written entry
            ' per array element. An empty array gives 0 = 0 and True. A repeated number touches
            ' one row but counts twice, so {"A","A"} gives 1 ≠ 2 and returns False after the row
            ' was saved.
            Dim res As Integer = general.model.SaveChanges()
            If res = numeriRicetta.Length Then
                UpdateStatoRicette = True
                Exit Function
            Else
                Throw New Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As Exception
            errore = "UpdateStatoRicette: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Aggiorna il campo degli errori del server delle ricette
    ''' </summary>
    Public Function UpdateErroreRicette(ByVal passaA As String, _
                                        ByRef numeriRicetta() As String, _
                                        ByVal erroriDalServer As String, _
                                        ByRef errore As String) As Boolean

        UpdateErroreRicette = False
        Try
            general.SetModelConnection(passaA)

            For Each numero As String In numeriRicetta

                Dim ricetta As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numero).FirstOrDefault
                If ricetta Is Nothing Then
                    Throw New Exception("Ricetta inesistente: " & numero)
                Else
                    ' Only Errori changes here; Stato and DataInvio keep their values.
                    ricetta.Errori = erroriDalServer
                End If


            Next

            ' Same count rule as UpdateStatoRicette: one written entry is expected for each
            ' element of numeriRicetta.
            Dim res As Integer = general.model.SaveChanges()
            If res = numeriRicetta.Length Then
                UpdateErroreRicette = True
                Exit Function
            Else
                Throw New Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As Exception
            errore = "UpdateErroreRicette: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function


    ''' <summary>
    ''' aggiorna il tipo invio della ricetta
    ''' </summary>
    Public Function UpdateTipoInvioRicetta(ByVal passaA As String, _
                                           ByVal numeroRicetta As String, _
                                           ByVal tipoInvio As TipoInvio, _
                                           ByRef errore As String) As Boolean


        UpdateTipoInvioRicetta = False
        Try
            general.SetModelConnection(passaA)

            Dim ricetta As RicettaCDA2 = (From r In general.model.RicetteCDA2 Where r.NumeroRicetta = numeroRicetta).FirstOrDefault
            If ricetta Is Nothing Then
                Throw New Exception("Ricetta inesistente: " & numeroRicetta)
            Else

                ' Same conversion as in ScriviRicetta, so the member's integer value is stored.
                ricetta.TipoInvio = CInt([Enum].Parse(GetType(TipoInvio), CInt(tipoInvio)))
            End If

            ' Only exactly one written row counts as success.
            Dim res As Integer = general.model.SaveChanges()
            If res = 1 Then
                UpdateTipoInvioRicetta = True
                Exit Function
            Else
                Throw New Exception("Errore in inserimento record. Numero di record modificati diverso dal previsto.")
            End If
        Catch ex As Exception
            errore = "UpdateTipoInvioRicette: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Restituisce lo stato delle ricette in lavorazione lato MMG
    ''' </summary>
    Public Function QueryStatoCodaInvio(ByVal passaA As String, _
                                        ByRef ininvio As Integer, _
                                        ByRef inviate As Integer, _
                                        ByRef errate As Integer, _
                                        ByRef errore As String) As Boolean


        QueryStatoCodaInvio = False
        Try

            ' The counters are zeroed before anything else. On failure the caller may therefore
            ' see counts from the rows handled before the error.
            ininvio = 0 'InInvio
            inviate = 0 'AAA ed IAA
            errate = 0 'AAE, IAE ed errore di client

            general.SetModelConnection(passaA)

            ' In this raw SQL, DATEDIFF in days is 0 for rows created on the database server's
            ' current calendar day, so the day boundary follows the server clock, not this
            ' machine's.
            Dim query As String = "Select * from RicetteCDA2 where DATEDIFF(day, DataCreazione, Getdate()) = 0"
            Dim ricette As List(Of RicettaCDA2) = general.model.ExecuteStoreQuery(Of RicettaCDA2)(query).ToList

            If ricette IsNot Nothing Then
                If ricette.Count > 0 Then
                    For Each ricetta As RicettaCDA2 In ricette

                        ' Rows with a null or empty Stato fall into no group. A Stato text that is
                        ' not a member name makes Enum.Parse throw, and the method returns False.
                        If ricetta.Stato IsNot Nothing AndAlso ricetta.Stato <> "" Then
                            Select Case CType([Enum].Parse(GetType(Stato), ricetta.Stato), Stato)
                                Case Stato.InInvio
                                    ininvio += 1
                                Case Stato.AAA, Stato.IAA
                                    inviate += 1
                                Case Stato.AAE, Stato.IAE, Stato.ErrClient
                                    errate += 1

                            End Select
                        End If
                    Next
                End If
            End If

            QueryStatoCodaInvio = True
            Exit Function
        Catch ex As Exception
            ' ex.ToString is used here, so errore also contains the exception type and stack
            ' trace.
            errore = "QueryStatoCodaInvio: " & ex.ToString
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog(errore)
        End Try
    End Function

#End Region

End Class
