' Reads rows from the tSFBDF03, 04, 05, 06 and 09 sets of the entity model held in
' general.modelBDF, either filtered by a key or the whole set in a fixed order. Every method first
' calls general.SetBDFConnection with the caller's id, so the id decides which database the query
' runs against. Results go back through ByRef arguments, and the Boolean return reports success.
' On any exception the method joins the message with the inner exception's message, writes it to
' errore, logs it through General.ScriviLog with the method's tag, and returns False.
Imports System.Data.Objects
Imports System.Transactions
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Partial Public Class BDF

    ''' <summary>
    ''' Fills tSFBDF03s with the rows whose trimmed chiave compares to the trimmed Chiave as Op
    ''' selects. The comparison runs in the query, so string order follows the database's rules.
    ''' </summary>
    Public Function QuerytSFBDF03DaChiave(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal Chiave As String, ByRef tSFBDF03s As List(Of tSFBDF03), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' Any Op other than 9 or 11 falls to exact match. For example, Op = 10 with Chiave "
            ' AB " returns the rows whose trimmed chiave is "AB", ordered by codsost.
            Select Case Op
                ' Sorts ascending so the key nearest to Chiave comes first. With Chiave "B", the
                ' keys "B" and "C" are returned in that order.
                Case 9 'greater or equal
                    Dim tSFBDF03sQuery = From n In general.modelBDF.tSFBDF03s _
                                         Where Trim(n.chiave) >= Trim(Chiave) _
                                         Order By n.chiave
                                         Select n
                    tSFBDF03s = tSFBDF03sQuery.ToList
                ' Sorts descending so again the nearest key comes first. With Chiave "B", the keys
                ' "B" and "A" come back as "B", "A".
                Case 11 'lesser or equal
                    Dim tSFBDF03sQuery = From n In general.modelBDF.tSFBDF03s _
                                         Where Trim(n.chiave) <= Trim(Chiave) _
                                         Order By n.chiave Descending
                                         Select n
                    tSFBDF03s = tSFBDF03sQuery.ToList
                Case Else 'equal
                    Dim tSFBDF03sQuery = From n In general.modelBDF.tSFBDF03s _
                                         Where Trim(n.chiave) = Trim(Chiave) _
                                         Order By n.codsost
                                         Select n
                    tSFBDF03s = tSFBDF03sQuery.ToList
            End Select
            ' An empty result still counts as success, and tSFBDF03s then holds an empty list.
            Return True
        Catch ex As Exception
            ' errore is written only on failure, so on success it keeps whatever the caller passed
            ' in. When the exception is thrown during ToList, the assignment never happens and the
            ' ByRef list also keeps the caller's value.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF03: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole tSFBDF03 set ordered by codsost, with no filter.
    ''' </summary>
    Public Function QuerytSFBDF03OrderbyCodsost(ByVal idGarrinixBDF As String, ByRef tSFBDF03s As List(Of tSFBDF03), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim tSFBDF03sQuery = From n In general.modelBDF.tSFBDF03s _
                                 Order By n.codsost
                                 Select n
            tSFBDF03s = tSFBDF03sQuery.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF03OrderbyCodsost: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Like the tSFBDF03 key search, but only two modes exist: Op = 8 gives keys strictly after
    ''' Codatc, and any other value gives exact match.
    ''' </summary>
    Public Function QuerytSFBDF04DaCodatc(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal Codatc As String, ByRef tSFBDF04s As List(Of tSFBDF04), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                ' The comparison is strict, so a row equal to Codatc is left out. Codatc "A"
                ' returns "A01" but not "A".
                Case 8 'greater
                    Dim tSFBDF04sQuery = From n In general.modelBDF.tSFBDF04s _
                                         Where Trim(n.codatc) > Trim(Codatc) _
                                         Order By n.codatc
                                         Select n
                    tSFBDF04s = tSFBDF04sQuery.ToList
                ' Matching rows share the same trimmed codatc, so they are sorted by livello
                ' instead.
                Case Else
                    Dim tSFBDF04sQuery = From n In general.modelBDF.tSFBDF04s _
                                         Where Trim(n.codatc) = Trim(Codatc) _
                                         Order By n.livello
                                         Select n
                    tSFBDF04s = tSFBDF04sQuery.ToList
            End Select
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF04: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole tSFBDF04 set ordered by codatc.
    ''' </summary>
    Public Function QuerytSFBDF04OrderbyCodatc(ByVal idGarrinixBDF As String, ByRef tSFBDF04s As List(Of tSFBDF04), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim tSFBDF04sQuery = From n In general.modelBDF.tSFBDF04s _
                                 Order By n.codatc
                                 Select n
            tSFBDF04s = tSFBDF04sQuery.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF04OrderbyCodatc: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns a single row rather than a list, and still returns True when nothing matches.
    ''' </summary>
    Public Function QuerytSFBDF05DaNumnota(ByVal idGarrinixBDF As String, ByVal Numnota As String, ByRef tSFBDF05 As tSFBDF05, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' FirstOrDefault leaves Nothing when no trimmed numnota equals the trimmed Numnota, so
            ' callers must check for Nothing. When several rows match, which one comes first is
            ' not fixed, because no order is given.
            tSFBDF05 = (From n In general.modelBDF.tSFBDF05s _
                       Where Trim(n.numnota) = Trim(Numnota) _
                       ).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF05: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole tSFBDF05 set ordered by numnota.
    ''' </summary>
    Public Function QuerytSFBDF05OrderbyNumnota(ByVal idGarrinixBDF As String, ByRef tSFBDF05s As List(Of tSFBDF05), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim tSFBDF05sQuery = From n In general.modelBDF.tSFBDF05s _
                                 Order By n.numnota
            Select n
            tSFBDF05s = tSFBDF05sQuery.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF05OrderbyNumnota: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up one tSFBDF06 row by the pair codregione and minsan, with raw SQL instead of LINQ.
    ''' </summary>
    Public Function QuerytSFBDF06DaCodregioneEMinsan(ByVal idGarrinixBDF As String, ByVal Codregione As String, ByVal Minsan As String, ByRef tSFBDF06 As tSFBDF06, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' ExecuteStoreQuery turns {0} and {1} into command parameters, so the values are
            ' passed as parameters rather than pasted into the SQL text.
            Dim sql As String = "Select * from tSFBDF06 where codregione = {0} and minsan = {1}"
            ' Only the arguments are trimmed here, not the columns, so a stored value with padding
            ' matches only as far as the database's own comparison allows. No matching row gives
            ' Nothing with a True return.
            tSFBDF06 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF06)(sql, Trim(Codregione), Trim(Minsan)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF06: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads every tSFBDF06 row sorted by codregione first, then by minsan within each region.
    ''' </summary>
    Public Function QuerytSFBDF06OrderbyCodregioneEMinsan(ByVal idGarrinixBDF As String, ByRef tSFBDF06s As List(Of tSFBDF06), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim tSFBDF06sQuery = From n In general.modelBDF.tSFBDF06s _
                                 Order By n.codregione, n.minsan
            Select n
            tSFBDF06s = tSFBDF06sQuery.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF06OrderbyCodregioneEMinsan: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up one tSFBDF09 row by minsan with a parameterized store query, following the same
    ''' pattern as the tSFBDF06 lookup.
    ''' </summary>
    Public Function QuerytSFBDF09DaMinsan(ByVal idGarrinixBDF As String, ByVal Minsan As String, ByRef tSFBDF09 As tSFBDF09, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim sql As String = "Select * from tSFBDF09 where minsan = {0}"
            ' Returns the first match or Nothing. Without an ORDER BY, the row chosen among
            ' duplicates is not fixed.
            tSFBDF09 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF09)(sql, Trim(Minsan)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF09: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole tSFBDF09 set ordered by minsan.
    ''' </summary>
    Public Function QuerytSFBDF09OrderbyMinSan(ByVal idGarrinixBDF As String, ByRef tSFBDF09s As List(Of tSFBDF09), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim tSFBDF09sQuery = From n In general.modelBDF.tSFBDF09s _
                                 Order By n.minsan
            Select n
            tSFBDF09s = tSFBDF09sQuery.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF09OrderbyMinSan: " & errore)
            Return False
        End Try
    End Function

End Class
