' Reads and inserts rows for a BDF database that is chosen on each call by idGarrinixBDF, working
' through the shared Entity Framework object context general.modelBDF. Each function selects the
' connection first, then runs a LINQ query or an AddObject plus SaveChanges, and hands results
' back through ByRef parameters. On success a function returns True and leaves errore untouched.
' On any exception errore gets the message and any inner message, the text is logged through
' General.ScriviLog, and the function returns False. InsertGeneric also disposes and clears
' general.modelBDF on failure, so that shared context does not carry over into later calls.
Imports System.Data.Objects
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Partial Public Class BDF

    ''' <summary>
    ''' Returns every tSFBDF15 row in ascending nomecomm order; on failure tSFBDF15s keeps whatever
    ''' the caller passed in.
    ''' </summary>
    Public Function QuerytSFBDF15OrderbyNomecomm(ByVal idGarrinixBDF As String, ByRef tSFBDF15s As List(Of Garrinix.MSSQL.tSFBDF15), ByRef errore As String) As Boolean
        Try

            ' The connection must be selected before modelBDF is queried, because idGarrinixBDF
            ' decides which database the model reads.
            general.SetBDFConnection(idGarrinixBDF)

            ' The query is deferred and only reaches the database at ToList, which is still inside
            ' the Try, so connection or SQL errors are caught there.
            Dim _tSFBDF15s = (From n In general.modelBDF.tSFBDF15s Order By n.nomecomm Select n)

            tSFBDF15s = _tSFBDF15s.ToList

            Return True

        Catch ex As Exception
            errore = ex.Message
            ' Entity Framework often wraps the provider's real error, so the inner message is
            ' appended to keep the useful detail.
            If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF15OrderbyNomecomm: " & errore)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Op picks the search mode: 9 returns codes at or above CodGE in ascending order, 11 returns
    ''' codes at or below it in descending order, and any other value returns an exact match ordered
    ''' by DexGE. For example, Op 9 with "B2" starts at "B2" and goes upward, while Op 11 with "B2"
    ''' starts at "B2" and goes downward.
    ''' </summary>
    Public Function QuerytSFBDFGEDaCodGE(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal CodGE As String, ByRef tSFBDFGEs As List(Of tSFBDFGE), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op
                Case 9
                    ' Both sides are trimmed, so leading or trailing spaces in the stored or
                    ' passed code do not change the comparison. String >= is evaluated by the
                    ' database, so the order follows its collation.
                    Dim _tSFBDFGEs = (From n In general.modelBDF.tSFBDFGEs Where Trim(n.codGE) >= Trim(CodGE) Order By n.codGE Select n)
                    tSFBDFGEs = _tSFBDFGEs.ToList
                Case 11
                    ' With descending order, the codes nearest below CodGE come first, which makes
                    ' Op 11 behave like stepping backwards from a key.
                    Dim _tSFBDFGEs = (From n In general.modelBDF.tSFBDFGEs Where Trim(n.codGE) <= Trim(CodGE) Order By n.codGE Descending Select n)
                    tSFBDFGEs = _tSFBDFGEs.ToList
                Case Else
                    ' An unmatched code gives an empty list, not an error, and the function still
                    ' returns True.
                    Dim _tSFBDFGEs = (From n In general.modelBDF.tSFBDFGEs Where Trim(n.codGE) = Trim(CodGE) Order By n.DexGE Select n)
                    tSFBDFGEs = _tSFBDFGEs.ToList
            End Select

            Return True

        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDFGE: " & errore)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Uses the same Op scheme as QuerytSFBDFGEDaCodGE but on the integer KeyFarm. For example, Op
    ''' 9 with 100 returns keys 100, 101 and up, and Op 11 returns 100, 99 and down.
    ''' </summary>
    Public Function QuerytSFBDFXXDaKeyFarm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal KeyFarm As Integer, ByRef tSFBDFXXs As List(Of tSFBDFXX), ByRef errore As String) As Boolean
        Try

            general.SetBDFConnection(idGarrinixBDF)

            Select Case Op
                Case 9
                    Dim _tSFBDFXXs = (From n In general.modelBDF.tSFBDFXXs Where n.KeyFarm >= KeyFarm Order By n.KeyFarm Select n)
                    tSFBDFXXs = _tSFBDFXXs.ToList
                Case 11
                    Dim _tSFBDFXXs = (From n In general.modelBDF.tSFBDFXXs Where n.KeyFarm <= KeyFarm Order By n.KeyFarm Descending Select n)
                    tSFBDFXXs = _tSFBDFXXs.ToList
                Case Else
                    ' Several rows can share one KeyFarm, so an exact match is ordered by codGE.
                    Dim _tSFBDFXXs = (From n In general.modelBDF.tSFBDFXXs Where n.KeyFarm = KeyFarm Order By n.codGE Select n)
                    tSFBDFXXs = _tSFBDFXXs.ToList
            End Select

            Return True

        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDFXX: " & errore)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Finds one tSFBDF20 by code. If nothing matches, record is set to Nothing and the function
    ''' still returns True, so callers must test record and not only the return value.
    ''' </summary>
    Public Function QuerytSFBDF20DaCodice(ByVal idGarrinixBDF As String, ByVal codice As String, ByRef record As tSFBDF20, ByRef errore As String) As Boolean
        Try

            general.SetBDFConnection(idGarrinixBDF)

            ' Only the argument is trimmed here, unlike the codGE queries, so stored codes with
            ' padding will not match.
            record = (From n In general.modelBDF.tSFBDF20s Where n.codice = Trim(codice)).FirstOrDefault

            Return True

        Catch ex As Exception
            ' Unlike the other functions, the function name is put into errore itself, so the
            ' caller sees it too.
            errore = "QuerytSFBDF20DaCodice: " & ex.Message
            If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog(errore)
            Return False
        End Try

    End Function

    <ComVisible(False)>
    Public Function InsertGeneric(Of T)(ByVal idGarrinixBDF As String, ByRef record As T, ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)

            ' Type objects are compared for equality, so T must be exactly one of the listed
            ' entity types. A derived type or any other type falls to Case Else.
            Select Case GetType(T)
                Case GetType(tSFBDF01)
                    ' The conversion is needed because inside the generic method record is known
                    ' only as T, and AddObject needs the concrete entity type.
                    Dim rr As tSFBDF01 = Convert.ChangeType(record, GetType(tSFBDF01))
                    general.modelBDF.tSFBDF01s.AddObject(rr)
                Case GetType(tSFBDF02)
                    Dim rr As tSFBDF02 = Convert.ChangeType(record, GetType(tSFBDF02))
                    general.modelBDF.tSFBDF02s.AddObject(rr)
                Case GetType(tSFBDF03)
                    Dim rr As tSFBDF03 = Convert.ChangeType(record, GetType(tSFBDF03))
                    general.modelBDF.tSFBDF03s.AddObject(rr)
                Case GetType(tSFBDF04)
                    Dim rr As tSFBDF04 = Convert.ChangeType(record, GetType(tSFBDF04))
                    general.modelBDF.tSFBDF04s.AddObject(rr)
                Case GetType(tSFBDF05)
                    Dim rr As tSFBDF05 = Convert.ChangeType(record, GetType(tSFBDF05))
                    general.modelBDF.tSFBDF05s.AddObject(rr)
                Case GetType(tSFBDF06)
                    Dim rr As tSFBDF06 = Convert.ChangeType(record, GetType(tSFBDF06))
                    general.modelBDF.tSFBDF06s.AddObject(rr)
                Case GetType(tSFBDF07)
                    Dim rr As tSFBDF07 = Convert.ChangeType(record, GetType(tSFBDF07))
                    general.modelBDF.tSFBDF07s.AddObject(rr)
                Case GetType(tSFBDF08)
                    Dim rr As tSFBDF08 = Convert.ChangeType(record, GetType(tSFBDF08))
                    general.modelBDF.tSFBDF08s.AddObject(rr)
                Case GetType(tSFBDF09)
                    Dim rr As tSFBDF09 = Convert.ChangeType(record, GetType(tSFBDF09))
                    general.modelBDF.tSFBDF09s.AddObject(rr)
                Case GetType(tSFBDF10)
                    Dim rr As tSFBDF10 = Convert.ChangeType(record, GetType(tSFBDF10))
                    general.modelBDF.tSFBDF10s.AddObject(rr)
                Case GetType(tSFBDF11)
                    Dim rr As tSFBDF11 = Convert.ChangeType(record, GetType(tSFBDF11))
                    general.modelBDF.tSFBDF11s.AddObject(rr)
                Case GetType(tSFBDF12)
                    Dim rr As tSFBDF12 = Convert.ChangeType(record, GetType(tSFBDF12))
                    general.modelBDF.tSFBDF12s.AddObject(rr)
                Case GetType(tSFBDF13)
                    Dim rr As tSFBDF13 = Convert.ChangeType(record, GetType(tSFBDF13))
                    general.modelBDF.tSFBDF13s.AddObject(rr)
                Case GetType(tSFBDF14)
                    Dim rr As tSFBDF14 = Convert.ChangeType(record, GetType(tSFBDF14))
                    general.modelBDF.tSFBDF14s.AddObject(rr)
                Case GetType(tSFBDF15)
                    Dim rr As tSFBDF15 = Convert.ChangeType(record, GetType(tSFBDF15))
                    general.modelBDF.tSFBDF15s.AddObject(rr)
                Case GetType(tSFBDF18)
                    Dim rr As tSFBDF18 = Convert.ChangeType(record, GetType(tSFBDF18))
                    general.modelBDF.tSFBDF18s.AddObject(rr)
                Case GetType(tSFBDF19)
                    Dim rr As tSFBDF19 = Convert.ChangeType(record, GetType(tSFBDF19))
                    general.modelBDF.tSFBDF19s.AddObject(rr)
                Case GetType(tSFBDF20)
                    Dim rr As tSFBDF20 = Convert.ChangeType(record, GetType(tSFBDF20))
                    general.modelBDF.tSFBDF20s.AddObject(rr)
                Case GetType(tSFBDF21)
                    Dim rr As tSFBDF21 = Convert.ChangeType(record, GetType(tSFBDF21))
                    general.modelBDF.tSFBDF21s.AddObject(rr)
                Case GetType(tSFBDFGE)
                    Dim rr As tSFBDFGE = Convert.ChangeType(record, GetType(tSFBDFGE))
                    general.modelBDF.tSFBDFGEs.AddObject(rr)
                Case GetType(tSFBDFXX)
                    Dim rr As tSFBDFXX = Convert.ChangeType(record, GetType(tSFBDFXX))
                    general.modelBDF.tSFBDFXXs.AddObject(rr)
                Case Else
                    ' The thrown exception is caught below, so an unsupported type ends as a False
                    ' return with this text in errore.
                    Throw New Exception("Tipo non gestito: " & (GetType(T).Name))
            End Select

            ' Exactly one written entry is expected because one object was added. If the context
            ' already held other pending changes, or the entity brings related objects, the count
            ' differs and the call reports failure even though SaveChanges has already run.
            If (general.modelBDF.SaveChanges <> 1) Then Throw New Exception("ERRORE: InsertGeneric in inserimento record. Il conteggio dei record non corrisponde.")

            Return True

        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog("InsertGeneric: " & errore)
            ' Disposing the context drops the object added above. Without this, a failed entity
            ' would stay pending and be saved again by the next SaveChanges on the shared context.
            ' Setting it to Nothing keeps later code from using a disposed instance.
            If (general.modelBDF IsNot Nothing) Then
                general.modelBDF.Dispose()
                general.modelBDF = Nothing
            End If
            Return False
        End Try

    End Function

End Class
