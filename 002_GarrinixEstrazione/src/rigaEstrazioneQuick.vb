''' <summary>
''' Builds one tab-separated patient row. The constructor keeps the patient and date range and
''' records five registry fields. getCSV then writes, in a fixed order, the doctor info, the
''' extraction date, those fields, the diabetes pair, five measurement pairs, the exam pairs,
''' smoking and the therapy pairs. A missing value becomes two empty cells rather than being
''' skipped, so the columns after it stay in place. Exam and therapy columns exist only for entries
''' that RiempiEsitiEsami and RiempiTerapie have already added, so those two must run before getCSV.
''' </summary>
Public Class rigaEstrazioneQuick
    Const KS As String = vbTab
    Dim m_paz As paziente
    Dim m_anagrafica As New List(Of String)
    Dim m_dataDa As Date
    Dim m_dataA As Date

    Property SeparatoreCSV As String
    Property NomeMedico As String
    Property dataEstrazione As Date
    Property Diabete As Boolean
    Property dataInsorgenzaDiabete As Date
    Property pmax As New ValueDecimalDate
    Property pmin As New ValueDecimalDate
    Property altezza As New ValueDecimalDate
    Property peso As New ValueDecimalDate
    Property circonferenza As New ValueDecimalDate
    Property esitiEsami As New List(Of ValueDecimalDate)
    Property fumo As New ValueStringDate
    Property terapie As New List(Of ValueStringDate)
    ''' <summary>
    ''' RiempiTerapie makes one pass per code of this list, which has 8, so the row always has 16
    ''' therapy columns.
    ''' </summary>
    Dim ATCs As IList(Of String) = New String() _
    {"A10A", "A10BA", "A10BB", "A10BD", _
     "A10BF", "A10BG", "A10BH", "A10BX"}

    Property ese13 As String

    Sub New(ByVal paz As paziente, ByVal dataDa As Date, dataA As Date)
        m_paz = paz
        m_dataA = dataA
        m_dataDa = dataDa
        RiempiAnagrafica()
        ' getCSV trims a single trailing character from the row, which matches this one-character
        ' default.
        SeparatoreCSV = KS

    End Sub

    ''' <summary>
    ''' The order of these five adds is the column order that follows the doctor info and the
    ''' extraction date in getCSV.
    ''' </summary>
    Private Sub RiempiAnagrafica()
        With m_anagrafica
            .Add(m_paz.anagrafica.codfis)
            .Add(m_paz.anagrafica.nome)
            .Add(m_paz.anagrafica.cognome)
            .Add(m_paz.anagrafica.dataNascita.ToString("dd/MM/yyyy"))
            .Add(m_paz.anagrafica.sesso)
        End With
    End Sub

    Function getCSV(ByVal InfoMedico As String, ByVal dataEstrazione As Date) As String
        getCSV = Nothing
        Try
            getCSV = InfoMedico & SeparatoreCSV & dataEstrazione.ToString("dd/MM/yyyy") & SeparatoreCSV

            For Each s As String In m_anagrafica
                getCSV &= s & SeparatoreCSV
            Next
            ' paziente diabete si/no e data insorgeza
            If Me.Diabete Then
                ' Inside this branch Diabete is True, so this always writes SI.
                getCSV &= IIf(Me.Diabete, "SI", "NO") & SeparatoreCSV
                ' An unset Date has a ToOADate of 0 and gives an empty cell; a set date is written
                ' by the default conversion, not as dd/MM/yyyy.
                getCSV &= IIf(Me.dataInsorgenzaDiabete.ToOADate = 0, Nothing, Me.dataInsorgenzaDiabete) & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If
            ' inizio esami ...
            ' prima pressione max
            If Not Me.pmax Is Nothing AndAlso Me.pmax.Value <> 0 Then
                getCSV &= Me.pmax.Value & SeparatoreCSV & _
                          Me.pmax.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If
            ' ora pressione MIN
            If Not Me.pmin Is Nothing AndAlso Me.pmin.Value <> 0 Then
                getCSV &= Me.pmin.Value & SeparatoreCSV & _
                          Me.pmin.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If

            ' ora altezza
            If Not Me.altezza Is Nothing AndAlso Me.altezza.Value <> 0 Then
                getCSV &= Me.altezza.Value & SeparatoreCSV & _
                          Me.altezza.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If
            'ora peso

            If Not Me.peso Is Nothing AndAlso Me.peso.Value <> 0 Then
                getCSV &= Me.peso.Value & SeparatoreCSV & _
                          Me.peso.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If


            ' circonferenza..

            If Not Me.circonferenza Is Nothing AndAlso Me.circonferenza.Value <> 0 Then
                getCSV &= Me.circonferenza.Value & SeparatoreCSV & _
                          Me.circonferenza.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If

            ' ora esami se valorizzati
            For Each esame As ValueDecimalDate In Me.esitiEsami
                If esame.Value <> 0 Then
                    getCSV &= esame.Value.ToString & SeparatoreCSV & _
                              esame.data.ToString("dd/MM/yyyy") & SeparatoreCSV

                Else
                    getCSV &= SeparatoreCSV & SeparatoreCSV
                End If
            Next

            ' fumo
            getCSV &= Me.fumo.Value & SeparatoreCSV & SeparatoreCSV
            ' ora terapia
            For Each terapia As ValueStringDate In Me.terapie
                ' VB string comparison treats Nothing and an empty string as equal, so both give
                ' two empty cells.
                If terapia.Value = Nothing Then
                    getCSV &= SeparatoreCSV & SeparatoreCSV
                Else
                    getCSV &= terapia.Value & SeparatoreCSV & _
                               terapia.data.ToString("dd/MM/yyyy") & SeparatoreCSV

                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
            ' On error the user sees the message, and the caller gets Nothing instead of a partial
            ' row.
            Return Nothing
        End Try

        ' Drops the separator after the last cell, so "A<tab>B<tab>" becomes "A<tab>B".
        Return getCSV.Substring(0, getCSV.Length - 1)
    End Function

    ''' <summary>
    ''' Appends seven exam results in a fixed order; each call appends seven more, so calling it
    ''' twice doubles the exam columns.
    ''' </summary>
    Sub RiempiEsitiEsami()
        With m_paz
            esitiEsami.AddRange(New ValueDecimalDate() {.GetLastColesteroloTotale, .GetLastcolesteroloHdl, _
                                                    .GetLastTrigliceridi, .GetLastcreatinina, _
                                                    .GetLastMicroalbuminuria, .GetLastGlicemia, _
                                                    .GetLastEmoglobinaGlicata})
        End With
    End Sub

    ''' <summary>
    ''' Each of the 8 passes adds one ValueStringDate, from the keyfarms of its own ATC code (one
    ''' entry per code, in ATCs order), over the same date range.
    ''' </summary>
    Sub RiempiTerapie(keyfarms As List(Of garrinix.helper.KeyfarmFromATC))
        Dim i As Int16
        With m_paz
            For i = 0 To ATCs.Count - 1
                ' keyfarms(i) must be the list for ATCs(i). Only the count of the codes is used
                ' here, not the codes themselves, so keyfarms needs at least eight entries or the
                ' indexing fails.
                terapie.Add(.GetLastPrescriz_byKeyfarms(keyfarms(i), m_dataDa, m_dataA))
            Next
        End With
    End Sub


End Class

Public Class rigaTerapieRidotta
    Property Codcli As Int32
    Property keyFarm As Int32
    Property Tipo As String
    Property Data As Date
    Property quantità As Int32
    Property descrizione As String
End Class
