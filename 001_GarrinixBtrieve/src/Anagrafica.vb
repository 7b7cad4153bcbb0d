' Reads every Anagpaz row either from SQL Server, when directoryDDF holds the marker "SQLAttivo",
' or from a Btrieve file described by a DDF dictionary, and returns them through query as Anagpaz
' objects. No exception leaves the function: each is turned into the errore text and a False
' result.
Imports BtLib
Public Class Anagrafica


    Public Shared Function QueryAnagpaz(ByVal directoryDDF As String, ByVal directoryArchivi As String, ByRef query As IEnumerable(Of Anagpaz), ByRef errore As String) As Boolean

        Dim btrOK As Boolean

        Try

            ' In SQL mode directoryArchivi carries the table name rather than a folder.
            If directoryDDF = "SQLAttivo" Then
                Dim btr As New Garrinix.MSSQL.BTR
                Dim table As String = directoryArchivi
                Dim _q As New List(Of Garrinix.MSSQL.anagpaz)
                If Not btr.QueryGenericsOrderByDescr(table, _q, errore) Then
                    Throw New System.Exception(errore)
                End If


                query = New List(Of Anagpaz)

                For Each _t As Garrinix.MSSQL.anagpaz In _q
                    Dim res As Anagpaz = New Anagpaz
                    res.codcli = CStr(_t.codcli)
                    res.codfis = _t.codfis
                    res.codreg = _t.codreg
                    res.cognome = _t.cognome
                    res.Nome = _t.Nome
                    res.status = _t.status
                    ' query is typed as IEnumerable, so it is cast back to the List just created
                    ' in order to append.
                    CType(query, List(Of Anagpaz)).Add(res)
                Next

                btrOK = True

            Else

                Dim tablename As String = "Anagpaz"

                Dim ddf As New Ddf(directoryDDF)

                Dim btr As Record = ddf.GetRecord(tablename)
                ' ToUpper binds only to the ".BTR" literal, so the folder and table name keep
                ' their case, e.g. "C:\arc\Anagpaz.BTR".
                btr.DataFileName = directoryArchivi & "\" & tablename & ".BTR".ToUpper
                btr.Open()

                Try
                    query = From g As Anagpaz In btr.Query(Of Anagpaz)() Select g
                Catch ex As BtLib.Exception
                    ' Status 9 yields an empty list; any other Btrieve status is rethrown to the
                    ' outer handler.
                    If ex.BtrieveStatus = 9 Then
                        query = New List(Of Anagpaz)
                    Else
                        Throw ex
                    End If
                End Try

                btr.Close()

                btr.Dispose()
                btr = Nothing
                ddf.Dispose()
                ddf = Nothing

                btrOK = True

            End If

        Catch ex As BtLib.Exception
            ' Btrieve failures append the error code and the Btrieve status, separated by spaces.
            errore = ex.Message & " " & ex.ErrorCode.ToString & " " & ex.BtrieveStatus.ToString
        Catch ex As System.Exception
            errore = ex.Message
        End Try

        ' btrOK is set only at the end of each branch, so it stays False whenever an exception was
        ' caught.
        Return btrOK

    End Function


End Class

''' <summary>
''' codcli is a String here even though the SQL branch converts it with CStr.
''' </summary>
Public Class Anagpaz
    Public Property codcli As String
    Public Property status As String
    Public Property cognome As String
    Public Property Nome As String
    Public Property codfis As String
    Public Property codreg As String
End Class
