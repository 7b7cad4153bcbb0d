' Exposes to COM a set of Boolean functions that store and read ConfigMEF, RicettaMEF,
' PazienteMEF, EsenzioneMEF, LottoNRE and Config rows through the Entity Framework ObjectContext
' held in generale.model. Each public function calls generale.SetModelConnection with passaA
' before it touches generale.model. On success a function returns True. On any exception it
' returns False, puts the message of the exception and of up to two inner exceptions into the
' ByRef errore, and logs that text through General.ScriviLog. The bulk Scrivi functions replace a
' whole table by deleting every row before inserting the new ones, and two of them do this inside
' a TransactionScope so that a failed insert also rolls back the deletion. ConsumaNRE and
' AttivaNRE keep a running 15-character NRE in the Config row named NREProssimo, moving to the
' oldest available LottoNRE when the current lot's counter runs out.
Imports System.Data.Objects


''' <summary>
''' The three GUID constants are handed to ComClass so that the COM class, interface and events
''' identifiers are fixed values in the source rather than generated.
''' </summary>
<ComClass(MIR.ClassId, MIR.InterfaceId, MIR.EventsId)> _
Public Class MIR

#Region "COM GUIDs"
    Public Const ClassId As String = "80dfaa57-a873-45d9-a252-5c695d9421be"
    Public Const InterfaceId As String = "e492e579-76c9-4023-94f6-7e31b3386022"
    Public Const EventsId As String = "e1231b3d-6d78-474e-a6fb-8cd383ac809a"
