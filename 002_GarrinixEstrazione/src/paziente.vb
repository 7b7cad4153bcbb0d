' Builds one patient's record from in-memory tables of a Btrieve-based archive, keyed by the
' patient code held in m_codcli. A constructor sets that code and can also load personal data from
' a list of records. Each Recupera method then scans a table passed in and keeps only the rows
' with the same code. It turns fixed-width char fields and OLE Automation day counts into strings
' and dates on the object's lists and sub-objects. The query functions below read only those
' filled lists, so the matching loader must run first, or they return False or a default result.
Imports Garrinix.Btrieve
Imports Garrinix.Btrieve.Nativo

Public Class paziente

#Region "Properties"
    'Proprietà
    Private Property m_codcli As Integer
    Public Property codcli As Integer
        Get
            Return m_codcli
        End Get
        Set(ByVal value As Integer)
            m_codcli = value
        End Set
    End Property

    ''' <summary>
    ''' These sub-objects are created up front, so the loaders can write into them through With
    ''' blocks without creating them first.
    ''' </summary>
    Public Property anagrafica As New anagrafica
    Public Property residenza As New indirizzo
    Public Property domicilio As New indirizzo
    Public Property datiSSN As New datiSSN
    Public Property privacy As New privacy

    ''' <summary>
    ''' Unlike the members created with New, these three start as Nothing and are not assigned
    ''' anywhere in this class.
    ''' </summary>
    Public Property rigaEstrazioneDolore As rigaEstrazioneDolore
    Public Property rigaEstrazioneQuick As rigaEstrazioneQuick

    Public Property rigaEstrazioneSM As rigaEstrazioneSindromeMetabolica

    Public Property esenzioni As New List(Of esenzione)

    Public Property problemi As New List(Of problema)

    Public Property misure As New List(Of misura)

    Public Property anamnesi As New anamnesi

    Public Property prescrizioni As New List(Of prescrizione)

    Public Property adesioneProgettoDolore As Boolean

    Public Property adesioneProgettoQuick As Boolean

    ''' <summary>
    ''' Raised by the adesioneProgettoSMetabolica setter, and only when the stored value actually
    ''' changes.
    ''' </summary>
    Public Event adesioneProgettoSindromeMetabolica_changed()
    Private m_adesioneProgetto As Boolean
    Public Property adesioneProgettoSMetabolica As Boolean
        Get
            Return m_adesioneProgetto
        End Get
        Set(ByVal value As Boolean)
            ' Assigning the current value again raises nothing; the field is updated before
            ' RaiseEvent, so handlers read the new value.
            If Not m_adesioneProgetto = value Then
                m_adesioneProgetto = value

                RaiseEvent adesioneProgettoSindromeMetabolica_changed()
            End If

        End Set
    End Property

    Public Property adesioneProgetti As New List(Of AdesioneProgetto)


    Public Property esitiEsami As New List(Of EsitoEsame)

#End Region 'Properties 

