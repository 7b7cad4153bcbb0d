' Typed reads and one insert against the BTR data context kept in general.modelBTR, which every
' method here shares. Each public method first selects the connection for idGarrinixBTR through
' general.SetBTRConnection. The generic query methods switch on the runtime type T to pick an
' entity set or a raw SQL text and its sort keys. They load the whole sorted table and hand it
' back by reference, while the lookup methods fetch a single row by key. Failures come back as
' False with the message text in the ByRef errore string and in General.ScriviLog, and the
' exceptions are not rethrown.
Imports System.Data.Entity
Imports Ionic.Zip
Imports System.Data.SqlClient
Imports Garrinix.Utilita
Imports Garrinix.Business
Imports Garrinix.Limcopy


Partial Public Class BTR


#Region "QUERY"

	''' <summary>
	''' Loads every row of the table mapped to T, sorted by that table's key columns, into
	''' listaRecords. There is no filter or paging, so the whole table is brought into memory. On
	''' failure listaRecords is left as the caller passed it, and the function returns False.
	''' </summary>
	<System.Runtime.InteropServices.ComVisible(False)>
	Public Function QueryGenericsOrderByCodice(Of T)(ByVal idGarrinixBTR As String, ByRef listaRecords As List(Of T), ByRef errore As String) As Boolean
		' Starts as False and becomes True only once a branch has finished without throwing. That
		' is why the Catch block needs no explicit Return.
		Dim ritorno As Boolean
		Try
			' Must run first: every branch below reads general.modelBTR, so the connection for
			' idGarrinixBTR has to be chosen before any query.
			general.SetBTRConnection(idGarrinixBTR)

			' The match uses Type equality, so only the exact entity type picks a branch; a
			' derived or unrelated T falls to Case Else.
			Select Case GetType(T)
				Case GetType(anagpaz)
					' This branch reads from anagpaz_chiara(passPhrase) rather than an entity set,
					' as do the GarrinixIni and ioarc07 branches.
					Dim q = general.modelBTR.anagpaz_chiara(passPhrase).OrderBy(Function(n) n.codcli)
					' The list is cast to Object and then to List(Of T). A direct cast from
					' List(Of anagpaz) to List(Of T) does not compile, and this succeeds at run
					' time only because this branch is reached when T is anagpaz.
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pdasq)
					Dim q = general.modelBTR.pdasqs.OrderBy(Function(n) n.asqcod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(esDaReg)
					' The sort is compound: rows are ordered by codcli, and rows with the same
					' codcli are ordered by Npresc. For example, (7,2), (5,9), (7,1) come back as
					' (5,9), (7,1), (7,2).
					Dim q = general.modelBTR.esDaRegs.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.Npresc)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(esdat1)
					Dim q = general.modelBTR.esdat1s.OrderBy(Function(n) n.Codcli).ThenBy(Function(n) n.Npresc)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(EsLab)
					Dim q = general.modelBTR.EsLabs.OrderBy(Function(n) n.CodEs)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(DiaStru)
					Dim q = general.modelBTR.DiaStrus.OrderBy(Function(n) n.CoddSt)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(AnPat)
					Dim q = general.modelBTR.AnPats.OrderBy(Function(n) n.cod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(Psp)
					Dim q = general.modelBTR.Psps.OrderBy(Function(n) n.CodPsp)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(VSpec)
					Dim q = general.modelBTR.VSpecs.OrderBy(Function(n) n.CodVs)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabespat)
					Dim q = general.modelBTR.tabespats.OrderBy(Function(n) n.numvoce)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabestat)
					Dim q = general.modelBTR.tabestats.OrderBy(Function(n) n.codice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabapf)
					' The sort happens in the SQL text, not in LINQ. The rows are mapped onto
					' tabapf by column name, so a renamed column or property breaks this branch at
					' run time.
					Dim strsel = "Select * from tabapf order by codpat"
					Dim q = general.modelBTR.ExecuteStoreQuery(Of tabapf)(strsel).ToList
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabauxt)
					Dim q = general.modelBTR.tabauxts.OrderBy(Function(n) n.cod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabCatFar)
					Dim q = general.modelBTR.tabCatFars.OrderBy(Function(n) n.numvoce)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabcert)
					Dim q = general.modelBTR.tabcerts.OrderBy(Function(n) n.codcert)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabDRG)
					Dim q = general.modelBTR.tabDRGs.OrderBy(Function(n) n.cod_Drg)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(Tabesob)
					' Tabesob is sorted on three levels: codVoce, then argomento inside the same
					' codVoce, then dex inside the same argomento.
					Dim q = general.modelBTR.Tabesobs.OrderBy(Function(n) n.codVoce).ThenBy(Function(n) n.argomento).ThenBy(Function(n) n.dex)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(TabExtra)
					Dim q = general.modelBTR.TabExtras.OrderBy(Function(n) n.cod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabFtRsk)
					Dim q = general.modelBTR.tabFtRsks.OrderBy(Function(n) n.CodRischio)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(TabICDIX)
					Dim q = general.modelBTR.TabICDIXs.OrderBy(Function(n) n.icdCod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabistat)
					Dim q = general.modelBTR.tabistats.OrderBy(Function(n) n.tab).ThenBy(Function(n) n.codice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabmal)
					Dim q = general.modelBTR.tabmals.OrderBy(Function(n) n.codmal)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabMRare)
					Dim q = general.modelBTR.tabMRares.OrderBy(Function(n) n.codreg)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(TabPos)
					Dim q = general.modelBTR.TabPoss.OrderBy(Function(n) n.pos)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabriabil)
					Dim q = general.modelBTR.tabriabils.OrderBy(Function(n) n.cod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(tabterm)
					Dim q = general.modelBTR.tabterms.OrderBy(Function(n) n.tipo)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(Regioni)
					Dim q = general.modelBTR.Regionis.OrderBy(Function(n) n.codRegione)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(infoTck)
					Dim q = general.modelBTR.infoTcks.OrderBy(Function(n) n.tcktpo).ThenBy(Function(n) n.tckkey)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(patIndex)
					Dim q = general.modelBTR.patIndexs.OrderBy(Function(n) n.tipo)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pvarie)
					Dim q = general.modelBTR.pvaries.OrderBy(Function(n) n.nome)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(raesiti)
					Dim q = general.modelBTR.raesitis.OrderBy(Function(n) n.raetpo).ThenBy(Function(n) n.raecod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(esdat2)
					Dim q = general.modelBTR.esdat2s.OrderBy(Function(n) n.Codcli).ThenBy(Function(n) n.Npresc)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ageapp)
					' Appointments come grouped by med_codreg, then amb_codstu. Within one doctor
					' and studio they are in app_giorno, then app_orario order, so two slots on
					' the same day are ordered by time.
					Dim q = general.modelBTR.ageapps.OrderBy(Function(n) n.med_codreg).ThenBy(Function(n) n.amb_codstu).ThenBy(Function(n) n.app_giorno).ThenBy(Function(n) n.app_orario)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(intPF)
					Dim q = general.modelBTR.intPFs.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.codpriatt01).ThenBy(Function(n) n.codpriatt02)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(diario)
					Dim q = general.modelBTR.diarios.OrderBy(Function(n) n.np)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_ana)
					Dim q = general.modelBTR.dypl_anas.OrderBy(Function(n) n.lcodcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_pie)
					Dim q = general.modelBTR.dypl_pies.OrderBy(Function(n) n.lcodcli).ThenBy(Function(n) n.lcodvis)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_vis)
					Dim q = general.modelBTR.dypl_viss.OrderBy(Function(n) n.lcodcli).ThenBy(Function(n) n.lcodvis)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(farmcont)
					Dim q = general.modelBTR.farmconts.OrderBy(Function(n) n.codcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(GarrinixDB)
					' Raw SQL as in the tabapf branch. The column names must match the GarrinixDB
					' properties.
					Dim strsel = "Select * from GarrinixDB order by nome"
					Dim q = general.modelBTR.ExecuteStoreQuery(Of GarrinixDB)(strsel).ToList
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(GarrinixIni)
					Dim q = general.modelBTR.GarrinixIni_chiara(passPhrase).OrderBy(Function(n) n.key)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(imgindx)
					Dim q = general.modelBTR.imgindxs.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.npresc).ThenBy(Function(n) n.codes)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ioarc05)
					Dim q = general.modelBTR.ioarc05s.OrderBy(Function(n) n.codice_branca)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(nuclei)
					Dim q = general.modelBTR.nucleis.OrderBy(Function(n) n.codfam)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(problemi)
					Dim q = general.modelBTR.problemis.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.diagnosi)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ricettari)
					Dim q = general.modelBTR.ricettaris.OrderBy(Function(n) n.codice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(reguls)
					Dim q = general.modelBTR.regulss.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.keyfarm)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ripeti)
					Dim q = general.modelBTR.ripetis.OrderBy(Function(n) n.codcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(rmarc02)
					' This is the longest key here. The order is id_paziente, then tp_informaz,
					' then id_k01, id_k02 and id_k03, so every ThenBy only breaks ties left by the
					' keys before it.
					Dim q = general.modelBTR.rmarc02s.OrderBy(Function(n) n.id_paziente).ThenBy(Function(n) n.tp_informaz).ThenBy(Function(n) n.id_k01).ThenBy(Function(n) n.id_k02).ThenBy(Function(n) n.id_k03)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(sko65_cc)
					Dim q = general.modelBTR.sko65_ccs.OrderBy(Function(n) n.codcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(sko65_tt)
					Dim q = general.modelBTR.sko65_tts.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.data_ins).ThenBy(Function(n) n.tipologia)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(vaccinaz)
					Dim q = general.modelBTR.vaccinazs.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.nprog)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(Diete)
					Dim q = general.modelBTR.Dietes.OrderBy(Function(n) n.codDieta)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_bra)
					Dim q = general.modelBTR.dypl_bras.OrderBy(Function(n) n.scodice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_esa)
					Dim q = general.modelBTR.dypl_esas.OrderBy(Function(n) n.protocollo).ThenBy(Function(n) n.tipo).ThenBy(Function(n) n.esame)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_pro)
					Dim q = general.modelBTR.dypl_pros.OrderBy(Function(n) n.codice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(dypl_sez)
					Dim q = general.modelBTR.dypl_sezs.OrderBy(Function(n) n.sbranca).ThenBy(Function(n) n.scodice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pdesa)
					Dim q = general.modelBTR.pdesas.OrderBy(Function(n) n.esapdg).ThenBy(Function(n) n.esatpo).ThenBy(Function(n) n.esacod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pdpdg)
					Dim q = general.modelBTR.pdpdgs.OrderBy(Function(n) n.pdgcod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pdreg)
					Dim q = general.modelBTR.pdregs.OrderBy(Function(n) n.regpdg).ThenBy(Function(n) n.regcod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(pdver)
					Dim q = general.modelBTR.pdvers.OrderBy(Function(n) n.vercod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(AslComu)
					Dim q = general.modelBTR.AslComus.OrderBy(Function(n) n.ComIstat).ThenBy(Function(n) n.ASLCodice)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(Comuni)
					Dim q = general.modelBTR.Comunis.OrderBy(Function(n) n.codistat)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(id_arc01)
					Dim q = general.modelBTR.id_arc01s.OrderBy(Function(n) n.dyp_tpo).ThenBy(Function(n) n.dyp_cod)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ii_arc01)
					Dim q = general.modelBTR.ii_arc01s.OrderBy(Function(n) n.codINTESAN).ThenBy(Function(n) n.tpoGarrinix).ThenBy(Function(n) n.codGarrinix)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(utRemoti)
					' This is raw SQL like the tabapf branch. Sorting is done by the server on the
					' uteRem_Psw column, and the columns are mapped to utRemoti properties by
					' name.
					Dim strsel = "Select * from utRemoti order by uteRem_Psw"
					Dim q = general.modelBTR.ExecuteStoreQuery(Of utRemoti)(strsel).ToList
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ioarc07)
					Dim q = general.modelBTR.ioarc07_chiara(passPhrase).OrderBy(Function(n) n.idassistito)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ioarc04)
					Dim q = general.modelBTR.ioarc04s.OrderBy(Function(n) n.idpaziente)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(vsdom1)
					Dim q = general.modelBTR.vsdom1s.OrderBy(Function(n) n.codcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(prescriz)
					Dim q = general.modelBTR.prescrizs.OrderBy(Function(n) n.Codcli).ThenBy(Function(n) n.NumPresc)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(esenz)
					Dim q = general.modelBTR.esenzs.OrderBy(Function(n) n.codcli)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(ricette)
					Dim q = general.modelBTR.ricettes.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.npresc1).ThenBy(Function(n) n.npresc2)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case GetType(certif)
					Dim q = general.modelBTR.certifs.OrderBy(Function(n) n.codcli).ThenBy(Function(n) n.data)
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				' Adding a table means adding a Case here. Otherwise the call fails with this
				' message, and the caller sees False with "Tipo non gestito: " and the type name
				' in errore.
				Case Else
					Throw New Exception("Tipo non gestito: " & GetType(T).Name)
			End Select

			ritorno = True
		Catch ex As Exception
			' The method name is prefixed to the text. For a message "A" with inner message "B",
			' errore becomes "QueryGenericsOrderByCodice: A B".
			errore = "QueryGenericsOrderByCodice: " & ex.Message
			If ex.InnerException IsNot Nothing Then errore = errore & " " &
				ex.InnerException.Message
			' The same prefixed text goes to the log, so the log and errore read alike.
			Call General.ScriviLog(errore)
		End Try

		' errore is written only on failure, so on True it keeps whatever the caller passed in.
		Return ritorno
	End Function

	''' <summary>
	''' Loads every row of the table mapped to T, sorted by its description, as
	''' QueryGenericsOrderByCodice does by key. anagpaz comes decrypted through
	''' anagpaz_chiara(passPhrase) and is sorted by cognome, then Nome.
	''' </summary>
	<System.Runtime.InteropServices.ComVisible(False)>
	Public Function QueryGenericsOrderByDescr(Of T)(ByVal idGarrinixBTR As String, ByRef listaRecords As List(Of T), ByRef errore As String) As Boolean
		' False unless the Select below completes. Only anagpaz is handled, and any other T ends
		' in the Catch.
		Dim ritorno As Boolean
		Try
			general.SetBTRConnection(idGarrinixBTR)

			Select Case GetType(T)
				Case GetType(anagpaz)
					' Patients with the same cognome are ordered by Nome. For example,
					' ("Rossi","Luca"), ("Bianchi","Anna"), ("Rossi","Anna") become Bianchi Anna,
					' Rossi Anna, Rossi Luca.
					Dim q = general.modelBTR.anagpaz_chiara(passPhrase).OrderBy(Function(n) n.cognome).ThenBy(Function(n) n.Nome)
					' This uses the same Object round trip as in QueryGenericsOrderByCodice, and
					' it is valid because T is anagpaz here.
					listaRecords = CType(CType(q.ToList, Object), List(Of T))

				Case Else
					Throw New Exception("Tipo non gestito: " & GetType(T).Name)
			End Select

			ritorno = True
		Catch ex As Exception
			' Same error format as the key-ordered query, with this method's name as the prefix.
			errore = "QueryGenericsOrderByDescr: " & ex.Message
			If ex.InnerException IsNot Nothing Then errore = errore & " " &
				ex.InnerException.Message
			Call General.ScriviLog(errore)
		End Try

		Return ritorno
	End Function

	''' <summary>
	''' The exemption-for-pathology row with key numvoce = codice. Returns True with tabespat
	''' Nothing when no row matches.
	''' </summary>
	Public Function QuerytabespatDaNumvoce(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabespat As tabespat, ByRef errore As String) As Boolean
		Try
			general.SetBTRConnection(idGarrinixBTR)
			' With no OrderBy, FirstOrDefault takes whichever matching row the database returns
			' first if numvoce is not unique. When none match, the result is Nothing.
			tabespat = general.modelBTR.tabespats.Where(Function(n) n.numvoce = codice).FirstOrDefault
			' An exception skips this Return, and the function then ends with its default value,
			' False. That is how callers tell a failed query from an empty one.
			Return True
		Catch ex As Exception
			' Unlike the generic queries, errore gets no method prefix here; only the log line
			' carries it.
			errore = ex.Message
			If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
			General.ScriviLog("QuerytabespatDaNumvoce: " & errore)
		End Try
	End Function

	''' <summary>
	''' The exemption-for-status row with key numvoce = codice. Returns True with tabestat
	''' Nothing when no row matches.
	''' </summary>
	Public Function QueryTabestatDaNumvoce(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabestat As tabestat, ByRef errore As String) As Boolean
		Try
			general.SetBTRConnection(idGarrinixBTR)
			' Note the asymmetry: this looks up tabestat by numvoce, while
			' QueryGenericsOrderByCodice sorts tabestat by codice.
			tabestat = general.modelBTR.tabestats.Where(Function(n) n.numvoce = codice).FirstOrDefault
			Return True
		Catch ex As Exception
			errore = ex.Message
			If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
			General.ScriviLog("QueryTabestatDaNumvoce: " & errore)
		End Try
	End Function

	''' <summary>
	''' The rare-disease row with key codreg = valore. Returns True with Tabmrare Nothing when no
	''' row matches.
	''' </summary>
	Public Function QueryTabmrareDaCodreg(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabmrare As tabMRare, ByRef errore As String) As Boolean
		Try
			general.SetBTRConnection(idGarrinixBTR)
			' The string comparison is translated to SQL, so whether "ab" matches "AB" depends on
			' the column's collation in the database.
			Tabmrare = general.modelBTR.tabMRares.Where(Function(n) n.codreg = valore).FirstOrDefault
			Return True
		Catch ex As Exception
			errore = ex.Message
			If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
			' As in the two lookups above, reaching the end of the Catch returns False by default.
			General.ScriviLog("QueryTabmrareDaCodreg: " & errore)
		End Try
	End Function

