' Reads recipe records from the ricette Btrieve data file into ricette objects, either all of them
' or only those with a given nroRicetta. Each function loads the record layout from the DDF
' directory, points it at RICETTE.BTR in the archive directory, opens it and queries it. The
' record and the DDF are released in Finally whether or not the query succeeds. Success is
' reported through the Boolean result, with the error text placed in errore; on failure query
' keeps the caller's value.
Imports Garrinix.MSSQL
Imports BtLib
Public Class Ricetta
    Public Shared Function QueryRicette(ByVal directoryDDF As String, ByVal directoryArchivi As String, _
                                      ByRef query As IEnumerable(Of ricette), ByRef errore As String) As Boolean

        Dim fileDdf As Ddf = Nothing
        Dim rec As Record = Nothing
        Dim nomeRecord As String
        Try

            ' The SQL mode is rejected up front, so the caller gets False with this message in
            ' errore.
            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            nomeRecord = "ricette"
            fileDdf = New Ddf(directoryDDF)
            rec = fileDdf.GetRecord(nomeRecord)

            ' The whole combined path is upper-cased, e.g. directoryArchivi "c:\dati" gives
            ' "C:\DATI\RICETTE.BTR".
            rec.DataFileName = IO.Path.Combine(directoryArchivi, nomeRecord & ".BTR").ToUpper
            rec.OwnerName = GETKEYPSWD("NEW")

            rec.Open()
            Try
                query = From p In rec.Query(Of ricette)() Select p

            Catch ex As BtLib.Exception
                ' Btrieve status 9 (end of file) is treated as an empty table and yields an empty
                ' list instead of an error; any other status goes to the outer handler.
                If ex.BtrieveStatus = 9 Then
                    'Caso Particolare dei Record Vuoti
                    query = New List(Of ricette)
                Else
                    Throw ex
                End If
            End Try
            Return True
        Catch ex As BtLib.Exception
            ' For Btrieve failures, errore holds the message, the library error code and the
            ' Btrieve status.
            errore = ex.Message & " " & ex.ErrorCode.ToString & " " & ex.BtrieveStatus.ToString
            Return False
        Catch ex As System.Exception
            errore = ex.Message
            Return False
        Finally
            ' Close is called only on an open record, since Open may have failed; the record is
            ' disposed before the DDF it came from.
            If rec IsNot Nothing Then
                If rec.IsOpen Then
                    rec.Close()
                End If
                rec.Dispose()
                rec = Nothing
            End If
            If fileDdf IsNot Nothing Then
                fileDdf.Dispose()
                fileDdf = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Follows the same flow as QueryRicette, but keeps only the records whose nroRicetta equals
    ''' the given string.
    ''' </summary>
    Public Shared Function QueryRicettaNroRicetta(ByVal directoryDDF As String, ByVal directoryArchivi As String, ByVal nroRicetta As String, _
                                ByRef query As IEnumerable(Of ricette), ByRef errore As String) As Boolean

        Dim fileDdf As Ddf = Nothing
        Dim rec As Record = Nothing
        Dim nomeRecord As String
        Try

            If directoryDDF = "SQLAttivo" Then
                Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
            End If

            nomeRecord = "ricette"
            fileDdf = New Ddf(directoryDDF)
            rec = fileDdf.GetRecord(nomeRecord)

            ' Only the file name is upper-cased here, so "c:\dati" gives "c:\dati\RICETTE.BTR".
            rec.DataFileName = directoryArchivi & "\" & (nomeRecord & ".BTR").ToUpper
            rec.OwnerName = GETKEYPSWD("NEW")

            rec.Open()
            Try
                query = From p In rec.Query(Of ricette)() _
                    Where p.nroRicetta = nroRicetta
            Catch ex As BtLib.Exception
                If ex.BtrieveStatus = 9 Then
                    'Caso Particolare dei Record Vuoti
                    query = New List(Of ricette)
                Else
                    Throw ex
                End If
            End Try
            Return True
        Catch ex As BtLib.Exception
            errore = ex.Message & " " & ex.ErrorCode.ToString & " " & ex.BtrieveStatus.ToString
            Return False
        Catch ex As System.Exception
            errore = ex.Message
            Return False
        Finally
            If rec IsNot Nothing Then
                If rec.IsOpen Then
                    rec.Close()
                End If
                rec.Dispose()
                rec = Nothing
            End If
            If fileDdf IsNot Nothing Then
                fileDdf.Dispose()
                fileDdf = Nothing
            End If
        End Try

    End Function
End Class


''' <summary>
''' Holds one recipe record, with every field kept as a string.
''' </summary>
Public Class ricette


    Property codcli As String
    Property tipo As String
    Property dataric As String
    Property npresc1 As String
    Property npresc2 As String
    Property nroRicetta As String
    Property ticket As String
    Property umTicket As String
    Property codunivoco As String
    Property cdtcktab As String
    Property filler As String

End Class


''' <summary>
''' Groups a patient, one recipe and that recipe's prescription lines into a single result.
''' </summary>
Public Class RicettaDettagli
    Property anagpaz As Anagpaz
    Property ricetta As ricette
    Property prescriz As List(Of prescriz)
End Class