#Region "Costruttore"
    ''' <summary>
    ''' Record list handed to the second constructor; RecuperaAnagrafica searches it, so it must
    ''' hold an entry for this patient's code.
    ''' </summary>
    Dim m_tabellaAnagrafica As New List(Of Type_anagpaz)

    ''' <summary>
    ''' Stores only the code; personal data stays empty until RecuperaAnagrafica_byCodcli runs.
    ''' </summary>
    Sub New(ByVal codcli As Integer)
        m_codcli = codcli

    End Sub

    ''' <summary>
    ''' The list and the code are stored before the call because RecuperaAnagrafica reads both of
    ''' them.
    ''' </summary>
    Sub New(ByVal listaAnagrafica As List(Of Type_anagpaz), ByVal codcli As Integer)
        m_codcli = codcli

        m_tabellaAnagrafica = listaAnagrafica

        RecuperaAnagrafica()

    End Sub
#End Region 'Costruttore 

#Region "Estrazione dati da Garrinix 14"

    Private Sub RecuperaAnagrafica()

        ' First throws InvalidOperationException when no record has this code, so the constructor
        ' fails for a patient absent from the list.
        Dim anag = (From el In m_tabellaAnagrafica Where el.codcli = m_codcli).First

        With anagrafica
            .cognome = General.StringFromChars(anag.cognome)
            .nome = General.StringFromChars(anag.Nome)
            .codfis = General.StringFromChars(anag.codfis)
            .sesso = General.StringFromChars(anag.sesso)
            ' FromOADate turns the stored day count into a Date; a zero field gives the OLE
            ' Automation base date, not an empty value.
            .dataNascita = Date.FromOADate(anag.datan)
            .dataMorte = Date.FromOADate(anag.datad)
        End With

        With datiSSN
            .codSSN = New String(anag.codreg)
            .dataFineAssistenzaSSN = Date.FromOADate(anag.datar)
            .dataInizioAssistenzaSSN = Date.FromOADate(anag.datas)
        End With

        With privacy
            ' Each consent is True only when the whole char field reads exactly "S"; a lowercase
            ' letter or any padding gives False.
            .AcconsenteRete = New String(anag.acconsenterete) = "S"
            .AcconsenteASL = New String(anag.consensoASL) = "S"
            .AcconsentePrivati = New String(anag.consensoA89) = "S"
        End With

    End Sub

    ''' <summary>
    ''' Same mapping as RecuperaAnagrafica, but it takes the table as an argument and also resets
    ''' the patient code. This lets an object built with the code-only constructor load its personal
    ''' data later.
    ''' </summary>
    Sub RecuperaAnagrafica_byCodcli(ByVal tabellaAnagrafiche As List(Of Type_anagpaz), ByVal codcli As Integer)
        m_codcli = codcli

        Dim anag = (From el In tabellaAnagrafiche Where el.codcli = m_codcli).First

        With anagrafica
            .cognome = General.StringFromChars(anag.cognome)
            .nome = General.StringFromChars(anag.Nome)
            .codfis = General.StringFromChars(anag.codfis)
            .sesso = General.StringFromChars(anag.sesso)
            .dataNascita = Date.FromOADate(anag.datan)
            .dataMorte = Date.FromOADate(anag.datad)
        End With

        With datiSSN
            .codSSN = New String(anag.codreg)
            .dataFineAssistenzaSSN = Date.FromOADate(anag.datar)
            .dataInizioAssistenzaSSN = Date.FromOADate(anag.datas)
        End With

        With privacy
            .AcconsenteRete = New String(anag.acconsenterete) = "S"
            .AcconsenteASL = New String(anag.consensoASL) = "S"
            .AcconsentePrivati = New String(anag.consensoA89) = "S"
        End With

    End Sub

    Sub RecuperaProblemi(ByVal tabellaProblemi As List(Of Type_problemi))
        ' Clearing first makes a repeated call replace the list instead of appending to it.
        problemi.Clear()
        ' An exception on any row ends the loop silently, leaving problemi with only the rows
        ' added before it.
        Try
            For Each el In (From eel As Type_problemi In tabellaProblemi Where eel.codcli = m_codcli)
                Dim p = New problema
                p.diagnosi = (New String(el.diagnosi)).Trim
                p.dataInizio = Date.FromOADate(el.dataA)
                ' Only a problem with status "C" or "I" gets a real end date; any other status
                ' (an open problem) gets today's date, as it lasts until today.
                p.dataFine = IIf(el.status = "C" Or el.status = "I", Date.FromOADate(el.datam), Date.Today)
                p.descrizione = (New String(el.dexDiagnosi)).Trim
                problemi.Add(p)

            Next
        Catch ex As Exception

        End Try


    End Sub

    Sub RecuperaAnamnesi(ByVal tabellaAnamnesi As List(Of Type_anmp))
        ' Only the first row with the patient's code is used; Exit For ignores any later rows.
        For Each el In tabellaAnamnesi
            If el.codcli = m_codcli Then
                anamnesi.ConvertiValoreDaTabellaGarrinix_ValoreFumo(el.fumo)
                ' Asc returns the character code of the field's first char, and that code is taken
                ' as the count itself. For example, a character with code 10 gives 10 cigarettes.
                anamnesi.nSigarette = Asc(New String(el.Nsigarette))
                anamnesi.nSigari = Asc(New String(el.Nsigari))

                anamnesi.etaInizioFumo = CUShort(el.etaInFumo)
                anamnesi.etaFineFumo = CUShort(Asc(New String(el.finefumo)))
                Exit For
            End If
        Next


    End Sub

    Sub RecuperaMisure(ByVal tabellaMisure As List(Of Type_misure))
        ' Each call starts from an empty list.
        misure.Clear()

        Try
            ' Each nonzero measure in a row becomes its own misura with the row's date, and zero
            ' means not recorded. A row with bmi 24.5 and peso 70 yields two entries: one carrying
            ' only the BMI and one carrying only the weight.
            For Each el In tabellaMisure
                If (el.bmi <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam), el.bmi))
                End If

                If (el.pmin <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    ' The record just added is last in the list, so Count - 1 reaches it to set
                    ' the one value the constructor did not take.
                    misure(misure.Count - 1).pressioneMin = CDec(el.pmin)
                End If

                If (el.pmax <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    misure(misure.Count - 1).pressioneMax = CDec(el.pmax)
                End If

                If (el.peso <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    misure(misure.Count - 1).peso = CDec(el.peso)
                End If

                If (el.altezza <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    misure(misure.Count - 1).altezza = CDec(el.altezza)
                End If

                If (el.addome <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    misure(misure.Count - 1).addome = CDec(el.addome)
                End If

                If (el.vita <> 0 And el.codcli = m_codcli) Then
                    misure.Add(New misura(Date.FromOADate(el.datam)))
                    misure(misure.Count - 1).vita = CDec(el.vita)
                End If
            Next
        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' Appends without clearing; calling this overload or the other one twice adds the same
    ''' prescriptions again.
    ''' </summary>
    Sub RecuperaPrescrizioni(ByVal tabellaPrescrizioniRidotta As List(Of rigaTerapieRidotta))
        Dim elem As prescrizione
        Try
            For Each el In tabellaPrescrizioniRidotta
                If el.Codcli = m_codcli Then

                    elem = New prescrizione
                    elem.dataPrescrizione = el.data
                    elem.farmaco.farmacoID = el.keyFarm
                    elem.farmaco.NomeCommerciale = el.descrizione
                    ' Only type "F" maps to Farmaco; every other code becomes Esame.
                    elem.tipo = IIf(el.Tipo = "F", prescrizione.setTipoPrescrizione.Farmaco, prescrizione.setTipoPrescrizione.Esame)
                    elem.quantità = el.quantità
                    prescrizioni.Add(elem)
                End If

            Next
        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' Same mapping as the overload above, but from raw records: the date is an OA day count, and
    ''' the description and type are char arrays turned into strings.
    ''' </summary>
    Sub RecuperaPrescrizioni(ByVal tabellaPrescrizioni As List(Of Type_prescriz))
        Dim durata, inizio As Long
        Dim elem As prescrizione
        Try
            inizio = Now.Ticks

            For Each el In tabellaPrescrizioni
                If el.Codcli = m_codcli Then

                    elem = New prescrizione
                    elem.dataPrescrizione = Date.FromOADate(el.Data)
                    elem.farmaco.farmacoID = el.KeyFarm
                    elem.farmaco.NomeCommerciale = New String(el.Dex)
                    ' The type array must read exactly "F" to count as a drug; anything else,
                    ' padding included, becomes Esame.
                    elem.tipo = IIf(New String(el.Tipo) = "F", prescrizione.setTipoPrescrizione.Farmaco, prescrizione.setTipoPrescrizione.Esame)
                    elem.quantità = el.qta
                    prescrizioni.Add(elem)
                End If
            Next

            durata = CLng((Now.Ticks - inizio) / 10000)
        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    Sub RecuperaEsenzioni(ByVal tabellaEsenzioni As List(Of Type_esenz))
        esenzioni.Clear()

        Try
            For Each el In tabellaEsenzioni
                ' Only the first row matching the code is read, because the Exit For at the end of
                ' this block leaves the loop.
                If el.codcli = m_codcli Then
                    Dim esenz As New esenzione

                    esenzioni.Clear()


                    esenz = New esenzione
                    esenz.esenzioneID = el.codst1
                    ' Trimming NUL padding and spaces leaves an empty name for an unused slot. The
                    ' <> Nothing test then skips it, because VB compares Nothing with a string as
                    ' an empty string.
                    esenz.nome = (New String(el.numEsTst1)).Trim(Chr(0)).Trim

                    ' A status exemption with a zero expiry gets a fixed far-future end date, so
                    ' it stays valid in any later date check.
                    esenz.dataFine = IIf(el.datascst1 <> 0, Date.FromOADate(el.datascst1), #12/31/2099#)
                    esenz.tipo = esenzione.setTipoEsenzione.status
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If


                    esenz = New esenzione
                    esenz.esenzioneID = el.codst2
                    esenz.nome = (New String(el.numEsTst2)).Trim(Chr(0)).Trim

                    esenz.dataFine = IIf(el.datascst2 <> 0, Date.FromOADate(el.datascst2), #12/31/2099#)
                    esenz.tipo = esenzione.setTipoEsenzione.status
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If


                    esenz = New esenzione
                    esenz.esenzioneID = el.codst3
                    esenz.nome = (New String(el.numEsTst3)).Trim.Trim(Chr(0))
                    esenz.dataFine = IIf(el.datascst3 <> 0, Date.FromOADate(el.datascst3), #12/31/2099#)
                    esenz.tipo = esenzione.setTipoEsenzione.status
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    'esenzione malattia
                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat1
                    esenz.nome = (New String(el.numesticket1)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc1)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat2
                    esenz.nome = (New String(el.nnumestick2)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc2)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat3
                    esenz.nome = (New String(el.numesticket3)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc3)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat4
                    esenz.nome = (New String(el.numestick4)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc4)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat5
                    esenz.nome = (New String(el.numestick5)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc5)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat6
                    esenz.nome = (New String(el.numesticket6)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc6)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    If esenz.nome <> Nothing Then
                        esenzioni.Add(esenz)
                    End If

                    esenz = New esenzione
                    esenz.esenzioneID = el.codpat7
                    esenz.nome = (New String(el.numesticket7)).Trim(Chr(0)).Trim
                    esenz.dataFine = Date.FromOADate(el.datasc7)
                    esenz.tipo = esenzione.setTipoEsenzione.malattia
                    ' For the last slot, an empty name leaves the loop at once; either way, no
                    ' later row is read.
                    If esenz.nome = Nothing Then
                        Exit For
                    End If
                    esenzioni.Add(esenz)

                    Exit For
                End If

            Next
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' Appends to esitiEsami without clearing it; GetLastEsito later scans the whole list.
    ''' </summary>
    Sub RecuperaEsitiEsami(ByVal tabellaEsitoEsami As List(Of Type_esdat2))
        Dim durata, inizio As Long
        Dim esito As EsitoEsame
        Try
            inizio = Now.Ticks

            For Each el In tabellaEsitoEsami
                If el.Codcli = m_codcli Then

                    esito = New EsitoEsame
                    With esito
                        .dataEsame = Date.FromOADate(el.DataEs)
                        ' TrimEnd strips the padding, so the codes can equal the plain strings
                        ' passed by the lab getters below.
                        .codiceEsame = (New String(el.Codes)).TrimEnd()
                        .um = (New String(el.Um)).TrimEnd()
                        .valore = el.Valore

                        esitiEsami.Add(esito)
                    End With

                End If

            Next

            durata = CLng((Now.Ticks - inizio) / 10000)
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any problem with this exact diagnosis has dataFine inside the inclusive
    ''' range. RecuperaProblemi gives open problems today as dataFine, so an open problem matches
    ''' whenever today falls in the range.
    ''' </summary>
    Function DiagnosiExists(ByVal diagnosi As String, ByVal dataInizio As Date, ByVal dataFine As Date) As Boolean
        Try
            Dim numero = From el In Me.problemi Where General.StringFromChars(el.diagnosi) = diagnosi

            For Each el In numero
                Dim dd = (From eel As problema In Me.problemi Select eel).First
                If el.dataFine >= dataInizio AndAlso el.dataFine <= dataFine Then
                    Return True
                End If
            Next
        Catch ex As Exception
            Throw ex

        End Try


        Return False
    End Function

    ''' <summary>
    ''' True when at least one prescription has a farmacoID in keyFarm and a date on or after
    ''' dataInizio; an empty keyFarm list gives False.
    ''' </summary>
    Function PrescrizioneExists(ByVal keyFarm As List(Of Integer), ByVal dataInizio As Date) As Boolean
        Dim lista As Integer
        Try
            Dim numero = From el In Me.prescrizioni Where keyFarm.Contains(el.farmaco.farmacoID) And el.dataPrescrizione >= dataInizio

            lista = numero.Count

        Catch ex As Exception
            Throw ex

        End Try


        Return lista > 0

    End Function
#End Region

#Region "Valori di laboratorio"

    ''' <summary>
    ''' Each lab getter passes every code the test may be stored under; List.Contains matches them
    ''' exactly and case-sensitively.
    ''' </summary>
    Function GetLastColesteroloTotale() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"Clst", "SIS2021", "SIS0110"}))
    End Function

    Function GetLastcolesteroloHdl() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"ClstHDL", "SIS0108"}))
    End Function

    Function GetLastTrigliceridi() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"trigl", "SIS0371"}))
    End Function

    Function GetLastcreatinina() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"crtn"}))
    End Function

    Function GetLastMicroalbuminuria() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"Mcral", "SIS0287", "SIS0286", "SIS1359"}))
    End Function

    Function GetLastGlicemia() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"Gli1", "Gc9gA"}))
    End Function

    Function GetLastEmoglobinaGlicata() As ValueDecimalDate
        Return GetLastEsito(New List(Of String)({"HbA1c", "SIS1336"}))
    End Function


    ''' <summary>
    ''' Keeps the matching result with the latest dataEsame; the strict comparison means that, on a
    ''' tie, the result met first is kept. For example, Clst 200 on one day and SIS0110 190 a week
    ''' later return 190 with the later date. If nothing matches, the result comes back as
    ''' constructed.
    ''' </summary>
    Private Function GetLastEsito(ByVal listaCodEsame As List(Of String)) As ValueDecimalDate
        Dim result As New ValueDecimalDate
        If (From el1 In esitiEsami Select el1).Any Then
            For Each el In esitiEsami
                If listaCodEsame.Contains(el.codiceEsame) Then
                        If result.data < el.dataEsame Then
                            result.data = el.dataEsame
                            result.Value = el.valore
                        End If
                End If
            Next
        End If

        Return result

    End Function


