''' <summary>
''' Holds one patient's metabolic-syndrome data and turns it into tab-separated rows. The
''' constructor stores the patient and date range and captures five registry fields. getCSV writes
''' the doctor info, the extraction date, those fields, the diabetes pair and five value/date pairs,
''' ending with abdominal circumference. getRigaPerDocumentoPuntuale_toCSV reads its values from the
''' patient's own rigaEstrazioneSM object rather than from this instance, so it depends on that
''' object being filled.
''' </summary>
Public Class rigaEstrazioneSindromeMetabolica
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
    Property ese13 As String

    Property pmax As New ValueDecimalDate
    Property pmin As New ValueDecimalDate
    Property altezza As New ValueDecimalDate
    Property peso As New ValueDecimalDate
    Property bmi As ValueDecimalDate
    Property addome As New ValueDecimalDate
    Property vita As New ValueDecimalDate

    Property trigliceridi As New ValueDecimalDate
    Property ATCtrigliceridi As IList(Of String) = New String() {}

    Property hdl As New ValueDecimalDate
    Property ATChdl As IList(Of String) = New String() {}

    Property ipertensione As New ValueDecimalDate
    Property ATCipertensione As IList(Of String) = New String() {}

    Property iperglicemia As New ValueDecimalDate
    Property ATCiperglicemia As IList(Of String) = New String() {}

    Property trattamentoIpertensione As String = String.Empty
    Property trattamentoGlicemia As String = String.Empty
    Property trattamentoHDL As String = String.Empty
    Property trattamentoTrigliceridemia As String = String.Empty

    Sub New(ByVal paz As paziente, ByVal dataDa As Date, dataA As Date)
        m_paz = paz
        m_dataA = dataA
        m_dataDa = dataDa
        RiempiAnagrafica()
        SeparatoreCSV = KS
    End Sub

    ''' <summary>
    ''' Same five fields in the same order as the quick row, so both extractions share their leading
    ''' columns.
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
    ' restituisce tutte le info relative al paziente incapsulato in forma di linea da file CSV
    Function getRigaPerDocumentoPuntuale_toCSV() As String
        Dim tmp_lista As New List(Of String)
        Dim tmp_RigaCSV As String = String.Empty
        Try

            '// popolo riga
            tmp_lista.Add(m_paz.anagrafica.codfis)              ' Codice fiscale paziente
            ' Values come from m_paz.rigaEstrazioneSM rather than Me; if that object or one of its
            ' fields is Nothing, the call raises an exception that reaches the caller.
            tmp_lista.Add(m_paz.rigaEstrazioneSM.addome.Value)  ' Circonferenza addominale
            tmp_lista.Add(m_paz.rigaEstrazioneSM.iperglicemia.Value)    ' Glicemia à jeun
            tmp_lista.Add(m_paz.rigaEstrazioneSM.pmax.Value)            ' Pressione massima
            tmp_lista.Add(m_paz.rigaEstrazioneSM.pmin.Value)            ' Pressione minima
            ' Trigliceridemia
            tmp_lista.Add(m_paz.rigaEstrazioneSM.trigliceridi.Value)

            ' colesterolo HDL
            tmp_lista.Add(m_paz.rigaEstrazioneSM.hdl.Value)


            ' Writes seven fields, each followed by the separator, so unlike getCSV this row keeps
            ' its trailing separator.
            For Each tmp_value In tmp_lista
                tmp_RigaCSV = tmp_RigaCSV & tmp_value & SeparatoreCSV
            Next
        Catch ex As Exception
            ' Rethrows to the caller rather than showing a message, so no partial row is returned
            ' from here.
            Throw ex
        End Try

        Return tmp_RigaCSV
    End Function

    Function getCSV(ByVal InfoMedico As String, ByVal dataEstrazione As Date) As String
        getCSV = Nothing
        Try
            ' Starts the row with the two leading columns; everything after this is appended in a
            ' fixed order.
            getCSV = InfoMedico & SeparatoreCSV & dataEstrazione.ToString("dd/MM/yyyy") & SeparatoreCSV

            For Each s As String In m_anagrafica
                getCSV &= s & SeparatoreCSV
            Next
            ' paziente diabete si/no e data insorgenza
            If Me.Diabete Then
                getCSV &= IIf(Me.Diabete, "SI", "NO") & SeparatoreCSV
                ' An unset Date has a ToOADate of 0 and yields an empty onset cell; a set date
                ' uses the default date-to-string conversion rather than dd/MM/yyyy.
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

            ' ora pressione min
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

            ' ora peso
            If Not Me.peso Is Nothing AndAlso Me.peso.Value <> 0 Then
                getCSV &= Me.peso.Value & SeparatoreCSV & _
                          Me.peso.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If

            ' circonferenza addome
            If Not Me.addome Is Nothing AndAlso Me.addome.Value <> 0 Then
                getCSV &= Me.addome.Value & SeparatoreCSV & _
                          Me.addome.data.ToString("dd/MM/yyyy") & SeparatoreCSV
            Else
                getCSV &= SeparatoreCSV & SeparatoreCSV
            End If

        Catch ex As Exception
            ' Execution continues after the message, so the row built up to the failing step is
            ' returned, trimmed like a complete one.
            MsgBox(ex.Message)
        End Try
        ' Removes the trailing separator, so a row ending in a date and then a tab ends at the
        ' date.
        Return getCSV.Substring(0, getCSV.Length - 1)
    End Function

End Class
