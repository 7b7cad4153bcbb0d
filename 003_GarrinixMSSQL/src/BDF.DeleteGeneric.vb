' Deletes one record of an entity type chosen from a fixed list, using the shared BDF model held
' in general, and declares small holder classes that carry one or two public values. DeleteGeneric
' first points the model at the connection for the given id. It then attaches the caller's record
' to the entity set that matches T, marks it deleted and saves. It succeeds only when the save
' reports exactly one written entry. On any failure it returns the messages through errore and the
' log, then disposes and clears the shared model so its tracked state is not carried into later
' calls.
Imports System.Runtime.InteropServices

Partial Public Class BDF

    ''' <summary>
    ''' COM cannot expose generic methods, so this one is hidden from COM while the rest of the
    ''' class may stay visible.
    ''' </summary>
    <ComVisible(False)> _
    Public Function DeleteGeneric(Of T)(idGarrinixBDF As String, ByRef record As T, ByRef errore As String) As Boolean
        Try
            ' Holds the count of state entries that SaveChanges wrote.
            Dim ris As Integer

            ' Runs before any entity set below is touched, so every step works on the model as set
            ' for idGarrinixBDF.
            general.SetBDFConnection(idGarrinixBDF)
            ' Matches on exact Type equality, so a type derived from one of the listed entities
            ' does not match its base case and falls to Case Else.
            Select Case GetType(T)
                Case GetType(tSFBDF01)
                    ' Going through Object lets the generic T be turned into the concrete entity
                    ' type that this case has already matched. Every case below repeats this
                    ' pattern for its own entity set.
                    Dim rec As tSFBDF01 = CType(Convert.ChangeType(record, GetType(tSFBDF01)), tSFBDF01)
                    ' Attach starts tracking the detached record as Unchanged under its key. If
                    ' the model already tracks an entity with the same key, Attach throws and
                    ' control goes to the Catch.
                    general.modelBDF.tSFBDF01s.Attach(rec)
                    ' Marking the attached entity Deleted makes the next SaveChanges issue a
                    ' delete by key. The other property values are not needed to find the row.
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF02)
                    Dim rec As tSFBDF02 = CType(Convert.ChangeType(record, GetType(tSFBDF02)), tSFBDF02)
                    general.modelBDF.tSFBDF02s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF03)
                    Dim rec As tSFBDF03 = CType(Convert.ChangeType(record, GetType(tSFBDF03)), tSFBDF03)
                    general.modelBDF.tSFBDF03s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF04)
                    Dim rec As tSFBDF04 = CType(Convert.ChangeType(record, GetType(tSFBDF04)), tSFBDF04)
                    general.modelBDF.tSFBDF04s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF05)
                    Dim rec As tSFBDF05 = CType(Convert.ChangeType(record, GetType(tSFBDF05)), tSFBDF05)
                    general.modelBDF.tSFBDF05s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF06)
                    Dim rec As tSFBDF06 = CType(Convert.ChangeType(record, GetType(tSFBDF06)), tSFBDF06)
                    general.modelBDF.tSFBDF06s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF07)
                    Dim rec As tSFBDF07 = CType(Convert.ChangeType(record, GetType(tSFBDF07)), tSFBDF07)
                    general.modelBDF.tSFBDF07s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF08)
                    Dim rec As tSFBDF08 = CType(Convert.ChangeType(record, GetType(tSFBDF08)), tSFBDF08)
                    general.modelBDF.tSFBDF08s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF09)
                    Dim rec As tSFBDF09 = CType(Convert.ChangeType(record, GetType(tSFBDF09)), tSFBDF09)
                    general.modelBDF.tSFBDF09s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF10)
                    Dim rec As tSFBDF10 = CType(Convert.ChangeType(record, GetType(tSFBDF10)), tSFBDF10)
                    general.modelBDF.tSFBDF10s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF11)
                    Dim rec As tSFBDF11 = CType(Convert.ChangeType(record, GetType(tSFBDF11)), tSFBDF11)
                    general.modelBDF.tSFBDF11s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF12)
                    Dim rec As tSFBDF12 = CType(Convert.ChangeType(record, GetType(tSFBDF12)), tSFBDF12)
                    general.modelBDF.tSFBDF12s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF13)
                    Dim rec As tSFBDF13 = CType(Convert.ChangeType(record, GetType(tSFBDF13)), tSFBDF13)
                    general.modelBDF.tSFBDF13s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF14)
                    Dim rec As tSFBDF14 = CType(Convert.ChangeType(record, GetType(tSFBDF14)), tSFBDF14)
                    general.modelBDF.tSFBDF14s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF15)
                    Dim rec As tSFBDF15 = CType(Convert.ChangeType(record, GetType(tSFBDF15)), tSFBDF15)
                    general.modelBDF.tSFBDF15s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF18)
                    Dim rec As tSFBDF18 = CType(Convert.ChangeType(record, GetType(tSFBDF18)), tSFBDF18)
                    general.modelBDF.tSFBDF18s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF19)
                    Dim rec As tSFBDF19 = CType(Convert.ChangeType(record, GetType(tSFBDF19)), tSFBDF19)
                    general.modelBDF.tSFBDF19s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF20)
                    Dim rec As tSFBDF20 = CType(Convert.ChangeType(record, GetType(tSFBDF20)), tSFBDF20)
                    general.modelBDF.tSFBDF20s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDF21)
                    Dim rec As tSFBDF21 = CType(Convert.ChangeType(record, GetType(tSFBDF21)), tSFBDF21)
                    general.modelBDF.tSFBDF21s.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDFGE)
                    Dim rec As tSFBDFGE = CType(Convert.ChangeType(record, GetType(tSFBDFGE)), tSFBDFGE)
                    general.modelBDF.tSFBDFGEs.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case GetType(tSFBDFXX)
                    Dim rec As tSFBDFXX = CType(Convert.ChangeType(record, GetType(tSFBDFXX)), tSFBDFXX)
                    general.modelBDF.tSFBDFXXs.Attach(rec)
                    general.modelBDF.ObjectStateManager.ChangeObjectState(rec, EntityState.Deleted)
                Case Else
                    ' Thrown before SaveChanges, so nothing is written for an unknown type, but
                    ' the Catch still disposes the shared model.
                    Throw New Exception("Tipo non gestito: " & GetType(T).Name)
            End Select
            ' Writes every pending change in the shared model, not only this record. With a clean
            ' model and one deleted entity, ris is 1.
            ris = general.modelBDF.SaveChanges()
            ' By the time this check runs, SaveChanges has already committed. If the model held
            ' one other pending change, ris would be 2 and the method would return False even
            ' though both changes reached the database.
            If ris <> 1 Then
                Throw New Exception("ERRORE: DeleteGeneric in aggiornamento record. Il conteggio dei record non corrisponde. (" & ris.ToString & ")")
            End If
            Return True
        Catch ex As Exception
            ' Entity Framework usually wraps database errors in an outer exception whose inner
            ' message carries the server text, so both messages are joined with a space.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            General.ScriviLog("DeleteGeneric: " & errore)
            ' A failed save leaves the record attached in a Deleted state. Disposing and setting
            ' the model to Nothing stops the next call from saving or re-attaching that leftover
            ' state.
            If general.modelBDF IsNot Nothing Then
                general.modelBDF.Dispose()
                general.modelBDF = Nothing
            End If
        End Try
    End Function

