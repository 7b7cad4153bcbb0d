' Each function here looks up rows in the tSFBDF10 to tSFBDF14 tables of the BDF model: one row by
' key, all rows sorted by key, or tSFBDF14 rows by a pair of codes. Every function first calls
' general.SetBDFConnection with the id it is given, then queries general.modelBDF, so that call
' must come before any use of the model. Results go back through ByRef arguments. The Boolean
' result is True on success; on an exception, errore gets the message and the call is logged.
Imports System.Data.Objects.SqlClient
Imports System.Data.Objects
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Linq.Expressions

Partial Public Class BDF
#Region "tSFBDF10"

    ''' <summary>
    ''' Both the stored keytab and the argument are trimmed before comparing, so padding on either
    ''' side does not stop a match. With no match, FirstOrDefault leaves tSFBDF10 as Nothing and the
    ''' function still returns True, so callers must check for Nothing. The query has no ordering,
    ''' so if several rows match, which one comes back is not fixed.
    ''' </summary>
    Public Function QuerytSFBDF10DaKeytab(ByVal idGarrinixBDF As String, ByVal Keytab As String, ByRef tSFBDF10 As tSFBDF10, ByRef errore As String) As Boolean
        Try
            ' Points modelBDF at the database for idGarrinixBDF; the query on the next statement
            ' depends on this having run first.
            general.SetBDFConnection(idGarrinixBDF)
            tSFBDF10 = (From n In general.modelBDF.tSFBDF10s
                    Where Trim(n.keytab) = Trim(Keytab)).FirstOrDefault
            Return True
        Catch ex As Exception
            ' The output argument is assigned only after its query finishes, so on failure it
            ' keeps whatever value the caller passed in. Execution then reaches End Function with
            ' no Return, which gives the Visual Basic default of False.
            errore = ex.Message
            ' The inner exception's message is appended because the outer message of a database
            ' error often hides the real cause.
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF10: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole table ordered by keytab; an empty table gives an empty list and True.
    ''' </summary>
    Public Function QuerytSFBDF10OrderbyKeytab(ByVal idGarrinixBDF As String, ByRef tSFBDF10s As List(Of tSFBDF10), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim Query = From n In general.modelBDF.tSFBDF10s
                         Order By n.keytab
            tSFBDF10s = Query.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF10OrderbyKeytab: " & errore)
        End Try
    End Function

#End Region

#Region "tSFBDF11"

    Public Function QuerytSFBDF11DaKeytab(ByVal idGarrinixBDF As String, ByVal Keytab As String, ByRef tSFBDF11 As tSFBDF11, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' In ExecuteStoreQuery the {0} placeholder is sent as a query parameter, not pasted
            ' into the text. Unlike the LINQ lookups for tables 10, 12 and 13, only the argument
            ' is trimmed here; the keytab column is compared as stored.
            Dim sql As String = "Select * from tSFBDF11 where keytab = {0}"
            tSFBDF11 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF11)(sql, Trim(Keytab)).FirstOrDefault()
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF11: " & errore)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the ordered load for tSFBDF10, applied to tSFBDF11.
    ''' </summary>
    Public Function QuerytSFBDF11OrderbyKeytab(ByVal idGarrinixBDF As String, ByRef tSFBDF11s As List(Of tSFBDF11), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim query = From n In general.modelBDF.tSFBDF11s
                         Order By n.keytab
            tSFBDF11s = query.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF11OrderbyKeytab: " & errore)
        End Try
    End Function

#End Region

#Region "tSFBDF12"

    Public Function QuerytSFBDF12DaKeytab(ByVal idGarrinixBDF As String, ByVal Keytab As String, ByRef tSFBDF12 As tSFBDF12, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            ' Trimmed match on both sides, as in the tSFBDF10 lookup; no match gives Nothing with
            ' a True result.
            tSFBDF12 = (From n In general.modelBDF.tSFBDF12s
                    Where Trim(n.keytab) = Trim(Keytab)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF12: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF12OrderbyKeytab(ByVal idGarrinixBDF As String, ByRef tSFBDF12s As List(Of tSFBDF12), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim query = From n In general.modelBDF.tSFBDF12s
                         Order By n.keytab

            tSFBDF12s = query.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF12OrderbyKeytab: " & errore)
        End Try
    End Function

#End Region

#Region "tSFBDF13"

    ''' <summary>
    ''' Same lookup as for tSFBDF12, applied to tSFBDF13.
    ''' </summary>
    Public Function QuerytSFBDF13DaKeytab(ByVal idGarrinixBDF As String, ByVal Keytab As String, ByRef tSFBDF13 As tSFBDF13, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            tSFBDF13 = (From n In general.modelBDF.tSFBDF13s
                    Where Trim(n.keytab) = Trim(Keytab)).FirstOrDefault
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF13: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF13OrderbyKeytab(ByVal idGarrinixBDF As String, ByRef tSFBDF13s As List(Of tSFBDF13), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Dim query = From n In general.modelBDF.tSFBDF13s
                         Order By n.keytab
            tSFBDF13s = query.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF13OrderbyKeytab: " & errore)
        End Try
    End Function

#End Region

#Region "tSFBDF14"
    ''' <summary>
    ''' Op picks the comparison on codpriatt02, while codpriatt01 always has to match exactly. With
    ''' Op 9 and Codpriatt02 "B", rows with "B", "C" and so on come back in ascending order. With Op
    ''' 11 they are "B", "A" and so on, in descending order. Any other Op returns only the exact
    ''' pair.
    ''' </summary>
    Public Function QuerytSFBDF14DaCodpriatt01ECodpriatt02(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal Codpriatt01 As String, ByVal Codpriatt02 As String, ByRef tSFBDF14s As List(Of tSFBDF14), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    ' This branch uses a parameterised store query that trims only the arguments.
                    ' The >= includes the given code itself.
                    Dim sql As String = "Select * from tSFBDF14 where codpriatt01 = {0} AND codpriatt02 >= {1} Order By codpriatt02 Asc"
                    tSFBDF14s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF14)(sql, Trim(Codpriatt01), Trim(Codpriatt02)).ToList()
                Case 11 ' cerco di prima
                    ' Paging backward stays on the same first ingredient and lists second
                    ' ingredients up to the given one. Descending order puts the nearest preceding
                    ' pair first.
                    Dim tSFBDF14_query = From n In general.modelBDF.tSFBDF14s
                                         Where Trim(n.codpriatt01) = Trim(Codpriatt01) And Trim(n.codpriatt02) <= Trim(Codpriatt02)
                                         Order By n.codpriatt02 Descending
                    tSFBDF14s = tSFBDF14_query.ToList
                Case Else
                    ' Every Op other than 9 or 11 ends up here, so an unknown Op quietly performs
                    ' an exact-pair match instead of failing.
                    Dim tSFBDF14_query = From n In general.modelBDF.tSFBDF14s
                                         Where Trim(n.codpriatt01) = Trim(codpriatt01) And Trim(n.codpriatt02) = Trim(codpriatt02)
                    tSFBDF14s = tSFBDF14_query.ToList
                    Return True
            End Select
            Return True

        Catch ex As Exception
            ' As in the other functions, failure returns False through the end of the function and
            ' leaves tSFBDF14s unchanged.
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF14: " & errore)
        End Try

    End Function

#End Region


End Class
