' Wraps Btrieve table access in shared functions that each read rows of one table as typed objects
' or insert one row. Every function follows the same sequence: reject the SQLAttivo sentinel, load
' the Ddf, take the record definition from it, resolve a region-specific data file with a generic
' fallback, set the owner name, open, then query or write. Results come back through ByRef
' parameters and a Boolean: True on success, otherwise False with errore filled in. Rilascia runs
' from every Finally block and releases whatever the success path did not already release.
Imports System.IO
Imports System.Linq
Imports Garrinix.Btrieve.General


''' <summary>
''' Keeps no state of its own. Each function creates and releases its own Ddf and Record, so calls
''' do not share open files or buffers.
''' </summary>
Public Class CRUD

#Region " dst "

    ''' <summary>
    ''' Reads every row of the dst record layout as DSt objects. The layout is called dst in the
    ''' dictionary, but its rows live in a file whose base name is diastru4, so the two names are
    ''' kept in separate variables.
    ''' </summary>
    Public Shared Function QueryDSt(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef query As IEnumerable(Of DSt), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        ' Both objects are declared outside the Try so the Finally block can reach them. They stay
        ' Nothing when the failure happens before they are created.
        Dim cliDDF As BtLib.Record = Nothing

        Try
            ' The literal SQLAttivo in place of a directory marks a mode this function does not
            ' support. Throwing here lands in the general Catch, so the caller gets False and this
            ' message in errore.
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("DSt.QueryDSt: Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "diastru4"
            Dim Tavola As String = "dst"

            ' The dictionary has to be loaded before GetRecord, because the record definition and
            ' its field layout come from it.
            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tavola)

            ' Only the file-name part is upper-cased, not the directory. Example: directoryTabelle
            ' Tab and codiceRegione 12 give Tab\DIASTRU4.TB12. If that file is absent,
            ' Tab\DIASTRU4.TAB is tried. If that is absent too, the method fails with the last
            ' path tried in the message.
            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If
            cliDDF.DataFileName = FileToOpen
            ' DataFileName and OwnerName are both set before Open. The argument passed to
            ' GETKEYPSWD differs by table: empty here and for psp, vuoto for is_arc01, INTESAN for
            ' is_arc05.
            cliDDF.OwnerName = GETKEYPSWD("")

            'Open the table
            cliDDF.Open()

            ' A Btrieve status of 9 raised while building the query becomes an empty list, so the
            ' caller sees success with no rows. Any other Btrieve status is rethrown to the outer
            ' handler.
            Try
                query = From p In cliDDF.Query(Of DSt)()
                            Select p
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of DSt)
                Else
                    Throw bEx
                End If
            End Try

            ' On the success path both objects are released here and set to Nothing. The Finally
            ' call to Rilascia then finds nothing left and does not close or dispose them a second
            ' time.
            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing

            ' Only this line returns True. When an exception is caught, the function reaches its
            ' end without a Return and yields the Boolean default, False.
            Return True

        Catch bEx As BtLib.Exception

            ' errore is written only on failure and holds the message, the error code and the
            ' Btrieve status separated by single spaces. On success it keeps whatever value the
            ' caller passed in.
            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            ' Runs on every exit, including after Return True, but acts only on objects that are
            ' still referenced, which happens only after a failure.
            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

#End Region

#Region " Is_arc01 "

    ''' <summary>
    ''' Same open-query-release sequence as QueryDSt but for is_arc01. Here the dictionary record
    ''' and the data file share one base name, so a single variable serves both GetRecord and the
    ''' file path.
    ''' </summary>
    Public Shared Function QueryIs_arc01(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef query As IEnumerable(Of Is_arc01), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc01"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If


            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("vuoto")

            'Open the table
            cliDDF.Open()

            Try
                query = From p In cliDDF.Query(Of Is_arc01)()
                            Select p
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of Is_arc01)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing

            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

    ''' <summary>
    ''' Filters is_arc01 rows by codsiss. Both sides are trimmed before comparing, so a stored value
    ''' padded as "  A1 " matches the argument "A1".
    ''' </summary>
    Public Shared Function QueryIs_arc01WhereCodsiss(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByVal Codsiss As String, ByRef query As IEnumerable(Of Is_arc01), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc01"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If
            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("vuoto")

            'Open the table
            cliDDF.Open()

            Try
                query = From p In cliDDF.Query(Of Is_arc01)()
                        Where Trim(p.codsiss) = Trim(Codsiss)
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of Is_arc01)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing
            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

    ''' <summary>
    ''' Inserts one is_arc01 row built from dato inside a Btrieve transaction. dato is only read,
    ''' never changed.
    ''' </summary>
    Public Shared Function InsertIs_arc01(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef dato As Is_arc01, ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc01"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If

            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("vuoto")

            'Open the table
            cliDDF.Open()

            ' The transaction begins before the buffer is cleared and filled, so the write below
            ' happens inside it.
            BtLib.Transaction.Begin()
            cliDDF.ClearData()

            ' Values are assigned by dictionary field name, so each of these ten names must exist
            ' in the is_arc01 record definition.
            cliDDF("branca") = dato.branca
            cliDDF("codsiss") = dato.codsiss
            cliDDF("data_agg") = dato.data_agg
            cliDDF("data_fine") = dato.data_fine
            cliDDF("data_inizio") = dato.data_inizio
            cliDDF("descrizione") = dato.descrizione
            cliDDF("nomenclatore") = dato.nomenclatore
            cliDDF("nota") = dato.nota
            cliDDF("prestazsiss") = dato.prestazsiss
            cliDDF("qtamax") = dato.qtamax

            ' Write reports failure through its return code rather than an exception. Zero means
            ' the row was inserted; any other value ends the transaction and becomes an exception
            ' whose text comes from B_Error.
            Dim retCode As Integer = cliDDF.Write(BtLib.Operation.Insert)

            If retCode <> 0 Then
                ' The transaction is ended before throwing, so it is not left open when control
                ' jumps to the Catch blocks.
                BtLib.Transaction.End()
                Throw New System.Exception("Errore BTRIEVE: " & B_Error(retCode))
            End If

            ' Reached only when retCode is 0, so this ends the transaction after a write that
            ' succeeded.
            BtLib.Transaction.End()
            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing
            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function


#End Region

#Region " Is_arc05 "

    ''' <summary>
    ''' Reads all is_arc05 rows. Apart from the table name and the INTESAN argument to GETKEYPSWD,
    ''' it follows QueryIs_arc01 step for step.
    ''' </summary>
    Public Shared Function QueryIs_arc05(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef query As IEnumerable(Of is_arc05), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc05"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If

            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("INTESAN")

            'Open the table
            cliDDF.Open()

            Try
                query = From p In cliDDF.Query(Of is_arc05)()
                            Select p
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of is_arc05)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing

            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

    ''' <summary>
    ''' Returns is_arc05 rows whose trimmed codsiss equals the trimmed argument. A status of 9 again
    ''' gives an empty list rather than an error.
    ''' </summary>
    Public Shared Function QueryIs_arc05WhereCodsiss(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String,
                                                     ByVal Codsiss As String, ByRef query As IEnumerable(Of is_arc05), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc05"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If
            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("INTESAN")

            'Open the table
            cliDDF.Open()

            Try
                query = From p In cliDDF.Query(Of is_arc05)()
                        Where Trim(p.codsiss) = Trim(Codsiss)
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of is_arc05)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing
            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

    ''' <summary>
    ''' Selects is_arc05 rows by the pair of fields tpoiatros and codiatros, with the Tipoiatros
    ''' argument compared against tpoiatros. A row matches only when both trimmed comparisons hold;
    ''' for example, stored " 1" and "X " match the arguments "1" and "X".
    ''' </summary>
    Public Shared Function QueryIs_arc05WhereTipoiatrosCodiatros(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String,
                                                                 ByVal Tipoiatros As String, ByVal Codiatros As String,
                                                                 ByRef query As IEnumerable(Of is_arc05), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc05"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If
            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("INTESAN")

            'Open the table
            cliDDF.Open()

            Try
                ' The VB And operator does not short-circuit, so both comparisons are evaluated
                ' for every row.
                query = From p In cliDDF.Query(Of is_arc05)()
                        Where Trim(p.tpoiatros) = Trim(Tipoiatros) And Trim(p.codiatros) = Trim(Codiatros)
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of is_arc05)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing
            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function

    ''' <summary>
    ''' Inserts one is_arc05 row from dato with the same transaction and return-code handling as
    ''' InsertIs_arc01, copying five fields instead of ten.
    ''' </summary>
    Public Shared Function InsertIs_arc05(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef dato As is_arc05, ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            Dim Tabella As String = "is_arc05"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tabella)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If

            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("INTESAN")

            'Open the table
            cliDDF.Open()

            BtLib.Transaction.Begin()
            cliDDF.ClearData()


            ' tpoiatros and codiatros are the same fields the pair query filters on, so a row
            ' inserted here can be found by QueryIs_arc05WhereTipoiatrosCodiatros.
            cliDDF("codiatros") = dato.codiatros
            cliDDF("codsiss") = dato.codsiss
            cliDDF("disabilita") = dato.disabilita
            cliDDF("multipresc") = dato.multipresc
            cliDDF("tpoiatros") = dato.tpoiatros

            Dim retCode As Integer = cliDDF.Write(BtLib.Operation.Insert)

            If retCode <> 0 Then
                BtLib.Transaction.End()
                Throw New System.Exception("Errore BTRIEVE: " & B_Error(retCode))
            End If

            BtLib.Transaction.End()
            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing
            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function


#End Region

#Region " PsP "

    ''' <summary>
    ''' Reads rows of the psp layout, sorted ascending by DexpSp, so their order does not follow the
    ''' physical order of the file.
    ''' </summary>
    Public Shared Function QueryPsP(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByRef query As IEnumerable(Of PsP), ByRef errore As String) As Boolean

        Dim mioDDF As BtLib.Ddf = Nothing
        Dim cliDDF As BtLib.Record = Nothing

        Try
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            Dim FileToOpen As String = String.Empty
            ' As with dst, the data file base name psp3 differs from the dictionary record name
            ' psp used for GetRecord.
            Dim Tabella As String = "psp3"
            Dim Tavola As String = "psp"

            mioDDF = New BtLib.Ddf(directoryDDF)

            cliDDF = mioDDF.GetRecord(Tavola)

            FileToOpen = directoryTabelle & "\" & (Tabella & ".TB" & codiceRegione).ToUpper()
            If Not System.IO.File.Exists(FileToOpen) Then
                FileToOpen = directoryTabelle & "\" & (Tabella & ".TAB").ToUpper()
                If Not System.IO.File.Exists(FileToOpen) Then
                    Throw New System.Exception("ERRORE: " & FileToOpen & " non trovata")
                End If
            End If
            cliDDF.DataFileName = FileToOpen
            cliDDF.OwnerName = GETKEYPSWD("")

            'Open the table
            cliDDF.Open()

            Try
                query = From p In cliDDF.Query(Of PsP)()
                        Order By p.DexpSp
            Catch bEx As BtLib.Exception
                If bEx.BtrieveStatus = 9 Then
                    query = New List(Of PsP)
                Else
                    Throw bEx
                End If
            End Try

            cliDDF.Close()
            cliDDF.Dispose()
            cliDDF = Nothing
            mioDDF.Dispose()
            mioDDF = Nothing

            Return True

        Catch bEx As BtLib.Exception

            errore = bEx.Message & " " & bEx.ErrorCode.ToString & " " & bEx.BtrieveStatus.ToString

        Catch ex As System.Exception

            errore = ex.Message

        Finally

            Rilascia(cliDDF, mioDDF)

        End Try

    End Function


#End Region

    ''' <summary>
    ''' Closes and disposes the record and the Ddf still held when a method leaves early.
    ''' </summary>
    Private Shared Sub Rilascia(ByVal cliDDF As BtLib.Record, ByVal mioDDF As BtLib.Ddf)
        If cliDDF IsNot Nothing Then
            ' A failure in Close is swallowed so that Dispose still runs. This covers a record
            ' that was never opened, for example when neither data file was found.
            Try
                cliDDF.Close()
            Catch
            End Try
            cliDDF.Dispose()
        End If
        ' The Ddf is disposed after the record taken from it.
        If mioDDF IsNot Nothing Then mioDDF.Dispose()
    End Sub

End Class