#Region "Classi per la costruzione dei dati da ritornare"
    ''' <summary>
    ''' These holder classes are Friend and nested in BDF, so only code in this assembly can build
    ''' them. They have no constructors, so each String field starts as Nothing until it is
    ''' assigned.
    ''' </summary>
    Friend Class Parametri01
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri02
        Public Valore As String
    End Class
    ''' <summary>
    ''' The Integer field starts at 0, so a value that was never set cannot be told apart from a
    ''' real zero. Parametri19 and Parametri25 behave the same way.
    ''' </summary>
    Friend Class Parametri03
        Public Valore As Integer
    End Class
    Friend Class Parametri04
        Public Valore As String
    End Class
    Friend Class Parametri05
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri06
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri07
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri08
        Public Valore As String
    End Class
    Friend Class Parametri09
        Public Valore As String
    End Class
    Friend Class Parametri10
        Public Valore As String
    End Class
    Friend Class Parametri11
        Public Valore As String
    End Class
    Friend Class Parametri12
        Public Valore As String
    End Class
    Friend Class Parametri13
        Public Valore As String
    End Class
    Friend Class Parametri14
        Public Valore As String
    End Class
    Friend Class Parametri15
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri16
        Public Valore1 As String
        Public Valore2 As String
    End Class

    ''' <summary>
    ''' Like the other two-field holders, Valore1 and Valore2 are independent public fields. Nothing
    ''' here ties them together or checks them.
    ''' </summary>
    Friend Class Parametri17
        Public Valore1 As String
        Public Valore2 As String
    End Class

    Friend Class Parametri18
        Public Valore As String
    End Class
    Friend Class Parametri19
        Public Valore As Integer
    End Class
    Friend Class Parametri20
        Public Valore As String
    End Class
    Friend Class Parametri21
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri22
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri23
        Public Valore1 As String
        Public Valore2 As String
    End Class
    Friend Class Parametri24
        Public Valore As String
    End Class
    ''' <summary>
    ''' The Integer field defaults to 0 when it is not assigned.
    ''' </summary>
    Friend Class Parametri25
        Public Valore As Integer
    End Class
    Friend Class Parametri26
        Public Valore As String
    End Class
#End Region
End Class
