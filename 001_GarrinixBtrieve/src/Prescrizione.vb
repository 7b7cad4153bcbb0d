''' <summary>
''' Reads NumPresc, Codcli and Dex from every PRESCRIZ.BTR record into a DataSet through a BtLib
''' extended read, after opening the file with the owner name from General.GETKEYPSWD. Index__2 is
''' selected, and GetFirst must return 0; any other status, including one for an empty file, fails
''' the call. Batches are then filled into query until a batch returns no results or a read reports
''' end of file. Failures set errore and return False.
''' </summary>
Public Class Prescrizione

	Shared Function QueryPrescriz(ByVal directoryDDF As String, ByVal directoryArchivi As String, ByRef query As DataSet, ByRef errore As String) As Boolean

		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing
		Dim ok As Int32


		Try

			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "prescriz"

			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			rc.DataFileName = (System.IO.Path.Combine(directoryArchivi, filename & ".BTR").ToUpper())
			rc.OwnerName = General.GETKEYPSWD("NEW")
			rc.Open()

			rc.Index = "Index__2"
			Dim est As BtLib.Extended = rc.GetExtended()
			est.MaxRecords = 32767
			est.AddField("NumPresc")
			est.AddField("Codcli")
			est.AddField("Dex")
			query = est.GetDataSet
			ok = rc.Read(BtLib.Operation.GetFirst)
			If ok <> 0 Then
				Throw New System.Exception("Errore BTRIEVE: " & General.B_Error(ok))
			End If

			While ok <> BtLib.StatusCode.EndOfFile
				ok = est.Read(36)
				If est.ResultCount <> 0 Then
					est.Fill(query)
				Else
					Exit While
				End If
			End While

			rc.Close()

			QueryPrescriz = True

		Catch ex0 As BtLib.Exception
			errore = ex0.Message & " " & ex0.ErrorCode.ToString & " " & ex0.BtrieveStatus.ToString
		Catch ex As System.Exception
			errore = ex.Message
		Finally
			If rc IsNot Nothing Then rc.Dispose()
			If ddf IsNot Nothing Then ddf.Dispose()
		End Try


	End Function


End Class
