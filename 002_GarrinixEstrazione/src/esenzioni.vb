Public Class esenzione
    ''' <summary>
    ''' ID dell'esenzione
    ''' </summary>
    Public Property esenzioneID As Integer

    ''' <summary>
    ''' Nome dell'esenzione, ad es. 048
    ''' </summary>
    Public Property nome As String
    Public Property descrizione As String
    Public Property tipo As setTipoEsenzione
    Public Property dataFine As Date

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Tipo di esenzione: per status, per malattia, per malattia rara.
    ''' </summary>
    Public Enum setTipoEsenzione
        ''' <summary>
        ''' status is 0, so a new esenzione defaults to type status and is never matched by HasEse48
        ''' or HasEseXXX.
        ''' </summary>
        status
        malattia
        rara
    End Enum

    ''' <summary>
    ''' Values count down from 999: fTpT 999, fTpP 998, fTpN 997, down to fNpP 992, while fNpN is
    ''' fixed at 0.
    ''' </summary>
    Public Enum setComportamentoEsenzione
        fTpT = 999
        fTpP = fTpT - 1
        fTpN = fTpP - 1
        fPpT = fTpN - 1
        fPpP = fPpT - 1
        fPpN = fPpP - 1
        fNpT = fPpN - 1
        fNpP = fNpT - 1
        fNpN = 0
    End Enum
End Class

''' <summary>Definisce l'insieme di rapporti paziente/esenzione </summary>
Public Class esenzioni
    ''' <summary>
    ''' Contiene la lista delle esenzioni incluse in tsfexn01
    ''' pertinenti al paziente corrente.
    ''' </summary>
    Public Property item As New List(Of esenzione)
    Public Function HasEse48(ByVal dataRicerca As Date) As Boolean
        For Each es In item
            If es.tipo = esenzione.setTipoEsenzione.malattia Then
                If es.nome = "048" Then
                    ' The end date is inclusive, so an exemption ending on the search date still
                    ' counts. Only malattia entries are checked, so a rara 048 is not found.
                    If es.dataFine >= dataRicerca Then
                        Return True
                    End If
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same test as HasEse48 with any code: HasEseXXX("048", d) gives the same result as
    ''' HasEse48(d).
    ''' </summary>
    Public Function HasEseXXX(ByVal esenzione As String, ByVal dataRicerca As Date) As Boolean
        For Each es In item
            If es.tipo = Garrinix.Estrazione.esenzione.setTipoEsenzione.malattia Then
                If es.nome = esenzione Then
                    If es.dataFine >= dataRicerca Then
                        Return True
                    End If
                End If
            End If
        Next
        Return False

    End Function
End Class
