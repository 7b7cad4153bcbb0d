' Reads rows from three tables through the shared model general.modelBDF, each time first pointing
' it at the database named by idGarrinixBDF, so SetBDFConnection must run before any query touches
' the model. Results go back through ByRef parameters, and the Boolean result only reports whether
' the query ran. On an exception, the message and any inner message are joined into errore and
' logged. The function then reaches End Function without a Return and yields False.
Imports System.Transactions
Imports System.Data.Objects.DataClasses
Partial Public Class BDF
    Implements _BDF

#Region "tSFBDF01"
    ''' <summary>
    ''' Op picks the match mode: prefix search, "less than or equal" browsing, or otherwise an exact
    ''' match on both keys.
    ''' </summary>
    Public Function QuerytSFBDF01DaatcEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal atc As String, ByVal nomecomm As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF01DaatcEnomecomm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case Enumerations.TipoRicerca.AlInizio
                    Dim Query As String
                    ' ExecuteStoreQuery sends {0} and {1} as parameters, and appending "%" turns
                    ' each into a prefix match; for example, atc " A10 " becomes "A10%", which
                    ' matches any atc starting with A10.
                    Query = "Select * from tSFBDF01 where atc like {0}  AND nomecomm like {1} order by atc asc, nomecomm asc"
                    tSFBDF01s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(Query, Trim(atc) & "%", Trim(nomecomm) & "%").ToList
                Case Enumerations.TipoRicerca.EsattoDallInizio
                    ' Each key is compared on its own rather than as a pair, and the descending
                    ' order puts the rows closest to the given values first.
                    tSFBDF01s = (From n As tSFBDF01 _
                                        In general.modelBDF.tSFBDF01s _
                                        Where Trim(n.atc) <= Trim(atc) _
                                        And Trim(n.nomecomm) <= Trim(nomecomm) _
                                        Order By n.atc Descending, n.nomecomm Descending).ToList
                Case Else
                    ' Trimming both sides lets stored values with padding spaces still match
                    ' exactly.
                    tSFBDF01s = (From n As tSFBDF01 _
                                   In general.modelBDF.tSFBDF01s _
                                   Where Trim(n.atc) = Trim(atc) And Trim(n.nomecomm) = Trim(nomecomm) _
                                   Order By n.minsan).ToList
            End Select
            ' Reached only after ToList has run the query, so True means tSFBDF01s holds the full
            ' result, which may be empty.
            Return True
        Catch ex As Exception
            ' errore is written only on failure; on success the caller's earlier value is left as
            ' it was.
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01DaatcEnomecomm: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF01OrderbyMinsan(ByVal idGarrinixBDF As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF01OrderbyMinsan
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' Loads the whole table into memory with no filter.
            tSFBDF01s = (From n As tSFBDF01 In general.modelBDF.tSFBDF01s Order By n.minsan).ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01OrderbyMinsan: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF01OrderbyNomecomm(ByVal idGarrinixBDF As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF01OrderbyNomecomm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' Same full-table load as QuerytSFBDF01OrderbyMinsan, sorted by nomecomm instead.
            tSFBDF01s = (From n As tSFBDF01 In general.modelBDF.tSFBDF01s Order By n.nomecomm).ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01OrderbyNomecomm: " & errore)
        End Try
    End Function

#End Region

#Region "tSFBDF02"
    Public Function QuerytSFBDF02DaCasafarm(ByVal idGarrinixBDF As String, ByVal CasaFarm As String, ByRef tSFBDF02 As tSFBDF02, ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF02DaCasafarm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim Query As String
            Query = "Select * from tSFBDF02 where casafarm = {0}"
            ' FirstOrDefault leaves tSFBDF02 as Nothing when no row matches, yet the function
            ' still returns True, so callers must test for Nothing.
            tSFBDF02 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF02)(Query, Trim(CasaFarm)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF02: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF02DaNomecasa(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal NomeCasa As String, ByRef tSFBDF02s As List(Of tSFBDF02), ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF02DaNomecasa
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case Enumerations.TipoRicerca.AlInizio
                    ' Unlike the LIKE search for tSFBDF01, AlInizio here returns every name from
                    ' the given one onward; for example, "BA" yields "BA", "BB", "C" and so on in
                    ' ascending order.
                    tSFBDF02s = (From n As tSFBDF02 In general.modelBDF.tSFBDF02s Where Trim(n.nomecasa) >= Trim(NomeCasa) Order By n.nomecasa).ToList
                Case Enumerations.TipoRicerca.EsattoDallInizio
                    ' Mirror of the case above: every name up to the given one, with the nearest
                    ' name first.
                    tSFBDF02s = (From n As tSFBDF02 In general.modelBDF.tSFBDF02s Where Trim(n.nomecasa) <= Trim(NomeCasa) Order By n.nomecasa Descending).ToList
                Case Else
                    ' Exact name matches, ordered by casafarm because several rows can share one
                    ' nomecasa.
                    tSFBDF02s = (From n As tSFBDF02 In general.modelBDF.tSFBDF02s Where Trim(n.nomecasa) = Trim(NomeCasa) Order By n.casafarm).ToList
            End Select
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ' The log label matches the one in QuerytSFBDF02DaCasafarm, so log entries from the
            ' two methods look alike.
            General.ScriviLog("QuerytSFBDF02: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF02OrderbyCasafarm(ByVal idGarrinixBDF As String, ByRef tSFBDF02s As List(Of tSFBDF02), ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF02OrderbyCasafarm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' Returns the whole table ordered by casafarm, with no filter.
            tSFBDF02s = (From n As tSFBDF02 In general.modelBDF.tSFBDF02s Order By n.casafarm).ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF02OrderbyCasafarm: " & errore)
        End Try
    End Function
#End Region

#Region "tSFBDF03"
    Public Function QuerytSFBDF03DaCodsost(ByVal idGarrinixBDF As String, ByVal Codsost As String, ByRef tSFBDF03 As tSFBDF03, ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF03DaCodsost
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim Query As String
            Query = "Select * from tSFBDF03 where codsost = {0}"
            ' As with the casafarm lookup, a missing codsost gives Nothing together with a True
            ' result.
            tSFBDF03 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF03)(Query, Trim(Codsost)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF03: " & errore)
        End Try
    End Function
#End Region

End Class
