Imports System
Imports System.Collections.Generic
Imports System.IO

''' <summary>
''' Definisce dove sono i percorsi di Garrinix,
''' fa un piccolo controllo sui percorsi per vedere
''' se le directory ci sono.
'''   Name = "garrinixSQL"
'''     stringa di connessione al database: 
'''       "Valore ini" = "path_archivi"
'''       "path_archivi"="C:\Garrinix\archivi"
'''       "Valore di default" = "C:\garrinix\Archivi\"
'''   Name = "path_tabelle"
'''       "Valore ini" = "path_tabelle"
'''       "path_tabelle"="C:\Garrinix\tabelle"
'''       "Valore di default" = ""
'''   ATTENZIONE 
'''   ATTENZIONE VALORE DI DEFAULT NON PRESENTE DOVRÀ
'''   ESSERE GESTITO correttamente
'''   SE NON DEFININETO DOVREBBE PRENDERE PATH_ARCHIVI\tabelle
''' </summary>
Public Class GarrinixPaths
    Sub New(ByVal directoryGarrinix As String)
        ControlloPercorsi_fromGarrinixIni(directoryGarrinix)
    End Sub
    ''' <summary>
    ''' Nella classe padre occorre settare il valore 
    ''' su ControlloPercorsi_fromGarrinixIni
    ''' </summary>
    Private Sub ControlloPercorsi_fromGarrinixIni(ByVal directoryGarrinix As String)
        Dim err As String = Nothing

        Me.directoryGarrinix = directoryGarrinix
        ' Region code passed to QueryGarrinixIni; it must be set before the query.
        m_codiceRegione = "F"

        ' Checked before the query, so a missing garrinix.ini gives the selection message instead
        ' of a query error.
        If Not File.Exists(Path.Combine(directoryGarrinix, k_GarrinixINI)) Then
            Throw New Exception(k_avviso_selezionare)
        End If

        Dim Iniz As List(Of Garrinix.Btrieve.Nativo.Type_GarrinixIni) = Nothing
        If Not Garrinix.Btrieve.Nativo.CRUD.QueryGarrinixIni(directoryGarrinix, directoryGarrinix, m_codiceRegione, Iniz, err) Then
            Throw New Exception(err)
        End If

        ' Entries 0 and 2 are read unguarded: fewer than three entries throws
        ' ArgumentOutOfRangeException out of the constructor.
        Me.posizioneArchivi = Garrinix.Btrieve.General.StringFromChars(Iniz(0).Dir1)
        Me.posizioneBDF = Garrinix.Btrieve.General.StringFromChars(Iniz(2).Dir1)
        Me.posizioneTabelle = Nothing
        ' A sixth entry is optional; when absent, posizioneTabelle defaults to posizioneArchivi\tabelle.
        Try
            Me.posizioneTabelle = Garrinix.Btrieve.General.StringFromChars(Iniz(5).Dir1)
        Catch ex As Exception
            Me.posizioneTabelle = Path.Combine(Me.posizioneArchivi, "tabelle")
        End Try

        ' Throws only when both folders are missing, so one valid folder is enough.
        ' Directory.Exists returns False for Nothing, and the message shows only the archive path.
        If Not Directory.Exists(Me.posizioneTabelle) AndAlso Not Directory.Exists(Me.posizioneArchivi) Then
            Throw New Exception(str_AvvisoPercorsiNonValidi & Me.posizioneArchivi)
        End If
    End Sub

    Public Property directoryGarrinix As String
    Public Property posizioneArchivi As String
    Public Property posizioneTabelle As String
    Public Property posizioneBDF As String
    Public Property posizioneImmagini As String
    Public Property passaA As List(Of iatrosdb)

    Const k_avviso_selezionare As String = "BLAH"
    Const k_GarrinixINI As String = "garrinix.ini"
    Const str_AvvisoPercorsiNonValidi As String = "I percorsi degli archivi o delle tabelle non sono validi: "
    Private m_codiceRegione As String
End Class

Public Class iatrosdb
    Public Property nome As String
    Public Property percorsoINI As String
    Public Property percorsoArchivi As String
End Class
