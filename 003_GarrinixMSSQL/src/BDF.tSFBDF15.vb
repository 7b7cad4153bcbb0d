' Reads rows of tSFBDF15 from the database chosen by idGarrinixBDF, looking them up by keyfarm, by
' nomecomm, or by casafarm and nomecomm together. Each method first switches the shared connection
' and then branches on Op: 9 searches forward, 11 searches backward in descending order, and any
' other value asks for an exact match sorted by minsan. Rows come back through the ByRef list. On
' an exception, the message goes into errore and the log, and the function returns False.
#Region "Imports"
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.Entity

#End Region

Partial Public Class BDF
    Implements _BDF

#Region "tSFBDF15"

    ''' <summary>
    ''' Here, Op 9 returns keyfarm &gt;= keyfarm in ascending order, and Op 11 returns keyfarm &lt;=
    ''' keyfarm in descending order. For example, keyfarm 5 with Op 9 gives 5, 6, 7 and so on, while
    ''' Op 11 gives 5, 4, 3.
    ''' </summary>
    Public Function QuerytSFBDF15Dakeyfarm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal keyfarm As Integer, _
                 ByRef tSFBDF15s As List(Of tSFBDF15), _
                 ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF15Dakeyfarm
        Try
            ' This selects the database for idGarrinixBDF and must run before the query, which goes
            ' through general.modelBDF.
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where n.keyfarm >= keyfarm
                                  Order By n.keyfarm).ToList
                Case 11
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where n.keyfarm <= keyfarm
                                  Order By n.keyfarm Descending).ToList
                Case Else
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where n.keyfarm = keyfarm
                                  Order By n.minsan).ToList
            End Select

            Return True
        Catch ex As Exception
            ' The Catch has no Return, so the function ends with the default Boolean, False, and
            ' tSFBDF15s is not assigned.
            errore = ex.Message
            ' The inner message is appended after a space, so a wrapped failure reads "outer
            ' inner".
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF15: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF15Danomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal nomecomm As String, _
                                            ByRef tSFBDF15s As List(Of tSFBDF15), _
                                            ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF15Danomecomm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    ' For nomecomm, Op 9 is a prefix match rather than a >= comparison, so "ASP"
                    ' finds "ASPIRINA" but not "BENAGOL".
                    Dim mysql As String = "Select * from tSFBDF15 where nomecomm like {0} order by nomecomm asc"
                    ' The trimmed name plus "%" is bound as parameter {0}. Any % or _ inside
                    ' nomecomm therefore still works as a LIKE wildcard.
                    tSFBDF15s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF15)(mysql, (Trim(nomecomm) & "%")).ToList
                Case 11
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where Trim(n.nomecomm) <= Trim(nomecomm)
                                  Order By n.nomecomm Descending).ToList
                Case Else
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where Trim(n.nomecomm) = Trim(nomecomm)
                                  Order By n.minsan).ToList
            End Select

            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF15: " & errore)
        End Try
    End Function

    Public Function QuerytSFBDF15DacasafarmEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal casafarm As String, ByVal nomecomm As String, _
                                                     ByRef tSFBDF15s As List(Of tSFBDF15), _
                                                     ByRef errore As String) As Boolean Implements _BDF.QuerytSFBDF15DacasafarmEnomecomm
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where Trim(n.casafarm).StartsWith(Trim(casafarm)) _
                                  And Trim(n.nomecomm).StartsWith(Trim(nomecomm))
                                  Order By n.casafarm, n.nomecomm).ToList
                Case 11
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where Trim(n.casafarm) <= Trim(casafarm) _
                                  And Trim(n.nomecomm) <= Trim(nomecomm)
                                  Order By n.casafarm Descending, n.nomecomm Descending).ToList
                Case Else
                    tSFBDF15s = (From n In general.modelBDF.tSFBDF15s
                                  Where Trim(n.casafarm) = Trim(casafarm) _
                                  And Trim(n.nomecomm) = Trim(nomecomm)
                                  Order By n.minsan).ToList
            End Select

            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF15: " & errore)
        End Try
    End Function

#End Region

End Class