#End Region

#Region "Ricerca valori di prescrizione"
    ''' <summary>
    ''' Recupera l'ultimo principio attivo prescritto tramite codice ATC all'interno di un intervallo temporale
    ''' </summary>
    Function GetLastATC(ByVal classeATC As String, ByVal dataDa As Date, ByVal dataA As Date) As ValueStringDate
        ' Default values are returned when no prescription matches.
        Dim result As New ValueStringDate
        Try

            ' The loop goes newest first, so the first match is the latest prescription. If
            ' nothing matches, the result keeps its default values.
            For Each el In prescrizioni.OrderByDescending(Function(p) p.dataPrescrizione)
                ' Both date bounds are inclusive. The ATC test is a prefix match that ignores
                ' case, so a class of "c10" finds a drug coded "C10AA".
                If (el.dataPrescrizione >= dataDa AndAlso el.dataPrescrizione <= dataA) Then
                    If el.farmaco.ATC.ToUpper.StartsWith(classeATC.ToUpper) Then
                        result.data = el.dataPrescrizione
                        result.Value = el.farmaco.NomeCommerciale
                        Exit For

                    End If

                End If

            Next
        Catch ex As Exception
            Throw ex

        End Try


        Return result

    End Function

    Function GetLastPrescriz_byKeyfarms(ByVal farmaci As garrinix.helper.KeyfarmFromATC, ByVal dataDa As Date, ByVal dataA As Date) As ValueStringDate
        ' Keeps prescriptions inside the inclusive range whose farmacoID is in farmaci.KeyFarms,
        ' sorted newest first, so element 0 is the latest one.
        Dim query = From el In (From eel In prescrizioni Where (eel.dataPrescrizione >= dataDa And eel.dataPrescrizione <= dataA) AndAlso farmaci.KeyFarms.Contains(eel.farmaco.farmacoID)
                     Order By eel.dataPrescrizione Descending)
                     Select el.dataPrescrizione, el.farmaco.NomeCommerciale

        Dim result As New ValueStringDate
        ' Count runs the query; with no match, the result keeps its default values.
        If query.Count > 0 Then
            With query(0)
                result.Value = .NomeCommerciale
                result.data = .dataPrescrizione
            End With


        End If

        Return result

    End Function

#End Region


End Class
