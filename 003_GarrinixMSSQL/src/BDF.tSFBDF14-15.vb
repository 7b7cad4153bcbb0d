' Reads rows of the tSFBDF14 and tSFBDF15 entity sets through general.modelBDF, for the identifier
' passed as idGarrinixBDF. Each method first calls general.SetBDFConnection, then runs one query
' and copies the result into the ByRef list. The Op argument chooses the mode: &H9 reads forward
' from a key, &HB reads backward from it in descending order, and any other value asks for an
' exact match. On success the method returns True. On any exception it returns False, leaves the
' list unchanged, puts the exception message into errore and logs it.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Dac
Imports System.Data.Common
Imports System.Data.OleDb

Partial Public Class BDF

    Public Function QuerytSFBDF14DaCodpriatt02ECodpriatt01(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal Codpriatt02 As String, ByVal Codpriatt01 As String, ByRef tSFBDF14s As List(Of tSFBDF14), ByRef errore As String) As Boolean
        ' Stays False unless the query finishes, so False always comes with a filled errore.
        Dim ret As Boolean

        Try

            ' Called before general.modelBDF is first touched in each method, so the query runs
            ' only after the connection setup for idGarrinixBDF.
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op

                Case &H9

                    Dim cm As String
                    ' ExecuteStoreQuery turns {0} and {1} into query parameters built from the
                    ' trimmed arguments. With Codpriatt01 "A5", this returns rows whose
                    ' codpriatt01 is "A5" or sorts after it, in ascending order.
                    cm = "Select * from tSFBDF14 where codpriatt02 = {0} AND codpriatt01 >= {1} Order By codpriatt01 Asc"
                    tSFBDF14s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF14)(cm, Trim(Codpriatt02), Trim(Codpriatt01)).ToList

                Case &HB

                    Dim tSFBDF14sOrdered As IOrderedQueryable(Of tSFBDF14)

                    ' The columns are trimmed in the generated SQL, but the arguments are compared
                    ' as passed. The descending sort puts the row closest to the Codpriatt01 limit
                    ' first.
                    tSFBDF14sOrdered = (From n In general.modelBDF.tSFBDF14s
                                        Where Trim(n.codpriatt02) = Codpriatt02 AndAlso Trim(n.codpriatt01) <= Codpriatt01 _
                                        Order By n.codpriatt01 Descending, n.codpriatt02 Descending)

                    tSFBDF14s = tSFBDF14sOrdered.ToList

                Case Else

                    Dim tSFBDF14sOrdered As IQueryable(Of tSFBDF14)

                    ' Exact match on both trimmed columns. No ordering is requested, so the row
                    ' order is whatever the store returns.
                    tSFBDF14sOrdered = (From n In general.modelBDF.tSFBDF14s
                                        Where Trim(n.codpriatt02) = Codpriatt02 AndAlso Trim(n.codpriatt01) = Codpriatt01)

                    tSFBDF14s = tSFBDF14sOrdered.ToList

            End Select
            ret = True

        Catch ex As Exception

            ' The inner exception text is appended because entity errors often carry the useful
            ' database message there.
            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore = errore + " " + ex.InnerException.Message
            End If

            General.ScriviLog("QuerytSFBDF14: " + errore)

        End Try

        Return ret

    End Function


    Public Function QuerytSFBDF14OrderbyCodpriatt01ECodpriatt02(ByVal idGarrinixBDF As String, ByRef tSFBDF14s As List(Of tSFBDF14), ByRef errore As String) As Boolean
        Dim ret As Boolean
        Dim tSFBDF14sOrdered As IOrderedQueryable(Of tSFBDF14)

        Try

            general.SetBDFConnection(idGarrinixBDF)

            ' No filter is applied, so every row is loaded, sorted by codpriatt01 and then by
            ' codpriatt02.
            tSFBDF14sOrdered = (From n In general.modelBDF.tSFBDF14s
                                Order By n.codpriatt01, n.codpriatt02)
            tSFBDF14s = tSFBDF14sOrdered.ToList
            ret = True

        Catch ex As Exception

            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore = errore + " " + ex.InnerException.Message
            End If

            General.ScriviLog("QuerytSFBDF14OrderbyCodpriatt01ECodpriatt02: " + errore)

        End Try

        Return ret

    End Function


    Public Function QuerytSFBDF15DanomecommEformafarm(ByVal idGarrinixBDF As String, ByVal nomecomm As String, ByVal formafarm As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
        Dim ret As Boolean
        Dim tSFBDF15sOrdered As IOrderedQueryable(Of tSFBDF15)

        Try

            general.SetBDFConnection(idGarrinixBDF)

            ' Matches the trimmed columns against the arguments as given, so the arguments need no
            ' padding. The result is ordered by minsan.
            tSFBDF15sOrdered = (From n In general.modelBDF.tSFBDF15s
                                Where Trim(n.nomecomm) = nomecomm AndAlso Trim(n.formafarm) = formafarm
                                Order By n.minsan)
            tSFBDF15s = tSFBDF15sOrdered.ToList
            ret = True

        Catch ex As Exception

            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore = errore + " " + ex.InnerException.Message
            End If

            General.ScriviLog("QuerytSFBDF15: " + errore)

        End Try

        Return ret

    End Function


    Public Function QuerytSFBDF15Daminsan(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal minsan As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
        Dim ret As Boolean
        Dim tSFBDF15sOrdered As IOrderedQueryable(Of tSFBDF15)
        Dim tSFBDF15sOrderedDesc As IOrderedQueryable(Of tSFBDF15)

        Try

            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op

                Case &H9

                    ' Prefix search after trimming both sides. For example, minsan "012" matches
                    ' "0123456" but not "1012".
                    tSFBDF15sOrdered = (From n In general.modelBDF.tSFBDF15s
                                        Where Trim(n.minsan).StartsWith(Trim(minsan))
                                        Order By n.minsan)
                    tSFBDF15s = tSFBDF15sOrdered.ToList


                Case &HB

                    ' Returns the rows at or below minsan, with the largest value first.
                    tSFBDF15sOrderedDesc = (From n In general.modelBDF.tSFBDF15s
                                            Where Trim(n.minsan) <= Trim(minsan)
                                            Order By n.minsan Descending)
                    tSFBDF15s = tSFBDF15sOrderedDesc.ToList()

                Case Else

                    ' An exact match can still give several rows, which are ordered by keyfarm.
                    tSFBDF15sOrdered = (From n In general.modelBDF.tSFBDF15s
                                        Where Trim(n.minsan) = Trim(minsan)
                                        Order By n.keyfarm)
                    tSFBDF15s = tSFBDF15sOrdered.ToList
            End Select
            ret = True

        Catch ex As Exception

            errore = ex.Message
            If Not ex.InnerException Is Nothing Then
                errore = errore + " " + ex.InnerException.Message
            End If

            General.ScriviLog("QuerytSFBDF15: " + errore)

        End Try

        Return ret

    End Function

End Class