#End Region

#Region "INSERT"

	''' <summary>
	''' Adds record to the set of its type and saves, as BDF.InsertGeneric does; SaveChanges must
	''' report one row. Generic methods cannot be called through COM.
	''' </summary>
	<System.Runtime.InteropServices.ComVisible(False)>
	Public Function InsertGeneric(Of T)(ByVal idGarrinixBTR As String, ByRef record As T, ByRef errore As String) As Boolean
		' The connection must be chosen before the object is attached. AddObject and SaveChanges
		' both act on the context that SetBTRConnection leaves in general.modelBTR.
		Try
			general.SetBTRConnection(idGarrinixBTR)

			Select Case GetType(T)
				Case GetType(esDaReg)
					' The implicit conversion from the Object returned by ChangeType to esDaReg is
					' what lets the generic record be handed to the typed esDaRegs set.
					Dim rr As esDaReg = Convert.ChangeType(record, GetType(esDaReg))
					general.modelBTR.esDaRegs.AddObject(rr)
				Case Else
					Throw New Exception("Tipo non gestito: " & (GetType(T).Name))
			End Select

			' SaveChanges returns the number of objects written by the shared context. That count
			' includes any other changes pending on general.modelBTR, so anything other than
			' exactly 1 is reported as a failure, whether it is 0 or 2.
			If (general.modelBTR.SaveChanges <> 1) Then Throw New Exception("ERRORE: InsertGeneric in inserimento record. Il conteggio dei record non corrisponde.")

			Return True

		Catch ex As Exception
			' For an inner exception, its text is appended after a space, as in the query methods.
			errore = ex.Message
			If (ex.InnerException IsNot Nothing) Then errore = errore & " " & ex.InnerException.Message
			General.ScriviLog("InsertGeneric: " & errore)
			' As in BDF: dropping the context drops the unsaved added object.
			If (general.modelBTR IsNot Nothing) Then
				' The context is disposed and the field set to Nothing, so general.modelBTR is
				' Nothing until the next SetBTRConnection call. Every method in this class makes
				' that call first.
				general.modelBTR.Dispose()
				general.modelBTR = Nothing
			End If
			' An explicit False is returned here, even though errore and the log already describe
			' the failure.
			Return False
		End Try

	End Function

#End Region


#Region "Util"

#End Region

End Class
