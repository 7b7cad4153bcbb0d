' Reads and updates client exemption records and the exemption status table in Btrieve files
' through BtLib, giving results through ByRef parameters and a Boolean that is True on success and
' False with a message in errore. Each shared function rejects the "SQLAttivo" marker, loads the
' DDF dictionary from directoryDDF, points the record layout at a data file and opens it. Each one
' closes and disposes the record and the dictionary in Finally, on success or failure.
' QueryTbEsStatPerCodiceEsenzione turns an exemption code into codst and numesst values.
' AggiungiEsenzioneRedditoCodcli stores such values in one of three slots of a client's single
' esenz record inside a transaction.
Imports System.Globalization
Imports Garrinix.MSSQL
Imports System.IO

Public Class Esenzioni


	''' <summary>
	''' Returns every record of ESENZ.BTR. On failure errore is set, False is returned and query
	''' keeps whatever it held before.
	''' </summary>
	Shared Function QueryEsenz(ByVal directoryDDF As String, ByVal directoryArchivi As String,
							   ByRef query As IEnumerable(Of Garrinix.Btrieve.esenz),
							   ByRef errore As String) As Boolean

		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing

		Try

			' The literal "SQLAttivo" in the dictionary path is a mode marker, not a folder. Every
			' function here refuses it with an exception that ends up in errore.
			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "esenz"

			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			' The whole combined path is uppercased, so directoryArchivi "C:\dati" gives
			' "C:\DATI\ESENZ.BTR". The add function uppercases only the file name part.
			rc.DataFileName = (Path.Combine(directoryArchivi, filename & ".BTR").ToUpper())
			rc.Open()

			Try
				query = rc.Query(Of Garrinix.Btrieve.esenz)().Select(Function(p) p)
			Catch ex As BtLib.Exception
				' Status 9 is the only Btrieve status mapped to an empty list instead of an error.
				' Any other BtLib error is rethrown to the outer handler.
				If ex.BtrieveStatus = 9 Then
					query = New List(Of Garrinix.Btrieve.esenz)
				Else
					Throw ex
				End If
			End Try

			Return True

		Catch bex As BtLib.Exception
			' BtLib errors are reported as message, ErrorCode and BtrieveStatus joined by spaces,
			' so the raw status reaches the caller.
			errore = bex.Message & " " & bex.ErrorCode.ToString & " " & bex.BtrieveStatus.ToString

		Catch ex As System.Exception
			errore = ex.Message
		Finally
			' Cleanup closes only if Open succeeded, then disposes the record before the
			' dictionary it came from.
			If rc IsNot Nothing Then
				If rc.IsOpen Then
					rc.Close()
				End If
				rc.Dispose()
				rc = Nothing
			End If
			If ddf IsNot Nothing Then
				ddf.Dispose()
				ddf = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Keeps only records whose codcli equals the argument exactly, with no trimming and with a
	''' case-sensitive comparison. Unlike QueryEsenz, a status 9 error here is not turned into an
	''' empty list; it ends as False with errore set.
	''' </summary>
	Shared Function QueryEsenzCodcli(ByVal directoryDDF As String, ByVal directoryArchivi As String, ByVal codcli As String,
								 ByRef query As IEnumerable(Of Garrinix.Btrieve.esenz),
								 ByRef errore As String) As Boolean

		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing

		Try

			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "esenz"

			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			rc.DataFileName = (Path.Combine(directoryArchivi, filename & ".BTR").ToUpper())
			rc.Open()

			query = rc.Query(Of Garrinix.Btrieve.esenz)().Where(
				Function(p)
					Return p.codcli = codcli
				End Function)

			Return True

		Catch bex As BtLib.Exception
			errore = bex.Message & " " & bex.ErrorCode.ToString & " " & bex.BtrieveStatus.ToString

		Catch ex As System.Exception
			errore = ex.Message
		Finally
			If rc IsNot Nothing Then
				If rc.IsOpen Then
					rc.Close()
				End If
				rc.Dispose()
				rc = Nothing
			End If
			If ddf IsNot Nothing Then
				ddf.Dispose()
				ddf = Nothing
			End If
		End Try

	End Function


	''' <summary>
	''' Looks up the client's esenz record and either updates one slot in it (MODoINS "MOD") or
	''' inserts a new record with slot 1 filled (MODoINS "INS"). On failure errore carries the
	''' exemption, the client and the full exception text, and MODoINS is left unchanged.
	''' </summary>
	Shared Function AggiungiEsenzioneRedditoCodcli(ByVal directoryDDF As String,
											   ByVal directoryArchivi As String,
											   ByVal directoryTabelle As String,
											   ByVal codiceRegione As String,
											   ByVal codcli As String,
											   ByVal codiceEsenzione As String,
											   ByVal codst As String,
											   ByVal numesst As String,
												 ByVal dataEsenzione As Date,
											   ByRef MODoINS As String,
											   ByRef errore As String) As Boolean

		' True between Begin and End, so that Finally knows whether to abort.
		Dim transazioneAperta As Boolean = False
		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing

		Try

			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "esenz"
			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			rc.DataFileName = (directoryArchivi & "\" & (filename & ".BTR").ToUpper())
			rc.Open()

			' The transaction starts before the existence check, so the read and the following
			' write both happen inside it.
			BtLib.Transaction.Begin()
			transazioneAperta = True

			Dim exstEsenz As Garrinix.Btrieve.esenz = Nothing
			Dim exstEsenzQuery As IEnumerable(Of Garrinix.Btrieve.esenz)

			Dim isEsenzExist As Boolean

			Try
				exstEsenzQuery = rc.Query(Of esenz)().Where(Function(p) p.codcli = codcli)
			Catch ex As BtLib.Exception
				If ex.BtrieveStatus = 9 Then
					exstEsenzQuery = New List(Of Garrinix.Btrieve.esenz)
				Else
					Throw ex
				End If
			End Try
			' A client may own at most one esenz record. Zero records means insert, one means
			' modify, and more than one aborts the whole operation.
			If exstEsenzQuery.Count = 0 Then
				isEsenzExist = False
			ElseIf exstEsenzQuery.Count = 1 Then
				isEsenzExist = True
				exstEsenz = exstEsenzQuery(0)
			Else
				Throw New Exception("ERRORE: Il paziente con codice: " & codcli & " ha più di un record nella tabella Esenzioni")
			End If

			If isEsenzExist Then
				'MODIFICA

				Dim emptySlot As Integer = 0
				' First pass reuses a slot that is in use (codst not "0") and already holds this
				' exemption code. Importing the same code twice therefore overwrites instead of
				' duplicating. Slots are checked in the order 1, 2, 3.
				If exstEsenz.codst1 <> "0" And exstEsenz.numEsTst1 = codiceEsenzione Then
					emptySlot = 1
				ElseIf exstEsenz.codst2 <> "0" And exstEsenz.numEsTst2 = codiceEsenzione Then
					emptySlot = 2
				ElseIf exstEsenz.codst3 <> "0" And exstEsenz.numEsTst3 = codiceEsenzione Then
					emptySlot = 3
				End If

				' Second pass takes the lowest slot whose codst is exactly "0"; only that value
				' marks a slot as free. Example: slot 1 holds E01 and slot 2 has codst "0". Adding
				' E02 picks slot 2, while adding E01 again picks slot 1. If all three slots hold
				' other codes, the import fails.
				If emptySlot = 0 Then
					If exstEsenz.codst1 = "0" Then
						emptySlot = 1
					ElseIf exstEsenz.codst2 = "0" Then
						emptySlot = 2
					ElseIf exstEsenz.codst3 = "0" Then
						emptySlot = 3
					Else
						Throw New Exception("Il paziente con codice " & codcli & " ha già 3 esenzioni per status: impossibile importare l'esenzione")
					End If

				End If

				' Setting the key and reading with GetEqual positions the file on the client's
				' record and loads its stored fields. The slot values assigned next then go over
				' that data, and the Update writes to that record.
				rc("codcli") = exstEsenz.codcli
				Dim status As Integer = rc.Read(BtLib.Operation.GetEqual)
				If status <> 0 Then
					Throw New System.Exception("Errore BTRIEVE: " & General.B_Error(status))
				End If

				If (emptySlot = 1) Then
					rc("codst1") = codst
					rc("numesst1") = numesst
					' The date is stored as the text of its OLE Automation day number. Using .Date
					' drops the time, so the number is whole. The en-US culture fixes the decimal
					' separator whatever the thread culture is.
					rc("datascst1") = dataEsenzione.Date.ToOADate().ToString(New CultureInfo("en-US"))
					rc("numEsTst1") = codiceEsenzione
				ElseIf (emptySlot = 2) Then
					rc("codst2") = codst
					rc("numesst2") = numesst
					rc("datascst2") = dataEsenzione.Date.ToOADate().ToString(New CultureInfo("en-US"))
					rc("numEsTst2") = codiceEsenzione
				ElseIf (emptySlot = 3) Then
					rc("codst3") = codst
					rc("numesst3") = numesst
					rc("datascst3") = dataEsenzione.Date.ToOADate().ToString(New CultureInfo("en-US"))
					rc("numEsTst3") = codiceEsenzione
				End If

				status = rc.Write(BtLib.Operation.Update)
				If status <> 0 Then
					Throw New System.Exception("Errore BTRIEVE: " & General.B_Error(status))
				End If

				MODoINS = "MOD"

			Else
				'INSERIMENTO

				rc.ClearData()

				' The buffer is cleared first so that no field from an earlier read carries into
				' the new record. Only codcli and slot 1 are set here.
				rc("codcli") = codcli
				rc("codst1") = codst
				rc("numesst1") = numesst
				rc("datascst1") = dataEsenzione.Date.ToOADate().ToString(New CultureInfo("en-US"))
				rc("numEsTst1") = codiceEsenzione

				Dim ok As Int32 = rc.Write(BtLib.Operation.Insert)
				If ok <> 0 Then
					Throw New System.Exception("Errore BTRIEVE: " & General.B_Error(ok))
				End If

				MODoINS = "INS"
			End If

			' End commits the transaction, and clearing the flag stops Finally from aborting a
			' completed transaction.
			BtLib.Transaction.End()
			transazioneAperta = False

			Return True

		Catch ex As System.Exception
			errore = "ERRORE AggiungiEsenzioneRedditoCodcli esenzione=" & codiceEsenzione & ", paziente=" & codcli & ". " & "BtLib exception: " & ex.ToString

		Finally

			' Any exception after Begin leaves the flag True, so the write is rolled back before
			' the record is closed.
			If transazioneAperta Then
				BtLib.Transaction.Abort()
				transazioneAperta = False
			End If
			If rc IsNot Nothing Then
				If rc.IsOpen Then
					rc.Close()
				End If
				rc.Dispose()
				rc = Nothing
			End If
			If ddf IsNot Nothing Then
				ddf.Dispose()
				ddf = Nothing
			End If
		End Try
	End Function

	''' <summary>
	''' Returns every row of the exemption status table chosen for the region. There is no status 9
	''' mapping here, so every BtLib error is reported through errore.
	''' </summary>
	Shared Function QueryTbEsStat(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String,
								  ByRef query As IEnumerable(Of Garrinix.Btrieve.tbEsStat),
								  ByRef errore As String) As Boolean

		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing

		Try

			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "tbEsStat"

			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			' The region-specific file is preferred and the generic .TAB file is the fallback. For
			' example, codiceRegione "09" tries "TBESSTAT.TB09" and then "TBESSTAT.TAB", and the
			' call fails if neither exists. Only the file name part is uppercased.
			Dim tbEsstatfilename As String = directoryTabelle & "\" & (filename & ".TB" & codiceRegione).ToUpper()
			If Not File.Exists(tbEsstatfilename) Then
				tbEsstatfilename = directoryTabelle & "\" & (filename & ".TAB").ToUpper()
				If Not File.Exists(tbEsstatfilename) Then
					Throw New Exception("ERRORE: tbEsStat non trovata")
				End If
			End If
			rc.DataFileName = tbEsstatfilename
			rc.Open()

			query = rc.Query(Of Garrinix.Btrieve.tbEsStat)().Select(Function(p) p)

			Return True

		Catch bex As BtLib.Exception
			errore = bex.Message & " " & bex.ErrorCode.ToString & " " & bex.BtrieveStatus.ToString
		Catch ex As System.Exception
			errore = ex.Message
		Finally
			If rc IsNot Nothing Then
				If rc.IsOpen Then
					rc.Close()
				End If
				rc.Dispose()
				rc = Nothing
			End If
			If ddf IsNot Nothing Then
				ddf.Dispose()
				ddf = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Resolves an exemption code to codst (numvoce) and numesst (numes) from the same
	''' region-chosen table. The outputs are set only when a match exists.
	''' </summary>
	Shared Function QueryTbEsStatPerCodiceEsenzione(ByVal directoryDDF As String, ByVal directoryTabelle As String, ByVal codiceRegione As String, ByVal codiceEsenzione As String,
								  ByRef codst As String, ByRef numesst As String,
								  ByRef errore As String) As Boolean

		Dim ddf As BtLib.Ddf = Nothing
		Dim rc As BtLib.Record = Nothing

		Try

			If directoryDDF = "SQLAttivo" Then
				Throw New System.Exception("Funzionalità non implementata se SQLAttivo")
			End If

			Dim filename As String = "tbEsStat"

			ddf = New BtLib.Ddf(directoryDDF)
			rc = ddf.GetRecord(filename)
			Dim tbEsstatfilename As String = directoryTabelle & "\" & (filename & ".TB" & codiceRegione).ToUpper()
			If Not File.Exists(tbEsstatfilename) Then
				tbEsstatfilename = directoryTabelle & "\" & (filename & ".TAB").ToUpper()
				If Not File.Exists(tbEsstatfilename) Then
					Throw New Exception("ERRORE: tbEsStat non trovata")
				End If
			End If
			rc.DataFileName = tbEsstatfilename
			rc.Open()

			' Both sides are trimmed and uppercased, so " e01 " finds "E01". A Nothing code or a
			' Nothing codice raises an exception that is reported through errore.
			Dim esenzioniQuery = rc.Query(Of Garrinix.Btrieve.tbEsStat)().Where(Function(p) p.codice.Trim().ToUpper() = codiceEsenzione.Trim().ToUpper())
			If esenzioniQuery.Count = 0 Then
				Throw New Exception("ERRORE: Esenzione " & codiceEsenzione & " non presente in tabella TbEsStat " & directoryTabelle & " (" & codiceRegione & ")")
			ElseIf esenzioniQuery.Count > 1 Then
				'Non è un problema, ogni esenzione può avere più codici StatCod validi
			End If
			' Several matching rows are accepted, and the first one the query yields wins.
			Dim esenzione = esenzioniQuery.First
			codst = esenzione.numvoce
			numesst = esenzione.numes

			Return True

		Catch bex As BtLib.Exception
			errore = bex.Message & " " & bex.ErrorCode.ToString & " " & bex.BtrieveStatus.ToString
		Catch ex As System.Exception
			errore = ex.Message
		Finally
			If rc IsNot Nothing Then
				If rc.IsOpen Then
					rc.Close()
				End If
				rc.Dispose()
				rc = Nothing
			End If
			If ddf IsNot Nothing Then
				ddf.Dispose()
				ddf = Nothing
			End If
		End Try

	End Function

End Class

''' <summary>
''' Client identity plus three numbered slots, each made of codst, numesst, datascst and numEsTst,
''' named like the fields the add function writes. Every value is a string, the date included. A
''' codst of "0" is what the add function treats as a free slot.
''' </summary>
Public Class esenz

	Private CodiceFiscaleValue As String
	Public Property CodiceFiscale() As String
		Get
			Return Me.CodiceFiscaleValue
		End Get
		Set(ByVal value As String)
			Me.CodiceFiscaleValue = value
		End Set
	End Property
	Private CognomeValue As String
	Public Property Cognome() As String
		Get
			Return Me.CognomeValue
		End Get
		Set(ByVal value As String)
			Me.CognomeValue = value
		End Set
	End Property
	Private NomeValue As String
	Public Property Nome() As String
		Get
			Return Me.NomeValue
		End Get
		Set(ByVal value As String)
			Me.NomeValue = value
		End Set
	End Property

	Private codcliValue As String
	Public Property codcli() As String
		Get
			Return Me.codcliValue
		End Get
		Set(ByVal value As String)
			Me.codcliValue = value
		End Set
	End Property

	Private codst1Value As String
	Public Property codst1() As String
		Get
			Return Me.codst1Value
		End Get
		Set(ByVal value As String)
			Me.codst1Value = value
		End Set
	End Property

	Private numesst1Value As String
	Public Property numesst1() As String
		Get
			Return Me.numesst1Value
		End Get
		Set(ByVal value As String)
			Me.numesst1Value = value
		End Set
	End Property

	Private datascst1Value As String
	Public Property datascst1() As String
		Get
			Return Me.datascst1Value
		End Get
		Set(ByVal value As String)
			Me.datascst1Value = value
		End Set
	End Property

	Private numEsTst1Value As String
	Public Property numEsTst1() As String
		Get
			Return Me.numEsTst1Value
		End Get
		Set(ByVal value As String)
			Me.numEsTst1Value = value
		End Set
	End Property

	Private codst2Value As String
	Public Property codst2() As String
		Get
			Return Me.codst2Value
		End Get
		Set(ByVal value As String)
			Me.codst2Value = value
		End Set
	End Property

	Private numesst2Value As String
	Public Property numesst2() As String
		Get
			Return Me.numesst2Value
		End Get
		Set(ByVal value As String)
			Me.numesst2Value = value
		End Set
	End Property

	Private datascst2Value As String
	Public Property datascst2() As String
		Get
			Return Me.datascst2Value
		End Get
		Set(ByVal value As String)
			Me.datascst2Value = value
		End Set
	End Property

	Private numEsTst2Value As String
	Public Property numEsTst2() As String
		Get
			Return Me.numEsTst2Value
		End Get
		Set(ByVal value As String)
			Me.numEsTst2Value = value
		End Set
	End Property

	Private codst3Value As String
	Public Property codst3() As String
		Get
			Return Me.codst3Value
		End Get
		Set(ByVal value As String)
			Me.codst3Value = value
		End Set
	End Property

	Private numesst3Value As String
	Public Property numesst3() As String
		Get
			Return Me.numesst3Value
		End Get
		Set(ByVal value As String)
			Me.numesst3Value = value
		End Set
	End Property

	Private datascst3Value As String
	Public Property datascst3() As String
		Get
			Return Me.datascst3Value
		End Get
		Set(ByVal value As String)
			Me.datascst3Value = value
		End Set
	End Property

	Private numEsTst3Value As String
	Public Property numEsTst3() As String
		Get
			Return Me.numEsTst3Value
		End Get
		Set(ByVal value As String)
			Me.numEsTst3Value = value
		End Set
	End Property
End Class

''' <summary>
''' The per-code lookup matches rows on codice and copies numvoce and numes out as codst and
''' numesst.
''' </summary>
Public Class tbEsStat
	Private numvoceValue As String
	Public Property numvoce() As String
		Get
			Return Me.numvoceValue
		End Get
		Set(ByVal value As String)
			Me.numvoceValue = value
		End Set
	End Property
	Private numesValue As String
	Public Property numes() As String
		Get
			Return Me.numesValue
		End Get
		Set(ByVal value As String)
			Me.numesValue = value
		End Set
	End Property
	Private codiceValue As String
	Public Property codice() As String
		Get
			Return Me.codiceValue
		End Get
		Set(ByVal value As String)
			Me.codiceValue = value
		End Set
	End Property
	Private dexEsenzValue As String
	Public Property dexEsenz() As String
		Get
			Return Me.dexEsenzValue
		End Get
		Set(ByVal value As String)
			Me.dexEsenzValue = value
		End Set
	End Property
	Private esFarmaValue As String
	Public Property esFarma() As String
		Get
			Return Me.esFarmaValue
		End Get
		Set(ByVal value As String)
			Me.esFarmaValue = value
		End Set
	End Property

End Class

''' <summary>
''' Three string properties with plain backing fields and no validation.
''' </summary>
Public Class Esdat1
	Private _Npresc As String
	Public Property Npresc As String
		Get
			Return _Npresc
		End Get
		Set(value As String)
			_Npresc = value
		End Set
	End Property
	Private _Codcli As String
	Public Property Codcli As String
		Get
			Return _Codcli
		End Get
		Set(value As String)
			_Codcli = value
		End Set
	End Property
	Private _CodEs As String
	Public Property CodEs As String
		Get
			Return _CodEs
		End Get
		Set(value As String)
			_CodEs = value
		End Set
	End Property
End Class
