' Reads Garrinix Btrieve archives into typed in-memory lists, one list per table, and can copy
' some of them into an SQLite database. The constructor builds the archive paths and the SQLite
' helper, and it must succeed before anything else can run. initListeFromBTR and BTR2SQLite both
' go through Load, which hands the request to a per-table loader. Each loader skips the read when
' its table is already loaded, unless forced. Otherwise it passes the directory, the archive
' location and the list to QueryNativo, then sets that table's loaded flag. Every failure is
' rethrown as one generic exception that carries the original as its inner exception.
Imports Garrinix.Estrazione.BtrSQL
Imports Garrinix.Btrieve.Nativo.CRUD
Imports Garrinix.Btrieve.Nativo

Public Class BtrSQL
  ''' <summary>
  ''' Selects the table for Load and BTR2SQLite.
  ''' </summary>
  Public Enum Tables
    Anagpaz
    Anamnesi
    Prescriz
    Esenz
    Misure
    Problemi
    Esiti
    BDF01
  End Enum

  Private m_directoryGarrinix As String
  ''' <summary>
  ''' Backs Status; only load_anamnesi writes it, and every write is followed by Status_Updated, so
  ''' listeners should read Status inside that event.
  ''' </summary>
  Private m_status As String

  Public ReadOnly Property Status As String
    Get
      Return m_status
    End Get
  End Property

  ''' <summary>
  ''' Created once in the constructor; BTR2SQLite calls connectToDB on it every time it writes a
  ''' table.
  ''' </summary>
  Private m_sqlite As Garrinix.Sqlite.sqlite

  Private Const k_msg_inizializzazione As String = "Inizializzazione in corso"

  ''' <summary>
  ''' Read only by initListeFromBTR; they start False, so nothing is loaded until the caller sets at
  ''' least one.
  ''' </summary>
  Property IsToLoad_Anagpaz As Boolean
  Property IsToLoad_Anamnesi As Boolean
  Property IsToLoad_Prescriz As Boolean
  Property IsToLoad_Esenz As Boolean
  Property IsToLoad_Misure As Boolean
  Property IsToLoad_Problemi As Boolean
  Property IsToLoad_Esiti As Boolean
  Property IsToLoad_BDF01 As Boolean

  ''' <summary>
  ''' These lists are declared without New, so they hold Nothing until their loader has run;
  ''' ListaPrescriz starts as an empty list instead.
  ''' </summary>
  Public ListaAnagpaz As List(Of Type_anagpaz)
  Public ListaPrescriz As New List(Of Type_prescriz)
  Public ListaEsenz As List(Of Type_esenz)
  Public ListaMisure As List(Of Type_misure)
  Public ListaProblemi As List(Of Type_problemi)
  Public ListaEsiti As List(Of Type_esdat2)
  Public ListaBDF As List(Of Type_tsfbdf01)
  Public ListaAnamnesi As List(Of Type_anmp)

  Public ListaPrescrizioniRidotta As New List(Of rigaTerapieRidotta)

  ''' <summary>
  ''' A flag turns True only after its query succeeds, and nothing in this class sets it back to
  ''' False, so later unforced loads of that table do nothing.
  ''' </summary>
  Private _IsLoadedMisure As Boolean
  Private _IsLoadedEsenz As Boolean
  Private _IsLoadedPrescriz As Boolean
  Private _IsLoadedAnagpaz As Boolean
  Private _IsLoadedProblemi As Boolean
  Private _IsLoadedEsiti As Boolean
  Private _IsLoadedTSFBDF As Boolean
  Private _IsLoadedAnamnesi As Boolean

  Public ReadOnly Property IsLoadedMisure As Boolean
    Get
      Return _IsLoadedMisure
    End Get
  End Property

  Public ReadOnly Property IsLoadedEsenz As Boolean
    Get
      Return _IsLoadedEsenz
    End Get
  End Property

  Public ReadOnly Property IsLoadedPrescriz As Boolean
    Get
      Return _IsLoadedPrescriz
    End Get
  End Property

  Public ReadOnly Property IsLoadedAnagpaz As Boolean
    Get
      Return _IsLoadedAnagpaz
    End Get
  End Property

  Public ReadOnly Property IsLoadedProblemi As Boolean
    Get
      Return _IsLoadedProblemi
    End Get
  End Property

  Public ReadOnly Property IsLoadedEsiti As Boolean
    Get
      Return _IsLoadedEsiti
    End Get
  End Property

  ''' <summary>
  ''' Exposes the flag that load_BDF01 sets.
  ''' </summary>
  Public ReadOnly Property IsLoadedTSFBDF1 As Boolean
    Get
      Return _IsLoadedTSFBDF
    End Get
  End Property

  Public ReadOnly Property IsLoadedAnamnesi As Boolean
    Get
      Return _IsLoadedAnamnesi
    End Get
  End Property

  Public Event ReportProgress(ByVal value As Long, ByVal max As Long, ByVal min As Long)
  Public Event Status_Updated()

  ''' <summary>
  ''' Gives the loaders directoryGarrinix, plus posizioneArchivi (or posizioneBDF for BDF01); it is
  ''' settable, so replacing it changes where later loads read.
  ''' </summary>
  Public Property Percorsi As GarrinixPaths

  ''' <summary>
  ''' Either failure is shown as a warning dialog and then rethrown, so no instance is built with
  ''' a field left Nothing.
  ''' </summary>
  Sub New(directoryGarrinix As String)
    ' The dialog result is not acted on: whichever button is pressed, Throw rethrows the original
    ' exception with its stack trace.
    Try
      Me.Percorsi = New Garrinix.Estrazione.GarrinixPaths(directoryGarrinix)
    Catch ex As Exception
      Dim avviso As New GestioneAvvisi(ex, GestioneAvvisi.ImageType.Warning)
      If avviso.ShowDialog() = Windows.Forms.DialogResult.Abort Then

      End If
      Throw
    End Try

    ' Connection path, name and password come from application settings; this runs only if the
    ' paths were built.
    Try
      Me.m_sqlite = New Garrinix.Sqlite.sqlite(My.Settings.garrinixSwapPathDB, My.Settings.garrinixSwapNameDB, My.Settings.garrinixSwapPassDB)
    Catch ex As Exception
      Dim avviso As New GestioneAvvisi(ex, GestioneAvvisi.ImageType.Warning)
      If avviso.ShowDialog() = Windows.Forms.DialogResult.Abort Then

      End If
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Loads each table whose IsToLoad flag is set. Only the patient registry goes to SQLite here;
  ''' with toSQLIte and force both True, it is read from Btrieve twice, once here and once inside BTR2SQLite.
  ''' </summary>
  Sub initListeFromBTR(force As Boolean, toSQLIte As Boolean)
    ' Tables load in this fixed order; the first loader that throws stops the rest, so the later
    ' lists keep whatever they held before.
    If IsToLoad_Anagpaz Then Load(Tables.Anagpaz, force)
    If IsToLoad_Anamnesi Then Load(Tables.Anamnesi, force)
    If IsToLoad_Prescriz Then Load(Tables.Prescriz, force)
    If IsToLoad_Esenz Then Load(Tables.Esenz, force)
    If IsToLoad_Misure Then Load(Tables.Misure, force)
    If IsToLoad_Problemi Then Load(Tables.Problemi, force)
    If IsToLoad_Esiti Then Load(Tables.Esiti, force)
    If IsToLoad_BDF01 Then Load(Tables.BDF01, force)

    ' With force False and IsToLoad_Anagpaz set, the Load inside BTR2SQLite finds the flag already
    ' True and returns at once without reading.
    If toSQLIte Then
      BTR2SQLite(Tables.Anagpaz, force)
    End If
  End Sub

  ''' <summary>
  ''' The loaders either return True or throw, so callers must catch exceptions rather than rely on
  ''' a False result.
  ''' </summary>
  Function Load(table As Tables, force As Boolean) As Boolean
    Select Case table
      Case Tables.Anagpaz : Return load_anagpaz(force)
      Case Tables.Esenz : Return load_esenz(force)
      Case Tables.Esiti : Return load_esdat2(force)
      Case Tables.Misure : Return load_Misure(force)
      Case Tables.Prescriz : Return load_Prescriz(force)
      Case Tables.Problemi : Return load_Problemi(force)
      Case Tables.BDF01 : Return load_BDF01(force)
      Case Tables.Anamnesi : Return load_anamnesi(force)
      ' Reached only when an integer outside the eight members has been cast to Tables.
      Case Else
        Throw New Exception("Tabella non supportata dalla funzione Load")
    End Select
  End Function

  Function BTR2SQLite(table As Tables, force As Boolean) As Boolean
    If Not Load(table, force) Then
      MsgBox("BTR vuote o errore di caricamento")
      Return False
    End If

    ' Writes the freshly loaded list through CreateTable_SQLITE, typed by the record class of that
    ' table; a failed connection returns False without writing anything.
    If m_sqlite.connectToDB Then
      Select Case table
        Case Tables.Anagpaz
          m_sqlite.CreateTable_SQLITE(Of Type_anagpaz)(Me.ListaAnagpaz)
          Return True

        Case Tables.BDF01
          m_sqlite.CreateTable_SQLITE(Of Type_tsfbdf01)(Me.ListaBDF)
          Return True

        Case Tables.Prescriz
          m_sqlite.CreateTable_SQLITE(Of Type_prescriz)(Me.ListaPrescriz)
          Return True

        Case Tables.Anamnesi

        Case Tables.Esenz

        Case Tables.Problemi

        Case Tables.Esiti

        Case Tables.Misure

        Case Else
          Return False
      End Select
    Else
      Return False
    End If
  End Function

  ''' <summary>
  ''' Unlike the other loaders, it reports progress through m_status and Status_Updated, including
  ''' on failure, before rethrowing.
  ''' </summary>
  Private Function load_anamnesi(forceLoad As Boolean) As Boolean
    Dim strError As String
    Dim l_cod_assi As String

    Try
      With Me.Percorsi
        ' Reads when the table is not yet loaded or the caller forces it; for example, with the
        ' flag True and forceLoad False it skips the query but still reports success below.
        If Not Me._IsLoadedAnamnesi Or forceLoad Then
          Me.m_status = k_msg_inizializzazione & " Anagrafica"
          RaiseEvent Status_Updated()

          ' strError is cleared before each query so that only the message from this call can be
          ' thrown.
          strError = Nothing : l_cod_assi = "I"
          ' A False result from QueryNativo becomes an exception whose message is strError; the
          ' Catch below then wraps it.
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaAnamnesi, strError) Then Throw New Exception(strError)

          Me._IsLoadedAnamnesi = True
        End If
      End With

      ' Also reached when the read was skipped, so this status does not prove a fresh read
      ' happened.
      Me.m_status = "Terminata con successo."
      RaiseEvent Status_Updated()

      Return True

    Catch ex As Exception
      Me.m_status = "Errore in Inizializzazione tabelle dati"
      RaiseEvent Status_Updated()

      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  ''' <summary>
  ''' Passes the inizio and fine bounds to QueryNativo_withLimit and never sets _IsLoadedAnagpaz, so
  ''' IsLoadedAnagpaz says nothing about a partial read.
  ''' </summary>
  Private Function load_anagpaz_withLimit(forceLoad As Boolean, inizio As Integer, fine As Integer) As Boolean
    Dim strError, l_cod_assi As String

    Try
      With Me.Percorsi
        strError = Nothing : l_cod_assi = "I"
        If Not QueryNativo_withLimit(.directoryGarrinix, .posizioneArchivi, l_cod_assi, inizio, fine, ListaAnagpaz, strError) Then Throw New Exception(strError)
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  ''' <summary>
  ''' The remaining loaders share this shape and differ only in the list they fill and the flag they
  ''' set.
  ''' </summary>
  Private Function load_anagpaz(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedAnagpaz Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaAnagpaz, strError) Then Throw New Exception(strError)

          Me._IsLoadedAnagpaz = True
        End If
      End With

      Return True

    Catch ex As Exception
      ' The caller sees one generic message; the QueryNativo text is in InnerException.
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_esenz(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedEsenz Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaEsenz, strError) Then Throw New Exception(strError)

          Me._IsLoadedEsenz = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_esdat2(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedEsiti Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaEsiti, strError) Then Throw New Exception(strError)

          Me._IsLoadedEsiti = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_Misure(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedMisure Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaMisure, strError) Then Throw New Exception(strError)

          Me._IsLoadedMisure = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_Problemi(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedProblemi Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaProblemi, strError) Then Throw New Exception(strError)

          Me._IsLoadedProblemi = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_Prescriz(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        If Not Me._IsLoadedPrescriz Or forceLoad Then
          l_cod_assi = "I" : strError = Nothing
          If Not QueryNativo(.directoryGarrinix, .posizioneArchivi, l_cod_assi, ListaPrescriz, strError) Then Throw New Exception(strError)

          Me._IsLoadedPrescriz = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

  Private Function load_BDF01(forceLoad As Boolean) As Boolean
    Dim strError As String, l_cod_assi As String

    Try
      With Me.Percorsi
        ' Unlike the other tables, this one is read from posizioneBDF instead of posizioneArchivi.
        If Not Me._IsLoadedTSFBDF Or forceLoad Then
          strError = Nothing : l_cod_assi = "I"
          If Not QueryNativo(.directoryGarrinix, .posizioneBDF, l_cod_assi, ListaBDF, strError) Then Throw New Exception(strError)

          Me._IsLoadedTSFBDF = True
        End If
      End With

      Return True

    Catch ex As Exception
      Throw New Exception("Errore in Inizializzazione tabelle dati", ex)
    End Try
  End Function

End Class
