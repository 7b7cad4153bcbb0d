' Looks up tSFBDF01 records through the entity model held by a General object, in a database
' selected per call by idGarrinixBDF. Each public method first calls SetBDFConnection on the
' shared general field, then runs its query and fills the ByRef list. On success it returns True.
' On any exception it puts the message in errore, writes it to the log through ScriviLog and
' returns False. The Op argument picks the search kind: 9 is a forward or prefix search, 11 is an
' at-or-below search with the nearest match first, and any other value is an exact match.
Imports System.Runtime.InteropServices
Imports System.Transactions

<ComClass(BDF.ClassId, BDF.InterfaceId, BDF.EventsId)>
Partial Public Class BDF

#Region "Guids"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "e1f94216-4064-4db0-a02c-4b3c5a6756d3"
    Public Const InterfaceId As String = "cae01e81-6eac-4c02-bb46-983cb5373b00"
    Public Const EventsId As String = "91ef9476-3a44-47fe-a9a3-7f7344c5369a"
#End Region

    ''' <summary>
    ''' A single General per BDF instance. Every method repoints its connection before querying, so
    ''' which database modelBDF reads depends on the most recent call.
    ''' </summary>
    Protected general As New General

    ''' <summary>
    ''' Both trimmed nomecomm and trimmed formafarm must equal the trimmed arguments. Results are
    ''' sorted by minsan. The list is assigned only when the query succeeds.
    ''' </summary>
    Public Function QuerytSFBDF01DanomecommEformafarm(idGarrinixBDF As String,
                                                      nomecomm As String,
                                                      formafarm As String,
                                                      ByRef tSFBDF01s As Generic.List(Of tSFBDF01),
                                                      ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            ' The query is deferred until ToList runs, so database errors are raised there, still
            ' inside the Try.
            Dim listaQ = From n In general.modelBDF.tSFBDF01s
                         Where Trim(n.nomecomm) = Trim(nomecomm) _
                         And Trim(n.formafarm) = Trim(formafarm)
                         Order By n.minsan

            tSFBDF01s = listaQ.ToList

            Return True

        Catch ex As Exception
            errore = ex.Message
            ' One level of inner exception is appended so that the caller and the log both receive
            ' the wrapped cause.
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01DanomecommEformafarm: " & errore)
            Return False
        End Try

    End Function

    Public Function QuerytSFBDF01Daminsan(idGarrinixBDF As String,
                                                  Op As Integer,
                                                  minsan As String,
                                                  ByRef tSFBDF01s As Generic.List(Of tSFBDF01),
                                                  ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            ' Any Op other than 9 or 11, including 0 or a negative value, falls through to exact
            ' equality.
            Select Case Op
                Case 9 'contenenti 
                    ' This is a prefix match on the trimmed code: input "012" returns "01234" but
                    ' not "90123", in minsan order.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where Trim(n.minsan).StartsWith(Trim(minsan))
                             Order By n.minsan

                    tSFBDF01s = qry.ToList
                Case 11 'diverso uguale 
                    ' Returns codes at or below the input, sorted descending so the nearest one
                    ' comes first. For example, input "050" yields "050", then "049", and so on.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where Trim(n.minsan) <= Trim(minsan)
                             Order By n.minsan Descending

                    tSFBDF01s = qry.ToList
                Case Else 'uguale
                    ' An exact match on trimmed minsan, ordered by keyfarm.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where Trim(n.minsan) = Trim(minsan)
                             Order By n.keyfarm

                    tSFBDF01s = qry.ToList
            End Select

            Return True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ' Unlike the other methods, this log line also records the database id and the
            ' searched minsan.
            General.ScriviLog("QuerytSFBDF01Daminsan: passaA=" & idGarrinixBDF & " minsan=" & minsan & "   " & errore)
            Return False
        End Try

    End Function

    Public Function QuerytSFBDF01Dakeyfarm(idGarrinixBDF As String,
                                                      Op As Integer,
                                                      keyfarm As Integer,
                                                      ByRef tSFBDF01s As Generic.List(Of tSFBDF01),
                                                      ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op
                Case 9 'contenenti
                    ' Returns keys from the given value upward. For example, 100 gives 100, 101
                    ' and so on.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where n.keyfarm >= keyfarm
                             Order By n.keyfarm

                    tSFBDF01s = qry.ToList
                Case 11 'diverso
                    ' Returns keys from the given value downward, so the largest key not above the
                    ' input comes first.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where n.keyfarm <= keyfarm
                             Order By n.keyfarm Descending

                    tSFBDF01s = qry.ToList
                Case Else 'uguale
                    ' The {0} placeholder is filled by ExecuteStoreQuery as a query parameter, not
                    ' by string formatting.
                    Dim query As String = "Select * from tSFBDF01 where keyfarm = {0}"
                    tSFBDF01s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(query, keyfarm).ToList

            End Select

            Return True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01Dakeyfarm: " & errore)
            Return False
        End Try

    End Function

    Public Function QuerytSFBDF01Danomecomm(idGarrinixBDF As String,
                                                      Op As Integer,
                                                      nomecomm As String,
                                                      ByRef tSFBDF01s As Generic.List(Of tSFBDF01),
                                                      ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op

                Case 9 'contenenti
                    ' The trimmed name plus "%" makes this a SQL LIKE prefix search on the
                    ' untrimmed column. Any "%" or "_" typed by the caller also acts as a
                    ' wildcard.
                    Dim query As String = "Select * from tSFBDF01 where nomecomm like {0} order by nomecomm asc"
                    tSFBDF01s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(query, Trim(nomecomm) & "%").ToList

                Case 11 'diverso
                    ' Names at or below the input, nearest first, mirroring the minsan and keyfarm
                    ' versions.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where Trim(n.nomecomm) <= Trim(nomecomm)
                             Order By n.nomecomm Descending

                    tSFBDF01s = qry.ToList

                Case Else 'uguale
                    ' An exact match on trimmed names. Products sharing a name come back ordered
                    ' by minsan.
                    Dim qry = From n In general.modelBDF.tSFBDF01s
                             Where Trim(n.nomecomm) = Trim(nomecomm)
                             Order By n.minsan

                    tSFBDF01s = qry.ToList

            End Select

            Return True

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog("QuerytSFBDF01Danomecomm: " & errore)
            Return False
        End Try

    End Function


End Class
