' Looks up tSFBDF01 records in the database selected by idGarrinixBDF, filtered by a name plus
' either casafarm or codspe. Op picks the matching mode: prefix search ascending, "at or before"
' search descending, or, for any other value, exact match ordered by minsan. Results come back
' through the ByRef list and the Boolean tells success. On failure the message is logged and
' returned in errore.
Imports System.Data.Objects
Imports System.Data.SqlClient
Partial Public Class BDF

    Public Function QuerytSFBDF01DacasafarmEnomecomm(idGarrinixBDF As String, Op As Integer, casafarm As String, nomecomm As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean
        Try
            ' This must run before any query, since every branch reads general.modelBDF for the
            ' chosen database.
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op
                Case EnumeratoreBDFQuery.PER_CASAFARM
                    ' Both sides are trimmed before the prefix test, so padding in stored values
                    ' doesn't block a match, e.g. "AB" matches a stored "ABC  ".
                    Dim Q = (From n In general.modelBDF.tSFBDF01s Where Trim(n.casafarm).StartsWith(Trim(casafarm)) And Trim(n.nomecomm).StartsWith(Trim(nomecomm)) Order By n.casafarm, n.nomecomm).ToList
                    tSFBDF01s = Q

                Case EnumeratoreBDFQuery.PER_CASAFARM_ORDINE_INVERSO
                    ' Each field is compared on its own against the given value, not as a combined
                    ' key, and the descending order puts the closest preceding rows first.
                    Dim Q = (From n In general.modelBDF.tSFBDF01s Where Trim(n.casafarm) <= Trim(casafarm) And Trim(n.nomecomm) <= Trim(nomecomm) Order By n.casafarm Descending, n.nomecomm Descending).ToList
                    tSFBDF01s = Q

                ' Any Op outside the two named cases lands here and needs exact trimmed matches.
                Case Else
                    'metto PER_CASAFARM anche con EnumeratoreBDFQuery.PER_MINSAN perchè non trovato...
                    Dim Q = (From n In general.modelBDF.tSFBDF01s Where Trim(n.casafarm) = Trim(casafarm) And Trim(n.nomecomm) = Trim(nomecomm) Order By n.minsan).ToList
                    tSFBDF01s = Q

            End Select

            Return True
        Catch ex As Exception
            ' Without a Return here the function yields False, and the ByRef list keeps its prior
            ' value.
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01DacasafarmEnomecomm: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF01DacodspeEnomecomm(idGarrinixBDF As String, Op As Integer, codspe As String, nomecomm As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op
                Case EnumeratoreBDFQuery.PER_CASAFARM
                    Dim Stringasql = "Select * from tSFBDF01 where codspe = {0} AND nomecomm like {1} order by codspe asc, nomecomm asc"
                    ' The {0} and {1} placeholders are passed as query parameters, and the
                    ' appended "%" makes LIKE a prefix match, e.g. "ASP" becomes "ASP%".
                    tSFBDF01s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(Stringasql, Trim(codspe), Trim(nomecomm) & "%").ToList

                Case EnumeratoreBDFQuery.PER_CASAFARM_ORDINE_INVERSO
                    Dim Q = (From n In general.modelBDF.tSFBDF01s Where Trim(n.codspe) <= Trim(codspe) And Trim(n.nomecomm) <= Trim(nomecomm) Order By n.codspe Descending, n.nomecomm Descending).ToList
                    tSFBDF01s = Q

                Case Else
                    'metto PER_CASAFARM anche con EnumeratoreBDFQuery.PER_MINSAN perchè non trovato...
                    Dim Q = (From n In general.modelBDF.tSFBDF01s Where Trim(n.codspe) = Trim(codspe) And Trim(n.nomecomm) = Trim(nomecomm) Order By n.minsan).ToList
                    tSFBDF01s = Q

            End Select

            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01DacodspeEnomecomm: " & errore)
        End Try
    End Function

End Class
