' Builds one output row per patient for a pain extraction. The constructor copies registry fields
' from the paziente into two string lists, one full and one anonymous. Callers then set bmi, fumo,
' exFumo and ese48 and fill the Problemi and Terapie flags. getCSVNominale and getCSVAnonimo join
' those values with SeparatoreCSV. The two methods differ only in the leading registry columns, so
' the columns that follow line up in both outputs.
Imports Garrinix.Estrazione.BtrSQL

Public Class rigaEstrazioneDolore
  Private Const KS As String = Chr(9) 'chr(59) --> ";" chr(9)--> key tab
  ''' <summary>
  ''' The lists are created before RiempiAnagrafica because it adds to them; the separator is
  ''' assigned afterwards and can still be changed before output is built.
  ''' </summary>
  Sub New(ByVal paz As paziente)
    m_anagrafica = New List(Of String)
    m_anagraficaAnonima = New List(Of String)
    Me.Problemi = New List(Of Boolean)
    Me.Terapie = New List(Of Boolean)

    MyClass.m_paz = paz
    RiempiAnagrafica()

    Me.SeparatoreCSV = KS
  End Sub

  ''' <summary>
  ''' The nominal head has six columns (codcli, cognome and nome joined by a space, dataNascita,
  ''' codfis, sesso, eta); the anonymous head keeps only codcli, sesso and eta.
  ''' </summary>
  Private Sub RiempiAnagrafica()
    With m_anagrafica
      .Add(m_paz.codcli)
      .Add(m_paz.anagrafica.cognome & " " & m_paz.anagrafica.nome)
      ' In a .NET custom format, "/" is replaced by the current culture's date separator, so a
      ' culture that uses "." gives for example 05.03.1950.
      .Add(m_paz.anagrafica.dataNascita.ToString("dd/MM/yyyy"))
      .Add(m_paz.anagrafica.codfis)
      .Add(m_paz.anagrafica.sesso)
      ' Age in completed years: a year is added only once the birthday has been reached.
      .Add(m_paz.anagrafica.eta)
    End With

    With m_anagraficaAnonima
      .Add(m_paz.codcli)
      .Add(m_paz.anagrafica.sesso)
      .Add(m_paz.anagrafica.eta)

    End With
  End Sub

  Private m_anagrafica As List(Of String)
  Private m_anagraficaAnonima As List(Of String)

  Private m_paz As paziente

  ''' <summary>
  ''' Column order is the anonymous head, then bmi, fumo, exfumo and ese48, then one SI or NO per
  ''' problem and one per therapy; for example, 2 problems and 1 therapy give 3+4+2+1 = 10 fields.
  ''' </summary>
  Public Function getCSVAnonimo() As String
    Dim result As String = Nothing

    For Each l_m As String In m_anagraficaAnonima
      result &= l_m & Me.SeparatoreCSV
    Next
    ' An unset field is Nothing, and Nothing concatenates as an empty string, so it still takes up
    ' its column.
    result &= Me.m_bmi & Me.SeparatoreCSV
    result &= Me.m_fumo & Me.SeparatoreCSV
    result &= Me.m_exfumo & Me.SeparatoreCSV
    result &= Me.m_Ese48 & Me.SeparatoreCSV
    For Each l_m As Boolean In Me.Problemi
      result &= IIf(l_m, "SI", "NO") & Me.SeparatoreCSV
    Next

    For Each l_m As Boolean In Me.Terapie
      result &= IIf(l_m, "SI", "NO") & Me.SeparatoreCSV
    Next

    ' TrimEnd strips every trailing separator character, not only the last one, so empty values at
    ' the end of the row vanish along with the final separator.
    Return result.TrimEnd(Me.SeparatoreCSV)
  End Function

  ''' <summary>
  ''' Same tail as getCSVAnonimo, with the full registry head in front.
  ''' </summary>
  Public Function getCSVNominale() As String
    Dim result As String = Nothing

    For Each l_m As String In Me.m_anagrafica
      result &= l_m & Me.SeparatoreCSV
    Next

    result &= Me.m_bmi & Me.SeparatoreCSV
    result &= Me.m_fumo & Me.SeparatoreCSV
    result &= Me.m_exfumo & Me.SeparatoreCSV
    result &= Me.m_Ese48 & Me.SeparatoreCSV
    For Each l_m As Boolean In Me.Problemi
      result &= IIf(l_m, "SI", "NO") & Me.SeparatoreCSV
    Next

    For Each l_m As Boolean In Me.Terapie
      result &= IIf(l_m, "SI", "NO") & Me.SeparatoreCSV
    Next

    Return result.TrimEnd(Me.SeparatoreCSV)
  End Function

  Property SeparatoreCSV As String
  Private _codcli As Integer

  ''' <summary>
  ''' Each entry becomes one SI/NO column, so every row must be filled in the same order and with
  ''' the same count for the columns to line up.
  ''' </summary>
  Property Problemi As List(Of Boolean)

  Property Terapie As List(Of Boolean)

  Private m_bmi As String
  Property bmi() As String
    Get
      Return m_bmi
    End Get
    Set(ByVal value As String)
      m_bmi = value
    End Set
  End Property

  ''' <summary>
  ''' Stored alongside bmi but not written by either CSV method.
  ''' </summary>
  Private m_dataBmi As Date
  Property dataBmi() As Date
    Get
      Return m_dataBmi
    End Get
    Set(ByVal value As Date)
      m_dataBmi = value
    End Set
  End Property

  Private m_fumo As String
  Property fumo() As String
    Get
      Return m_fumo
    End Get
    Set(ByVal value As String)
      m_fumo = value
    End Set
  End Property

  Private m_exfumo As String
  Property exFumo() As String
    Get
      Return m_exfumo
    End Get
    Set(ByVal value As String)
      m_exfumo = value
    End Set
  End Property

  Private m_Ese48 As String
  Property ese48() As String
    Get
      Return m_Ese48
    End Get
    Set(ByVal value As String)
      m_Ese48 = value
    End Set
  End Property

End Class