#End Region

    ''' <summary>
    ''' There is one General per MIR instance, shared by every method, and its model is the
    ''' ObjectContext that all queries and SaveChanges calls go through.
    ''' </summary>
    Private generale As New General

    ''' <summary>
    ''' Replaces the ConfigMEF table with the single passed row, and there is no transaction around
    ''' it.
    ''' </summary>
    Public Function ScriviConfig(ByVal passaA As String, ByRef config As ConfigMEF, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            'salvo la nuova configurazione cancellando tutto quanto presente 
            For Each c As ConfigMEF In generale.model.ConfigMEFItems
                ' Deletions are only marked here; they reach the database together with the insert
                ' in the single SaveChanges below.
                generale.model.ConfigMEFItems.DeleteObject(c)
            Next

            'ora inserisco tutti i record
            generale.model.ConfigMEFItems.AddObject(config)

            ' The count returned by SaveChanges includes the deleted rows as well as the inserted
            ' one, so any non-zero value is accepted as success.
            Dim record As Integer = generale.model.SaveChanges
            If record > 0 Then
                result = True
            Else
                errore = "Errore in inserimento. Nessun record modificato."
            End If

        Catch ex As Exception
            ' Flattens up to three levels of exception messages into one string; the same pattern
            ' closes every function in the class.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ScriviConfig: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Reads ConfigMEF with raw SQL through ExecuteStoreQuery, so result columns are mapped to
    ''' ConfigMEF properties by name.
    ''' </summary>
    Public Function QueryConfig(ByVal passaA As String, ByRef config As ConfigMEF, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            Dim commandText As String = "Select * from ConfigMEF"
            Dim lista As List(Of ConfigMEF) = generale.model.ExecuteStoreQuery(Of ConfigMEF)(commandText).ToList
            ' Exactly one row is required: zero rows and more than one row both become errors, and
            ' config is assigned only in the single-row case.
            If lista.Count = 1 Then
                config = lista.FirstOrDefault
                result = True
            ElseIf lista.Count = 0 Then
                Throw New Exception("Attenzione! Le credenziali di accesso non sono state inserite!")
            Else
                Throw New Exception("Errore: La tabella di configurazione del MEF contiene più di una riga!")
            End If
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryConfig: " & errore)
        End Try

        Return result
    End Function



    ''' <summary>
    ''' Inserts one RicettaMEF built from the arguments, and succeeds only when SaveChanges reports
    ''' exactly one written row.
    ''' </summary>
    Public Function ScriviRicetta(ByVal passaA As String, ByVal numeroRicetta As String, ByVal protocolloSAC As String, ByVal dataInvio As Date, ByVal operazione As String, messaggioXML As String, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            Dim ricetta As New RicettaMEF
            ricetta.NumeroRicetta = numeroRicetta
            ricetta.ProtocolloSAC = protocolloSAC
            ' A default Date has zero Ticks, so an unset dataInvio leaves DataInvio untouched
            ' instead of storing the minimum date.
            If dataInvio.Ticks > 0 Then ricetta.DataInvio = dataInvio
            ricetta.Op = operazione
            ricetta.MessaggioXML = messaggioXML
            ricetta.DataCreazione = Now()
            ' Autore records the machine, the Windows user and the passaA argument, the same stamp
            ' used for Config rows further down.
            ricetta.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA

            'ora inserisco tutti i record
            Call generale.model.RicetteMEF.AddObject(ricetta)

            Dim record As Integer = generale.model.SaveChanges
            If record = 1 Then
                result = True
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ScriviRicetta: " & errore)
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Replaces the whole PazientiMEF table with the passed items. pazienti is late bound, so each
    ''' item only needs properties with these names, and the collection needs a Length.
    ''' </summary>
    Public Function ScriviPazienti(ByVal passaA As String, ByVal pazienti As Object, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            ' The ambient transaction spans both SaveChanges calls, so if the insert count check
            ' fails the earlier deletion is rolled back as well.
            Using tx As New System.Transactions.TransactionScope
                'svuoto la tabella dei pazienti
                For Each c As PazienteMEF In generale.model.PazientiMEF
                    generale.model.PazientiMEF.DeleteObject(c)
                Next

                'commit della cancellazione
                generale.model.SaveChanges()

                'ora inserisco tutti i record
                For Each p In pazienti
                    ' Each item's date fields are strings parsed by DataDaStringa, so one
                    ' malformed date aborts the whole replacement.
                    Dim pm As New PazienteMEF
                    pm.codAsl = p.codAsl
                    pm.codAslResASL = p.codAslResASL
                    pm.codAslResAT = p.codAslResAT
                    pm.codFiscAss = p.codFiscAss
                    pm.codReg = p.codReg
                    pm.codRegResASL = p.codRegResASL
                    pm.codRegResAT = p.codRegResAT
                    pm.cognome = p.cognome
                    pm.dataFineAssistenza = DataDaStringa(p.dataFineAssistenza)
                    pm.dataFineAssistenzaSSN = DataDaStringa(p.dataFineAssistenzaSSN)
                    pm.dataInizioAssistenza = DataDaStringa(p.dataInizioAssistenza)
                    pm.nome = p.nome

                    Call generale.model.PazientiMEF.AddObject(pm)
                Next

                Dim record As Integer = generale.model.SaveChanges
                ' Deletions were already saved, so this SaveChanges counts only inserts, and that
                ' count must equal the number of passed items before the transaction is completed.
                If record <> pazienti.Length Then
                    Throw New Exception("Errore in inserimento record pazienti. Il conteggio dei record non corrisponde.")
                Else
                    tx.Complete()
                    result = True
                End If
            End Using

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ScriviPazienti: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Parses text shaped like "yyyy-MM-dd HH:mm:ss", with optional fractional seconds, into a Date
    ''' without using culture settings.
    ''' </summary>
    Private Function DataDaStringa(ByVal dataStringa As String) As Date
        Dim parti() As String
        Dim parti2() As String

        ' Input without a space, or without three time parts, makes the array indexing below throw
        ' IndexOutOfRangeException, and the caller's Catch reports it.
        parti = dataStringa.Split(" ")
        parti2 = parti(0).Split("-")
        Dim parti3() As String = parti(1).Split(":")

        ' Fractional seconds are cut off. For example "2012-03-04 05:06:07.250" gives seconds part
        ' "07", which yields 4 March 2012 05:06:07.
        If parti3(2).Contains(".") Then parti3(2) = parti3(2).Substring(0, parti3(2).IndexOf("."))
        Dim data As New Date(CInt(parti2(0)), CInt(parti2(1)), CInt(parti2(2)), CInt(parti3(0)), CInt(parti3(1)), CInt(parti3(2)))

        Return data
    End Function

    ''' <summary>
    ''' Loads every PazientiMEF row with no filter or ordering.
    ''' </summary>
    Public Function QueryPazienti(ByVal passaA As String, ByRef pazienti As List(Of PazienteMEF), ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            Dim query = (From p In generale.model.PazientiMEF
                        Select p)
            pazienti = query.ToList
            result = True


        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryPazienti: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Looks up a patient by codFiscAss. When no row matches, paziente becomes Nothing but the
    ''' function still returns True, so callers must check for Nothing.
    ''' </summary>
    Public Function QueryPaziente(ByVal passaA As String, codiceFiscale As String, ByRef paziente As PazienteMEF, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            Dim query = From pz In generale.model.PazientiMEF
                        Where pz.codFiscAss = codiceFiscale
                        Select pz
            paziente = query.FirstOrDefault
            result = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryPaziente: " & errore)
        End Try


        Return result
    End Function

    ''' <summary>
    ''' Replaces the EsenzioniMEF table with the child elements of a root element named
    ''' listaEsenzioni, which has no XML namespace.
    ''' </summary>
    Public Function ScriviEsenzioni(passaA As String, listaDoc As XDocument, ByRef errore As String) As Boolean
        Dim result As Boolean = False
        ' An empty namespace makes listaName match an unqualified listaEsenzioni element, so the
        ' document's root must carry no namespace.
        Dim ns As XNamespace = ""
        Dim listaName As XName = ns.GetName("listaEsenzioni")
        Dim record As Integer

        Try
            Call generale.SetModelConnection(passaA)

            Using tx As New System.Transactions.TransactionScope

                'svuoto la tabella
                For Each e As EsenzioneMEF In generale.model.EsenzioniMEF
                    generale.model.EsenzioniMEF.DeleteObject(e)
                Next

                'commit della cancellazione
                generale.model.SaveChanges()

                'inserisco le nuove esenzioni
                For Each esenzione As XElement In listaDoc.Elements(listaName).Elements
                    Dim es As New EsenzioneMEF
                    es.id = Guid.NewGuid
                    ' A missing child element makes Element return Nothing and .Value throw; the
                    ' exception leaves the transaction uncompleted, so the old rows stay.
                    es.codiceFiscale = esenzione.Element("codicefiscale").Value
                    es.cognome = esenzione.Element("cognome").Value
                    es.nome = esenzione.Element("nome").Value
                    es.codiceEsenzione = esenzione.Element("codiceEsenzione").Value
                    ' The element text is assigned straight to the date properties and converted
                    ' implicitly, so the format accepted depends on the current culture.
                    es.dataInizio = esenzione.Element("dataInizioEsenzione").Value
                    es.dataFine = esenzione.Element("dataFineEsenzione").Value

                    Call generale.model.EsenzioniMEF.AddObject(es)
                Next

                record = generale.model.SaveChanges
                ' An empty list legitimately saves zero rows; in that case the transaction still
                ' commits, leaving the table empty.
                If record > 0 OrElse Not listaDoc.Elements(listaName).Elements.Any Then
                    tx.Complete()
                    result = True
                Else
                    Throw New Exception("Errore in inserimento record esenzioni. Il conteggio dei record non corrisponde.")
                End If
            End Using

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ScriviEsenzioni: " & errore)
        End Try

        Return result
    End Function

    Public Function QueryEsenzioni(ByVal passaA As String, ByRef esenzioni As List(Of EsenzioneMEF), ByRef errore As String) As Boolean
        Dim result As Boolean = False


        Try
            Call generale.SetModelConnection(passaA)

            Dim q = From e In generale.model.EsenzioniMEF
                    Order By e.cognome
                    Select e
            esenzioni = q.ToList
            result = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryEsenzioni: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Clears EsenzioniMEF and fills it with 200 generated rows numbered 1 to 200, without a
    ''' transaction, so a failed insert leaves the table already emptied.
    ''' </summary>
    Public Function Scrivi200Esenzioni(passaA As String, ByRef errore As String) As Boolean
        Dim result As Boolean = False
        Dim record As Integer

        Try
            Call generale.SetModelConnection(passaA)

            'svuoto la tabella
            For Each e As EsenzioneMEF In generale.model.EsenzioniMEF
                generale.model.EsenzioniMEF.DeleteObject(e)
            Next

            'commit della cancellazione
            generale.model.SaveChanges()

            'inserisco 200 esenzioni
            For c = 1 To 200

                Dim es As New EsenzioneMEF
                es.id = Guid.NewGuid
                es.codiceFiscale = "BTAIGZ" & c.ToString
                es.cognome = "beata" & c.ToString
                es.nome = "ignoranza" & c.ToString
                es.codiceEsenzione = "E03"
                es.dataInizio = New Date(2011, 1, 1)
                es.dataFine = New Date(2014, 1, 1)

                Call generale.model.EsenzioniMEF.AddObject(es)
            Next

            record = generale.model.SaveChanges
            If record > 0 Then
                result = True
            Else
                Throw New Exception("Errore in inserimento record esenzioni. Il conteggio dei record non corrisponde.")
            End If

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ScriviEsenzioni: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns every LottoNRE with the most recently requested first, which is the reverse of the
    ''' order used when picking the next lot.
    ''' </summary>
    Public Function QueryLottiNRE(ByVal passaA As String, ByRef lottiNRE As List(Of LottoNRE), ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)


            Dim query = From b In generale.model.LottiNRE
                        Order By b.dataRichiesta Descending
                        Select b
            lottiNRE = query.ToList
            result = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryLottiNRE: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Overwrites any id and dataRichiesta the caller set. dataRichiesta is what ConsumaNRE and
    ''' AttivaNRE sort on when picking the oldest available lot.
    ''' </summary>
    Public Function AggiungiLottoNRE(ByVal passaA As String, lottoE As LottoNRE, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            lottoE.id = Guid.NewGuid
            lottoE.dataRichiesta = Now()
            generale.model.LottiNRE.AddObject(lottoE)

            Dim record As Integer = generale.model.SaveChanges
            If record > 0 Then
                result = True
            Else
                Throw New Exception("Errore in inserimento record LottoNRE. Il conteggio dei record non corrisponde.")
            End If
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR AggiungiLottoNRE: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Counts lots with codEsito "00" that are not exhausted, which is the same filter ConsumaNRE
    ''' and AttivaNRE use to find the next lot.
    ''' </summary>
    Public Function QueryNumeroLottiNREDisponibili(ByVal passaA As String, ByRef lotti As Integer, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            Call generale.SetModelConnection(passaA)

            Dim query = From b In generale.model.LottiNRE
                        Where b.codEsito = "00" And Not b.lottoEsaurito
                        Select b
            lotti = query.Count
            result = True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR QueryNumeroLottiNREDisponibili: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns through NRE the value currently stored in NREProssimo, and saves the value that
    ''' follows it as the new NREProssimo, all in one transaction.
    ''' </summary>
    Public Function ConsumaNRE(ByVal passaA As String, ByRef NRE As String, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            'Verifichiamo che la gestione del NRE sia abilitata
            Dim valore1 As String
            Dim errore2 As String
            ' generale.QueryConfig is called before SetModelConnection, with passaA passed to it
            ' directly, and it checks that the NREAttivo setting reads "SI".
            If Not generale.QueryConfig(passaA, "NREAttivo", valore1, errore2) Then Throw New Exception(errore2)

            If valore1 <> "SI" Then Throw New Exception("ERRORE: E' necessario prima abilitare la gestione del NRE")

            Dim nreNuovo As String
            If Not generale.QueryConfig(passaA, "NREProssimo", valore1, errore2) Then Throw New Exception(errore2)
            If valore1 = "" Then Throw New Exception("ERRORE: E' necessario prima abilitare la gestione del NRE")

            Call generale.SetModelConnection(passaA)

            'Iniziamo la transaction
            Using tx As New System.Transactions.TransactionScope
                    'Entriamo nel cuore della procedura di consumo
                    Dim c, agp, pag, ago As String
                    Dim nnn As Long
                    Dim finito As Boolean
                    Dim numero As String

                    'Leggiamo la tabella di configurazione
                    Dim rj As IQueryable(Of Config) = generale.model.Config.Where(Function(p) p.Nome = "NREProssimo")
                    If rj.Count <> 1 Then Throw New Exception("Manca il parametro NREProssimo nella tabella MSSQL Config")
                    NRE = rj.First.Valore
                    If NRE.Length <> 15 Then Throw New Exception("Errore: NRE di lunghezza diversa da 15 caratteri")

                    'Dividiamo ora il NRE nei vari pezzi
                    c = NRE.Substring(0, 5)
                    agp = NRE.Substring(5, 1)
                    Select Case agp
                        Case "0"
                            ago = NRE.Substring(6, 7)
                            pag = NRE.Substring(13, 2)
                            ' A counter made only of nines is the last value of the lot, so the
                            ' next call must switch to a new lot.
                            If pag = "99" Then finito = True
                        Case "1"
                            ago = NRE.Substring(6, 6)
                            pag = NRE.Substring(12, 3)
                            If pag = "999" Then finito = True
                        Case "2"
                            ago = NRE.Substring(6, 5)
                            pag = NRE.Substring(11, 4)
                            If pag = "9999" Then finito = True
                        Case "3"
                            ago = NRE.Substring(6, 4)
                            pag = NRE.Substring(10, 5)
                            If pag = "99999" Then finito = True
                        Case "4"
                            Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                        Case Else
                            Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                    End Select

                    'si passa agp e ago e prosegue
                    'pag è la numerazione da incrementare continuamente

                    If Not finito Then
                        'cerchiamo il numeratore pag e lo incrementiamo di 1
                        nnn = Convert.ToInt64(pag) + 1
                        numero = nnn.ToString
                        While numero.Length < pag.Length
                            numero = "0" & numero
                        End While
                        pag = numero
                    Else
                        'siamo a fine numerazione

                        'prendiamo il codice del nuovo lotto
                        Dim query8 As IQueryable(Of LottoNRE) = From p In generale.model.LottiNRE
                                                                Where p.codLotto = ago And p.identificativoLotto = agp
                                                                Select p
                        ' The current lot is located by code and kind, and exactly one match is
                        ' required; zero matches also fail here.
                        If query8.Count <> 1 Then Throw New Exception("Errore: Piu' di un lotto con lo stesso codice: " & ago & " e id: " & agp & " -  NRE:" & NRE)
                        Dim lott As LottoNRE = query8.First
                        'aggiorna
                        lott.lottoEsaurito = True
                        lott.dataEsaurimento = Now()
                        generale.model.SaveChanges()

                        'Ora cerchiamo quello nuovo!
                        Dim query6 As IQueryable(Of LottoNRE) = generale.model.LottiNRE.Where(Function(p) p.codEsito = "00" And Not p.lottoEsaurito).OrderBy(Function(p) p.dataRichiesta)
                        If query6.Count < 1 Then Throw New Exception("Errore: Non esistono altri lotti di NRE disponibili! Scaricare altri lotti prima di proseguire: -  NRE:" & NRE)
                        Dim lotto As LottoNRE = query6.First
                        ago = lotto.codLotto
                        agp = lotto.identificativoLotto

                        'Facciamo un controllo di congruenza
                        If c.Trim <> (lotto.codRegione.Trim & lotto.codRagLotto.Trim) Then Throw New Exception("Errore: Controllo di congruenza parametri Lotto: " & c.Trim & " <> " & lotto.codRegione.Trim & lotto.codRagLotto.Trim)

                        ' A fresh lot starts its counter at all zeros, with the width set by its
                        ' kind, so the stored value is the first number of the new lot.
                        Select Case agp
                            Case "0"
                                pag = "00"
                            Case "1"
                                pag = "000"
                            Case "2"
                                pag = "0000"
                            Case "3"
                                pag = "00000"
                            Case "4"
                                Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                            Case Else
                                Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                        End Select
                    End If

                    'Costruiamo ora il prossimo NRE
                    nreNuovo = c & agp & ago & pag

                    ' This also catches a lot whose codLotto length does not match the width its
                    ' kind expects.
                    If nreNuovo.Length <> 15 Then Throw New Exception("Errore: prossimoNRE di lunghezza diversa da 15 caratteri: " & nreNuovo)

                    'Salviamo il prossimo NRE
                    Dim Riga As Config = (From p In generale.model.Config
                                          Where p.Nome = "NREProssimo"
                                          Select p).First
                    Riga.Valore = nreNuovo
                    Riga.Data = Now()
                    Riga.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA

                    ' The new NREProssimo and any lot exhaustion are committed together; an
                    ' exception before tx.Complete discards both.
                    Call generale.model.SaveChanges()
                    tx.Complete()
                    result = True
            End Using

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR ConsumaNRE: " & errore)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Turns NRE handling on: it sets NREAttivo to "SI", creates the NREProssimo row from the first
    ''' number of the oldest available lot, and returns that number through NRE.
    ''' </summary>
    Public Function AttivaNRE(ByVal passaA As String, ByRef NRE As String, ByRef errore As String) As Boolean
        Dim result As Boolean = False

        Try
            'Verifichiamo che la gestione del NRE non sia attiva
            Dim valore1 As String
            Dim errore2 As String
            ' Activation is refused when NREProssimo already holds a value, as reported by
            ' generale.QueryConfig.
            If Not generale.QueryConfig(passaA, "NREProssimo", valore1, errore2) Then Throw New Exception(errore2)
            If valore1 <> "" Then Throw New Exception("ERRORE: NRE già attivo")

            Call generale.SetModelConnection(passaA)

            'Iniziamo la transaction
            Using tx As New System.Transactions.TransactionScope

                    'verifichiamo prima che il NREAttivo non sia presente
                    Dim rj As IQueryable(Of Config) = generale.model.Config.Where(Function(p) p.Nome = "NREAttivo")
                    ' NREAttivo is created when it is absent and updated when there is exactly
                    ' one; the change is saved only by the single SaveChanges at the end.
                    If rj.Count = 0 Then
                        Dim cfg As New Config
                        cfg.Nome = "NREAttivo"
                        cfg.Descrizione = ""
                        cfg.Valore = "SI"
                        cfg.Data = Now()
                        cfg.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA
                        generale.model.Config.AddObject(cfg)
                    ElseIf rj.Count = 1 Then
                        Dim cfg As Config = rj.First
                        cfg.Valore = "SI"
                    Else
                        Throw New Exception("ERRORE: Piu' di un record NREAttivo nella tabella config")
                    End If

                    'Peschiamo il prossimo lotto disponibile
                    Dim query6 As IQueryable(Of LottoNRE) = generale.model.LottiNRE.Where(Function(p) p.codEsito = "00" And Not p.lottoEsaurito).OrderBy(Function(p) p.dataRichiesta)
                    If query6.Count < 1 Then Throw New Exception("Errore: Non esistono altri lotti di NRE disponibili! Scaricare altri lotti prima di proseguire")
                    Dim lotto As LottoNRE = query6.First
                    Dim ago As String = lotto.codLotto
                    Dim agp As String = lotto.identificativoLotto
                    'C+NN
                    Dim c As String = lotto.codRegione & lotto.codRagLotto
                    Dim pag As String
                    Select Case agp
                        Case "0"
                            pag = "00"
                        Case "1"
                            pag = "000"
                        Case "2"
                            pag = "0000"
                        Case "3"
                            pag = "00000"
                        Case "4"
                            Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                        Case Else
                            Throw New Exception("Errore: Identificativo lotto non riconosciuto: " & agp & " -  NRE:" & NRE)
                    End Select

                    NRE = c & agp & ago & pag

                    If NRE.Length <> 15 Then Throw New Exception("Errore: prossimoNRE di lunghezza diversa da 15 caratteri: " & NRE)

                    ' A new NREProssimo row is always added. The check at the top relies on there
                    ' being no such row with a value, since ConsumaNRE requires exactly one.
                    Dim newrecord As New Config
                    newrecord.Nome = "NREProssimo"
                    newrecord.Valore = NRE
                    newrecord.Descrizione = ""
                    newrecord.Data = Now()
                    newrecord.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA
                    generale.model.Config.AddObject(newrecord)
                    ' NREAttivo and NREProssimo are saved in one SaveChanges inside the
                    ' transaction, so either both are written or neither is.
                    generale.model.SaveChanges()
                    tx.Complete()

                    result = True
            End Using
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("MIR AttivaNRE: " & errore)
        End Try

        Return result
    End Function

End Class
