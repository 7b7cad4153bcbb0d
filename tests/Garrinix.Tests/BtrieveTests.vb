Imports System.Data
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Garrinix.Btrieve
Imports Garrinix.Btrieve.Nativo
Imports Xunit
Imports N = Garrinix.Btrieve.Nativo.CRUD
Imports R = Garrinix.Btrieve.CRUD

''' <summary>
''' 001's jobs on record files made in a temporary folder with the Btrieve stand-in (Create) and
''' filled through 001's own InsertNativo; the record layer reads them through a DDF whose fields
''' are the record classes' own layout.
''' </summary>
Public Class BtrieveTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own empty
    ''' folder under the temp path; the record files are created there, and the native calls get
    ''' this folder as their second argument.
    ''' </summary>
    Friend ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "btr" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The DDF folder sits inside dir, so Dispose removes it too; the record-layer calls (R,
    ''' Anagrafica, Esenzioni, Ricetta, Prescrizione) take it as their first argument.
    ''' </summary>
    Private ReadOnly ddf As String = Path.Combine(dir, "ddf")
    ''' <summary>
    ''' Takes the error text from every call and is also passed as the assertion message, so a
    ''' failing call shows its reason; after a successful QueryNativo it holds the record count
    ''' instead.
    ''' </summary>
    Private err As String

    Public Sub New()
        ' Creating the DDF path creates dir along with it.
        Directory.CreateDirectory(ddf)
        ' One DDF serves the whole test: eight tables whose field lines come from the record
        ' classes, then is_arc05 written by hand with 35 bytes of fields, matching the 35-byte
        ' spec CreaSpec gets for IS_ARC05.TAB. The index line falls after the prescriz fields and
        ' before table is_arc05. LeggiTavoleDaDDF is expected to find these nine tables.
        File.WriteAllText(Path.Combine(ddf, "garrinix.ddf"), Tavola(Of Type_DSt)("dst") & Tavola(Of Type_Is_arc01)("is_arc01") &
            Tavola(Of Type_Psp)("psp") & Tavola(Of Type_esenz)("esenz") & Tavola(Of Type_tabestat)("tbEsStat") &
            Tavola(Of Type_anagpaz)("Anagpaz") & Tavola(Of Type_ricette)("ricette") & Tavola(Of Type_prescriz)("prescriz") &
            "index Index__2 2" & vbLf & "table is_arc05" & vbLf & "field tpoiatros 0 1 string" & vbLf & "field codiatros 1 16 string" & vbLf &
            "field codsiss 17 16 string" & vbLf & "field multipresc 33 1 string" & vbLf & "field disabilita 34 1 string" & vbLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The delete is recursive, so the record files and the DDF folder go with dir.
        Directory.Delete(dir, True)
    End Sub

#Region "Helpers"
    ''' <summary>Makes file nome for records of T; each key is "number:field+field...".</summary>
    Friend Sub Crea(Of T)(ByVal nome As String, ByVal ParamArray chiavi As String())
        ' The spec is "recordsize;key:offset:length:type;...", and it begins with the marshalled
        ' size of T.
        Dim spec As String = Marshal.SizeOf(GetType(T)).ToString()
        For Each c As String In chiavi
            ' Each field of a key adds its own segment under the same key number, so
            ' "8:atc+nomecomm" yields one ";8:..." segment for atc and one for nomecomm: a
            ' two-segment key 8 ordered by atc, then by nomecomm.
            For Each f As String In c.Split(":"c)(1).Split("+"c)
                spec &= ";" & c.Split(":"c)(0) & ":" & Campo(GetType(T), f)
            Next
        Next
        CreaSpec(nome, spec)
    End Sub

    Private Sub CreaSpec(ByVal nome As String, ByVal spec As String)
        ' pos has 129 bytes, since 128 is the upper bound. The spec goes in as data and the new
        ' file's full path as the fifth argument, both in ASCII with their lengths passed
        ' alongside.
        Dim pos(128) As Byte, data As Byte() = Encoding.ASCII.GetBytes(spec), file As Byte() = Encoding.ASCII.GetBytes(Path.Combine(dir, nome))
        ' Any status other than 0 from Create fails the test here, before any record is inserted.
        Assert.Equal(0S, BtLib.Native.BtrCall(BtLib.Operation.Create, pos, data, CShort(data.Length), file, CShort(file.Length), 0S))
    End Sub

    ''' <summary>"offset:length:type" of a field of record class t.</summary>
    Private Shared Function Campo(ByVal t As Type, ByVal nome As String) As String
        ' The field is read from a newly built record, so the class must allocate its own Char()
        ' fields. Their length is the array length, e.g. 30 for cognome in Type_anagpaz. Other
        ' fields are boxed values whose marshalled size is used: 8 for a Double, 4 for an Integer.
        Dim v As Object = t.GetField(nome).GetValue(Activator.CreateInstance(t))
        ' Char() maps to string, Double and Single map to float, and anything else maps to
        ' integer; a Double at offset 8 thus gives "8:8:float".
        Return Marshal.OffsetOf(t, nome).ToInt32() & ":" & If(TypeOf v Is Char(), CType(v, Char()).Length, Marshal.SizeOf(v)) & ":" &
            If(TypeOf v Is Char(), "string", If(TypeOf v Is Double OrElse TypeOf v Is Single, "float", "integer"))
    End Function

    ''' <summary>The DDF lines of a table with the fields of record class T.</summary>
    Private Shared Function Tavola(Of T)(ByVal nome As String) As String
        ' Fields are taken in GetFields order, each as "field name offset length type"; a Double
        ' at offset 8 named x would give "field x 8 8 float".
        Return "table " & nome & vbLf & String.Concat(GetType(T).GetFields().Select(Function(f) "field " & f.Name & " " & Campo(GetType(T), f.Name).Replace(":", " ") & vbLf))
    End Function

    ''' <summary>A record with the given fields set: name, value, name, value...</summary>
    Friend Shared Function Rec(Of T As New)(ByVal ParamArray campi As Object()) As T
        ' Arguments come in name/value pairs, so an odd count fails on the missing value.
        Dim r As New T
        For i As Integer = 0 To campi.Length - 1 Step 2
            Dim fi = GetType(T).GetField(CStr(campi(i)))
            ' A Char() field keeps the array the record already holds, so CharsFromString fills it
            ' in place and its length stays the one Campo reports.
            If fi.FieldType Is GetType(Char()) Then
                Dim c As Char() = fi.GetValue(r)
                General.CharsFromString(c, CStr(campi(i + 1)))
                fi.SetValue(r, c)
            Else
                ' Other values are converted to the field's type, so an Integer given for a Double
                ' field is stored as a Double.
                fi.SetValue(r, Convert.ChangeType(campi(i + 1), fi.FieldType))
            End If
        Next
        Return r
    End Function

    Friend Sub Inserisci(Of T)(ByVal ParamArray dati As T())
        For Each d As T In dati
            ' Records are inserted one at a time, and the first failure stops the test with err as
            ' its message.
            Assert.True(N.InsertNativo("", dir, "", d, err), err)
        Next
    End Sub

    Private Function Tutti(Of T As {Class, New})() As List(Of T)
        Dim l As List(Of T) = Nothing
        ' l starts as Nothing, so the list is QueryNativo's output; an empty third argument reads
        ' every record of T.
        Assert.True(N.QueryNativo("", dir, "", l, err), err)
        Return l
    End Function

    Private Shared Function S(ByVal c As Char()) As String
        ' Turns a fixed-length char field back into text; the tests compare the result with the
        ' bare value, e.g. "ROSSI" from the 30-char cognome.
        Return General.StringFromChars(c)
    End Function
#End Region

    <Fact>
    Public Sub InsertNativo_QueryNativo_withLimit_e_QueryAnagpaz()
        Dim l As List(Of Type_anagpaz) = Nothing
        ' No ANAGPAZ file exists yet, so the query fails and err names the file kinds it looked
        ' for.
        Assert.False(N.QueryNativo("", dir, "I", l, err))
        Assert.Contains("anagpaz BTR o TAB o TBx o STO o INI non trovata", err)

        Crea(Of Type_anagpaz)("ANAGPAZ.BTR", "0:codcli")
        ' Records are inserted as 3, 1, 2, so reading them back checks key order rather than
        ' insertion order.
        Inserisci(Rec(Of Type_anagpaz)("codcli", 3, "cognome", "VERDI"), Rec(Of Type_anagpaz)("codcli", 1, "cognome", "ROSSI", "datan", 29221.0),
                  Rec(Of Type_anagpaz)("codcli", 2, "cognome", "BIANCHI"))
        Assert.True(N.QueryNativo("", dir, "I", l, err), err)
        ' On success err holds "3", the number of records in the file.
        Assert.Equal("3", err)
        Assert.Equal({"ROSSI", "BIANCHI", "VERDI"}, l.Select(Function(a) S(a.cognome)))
        Assert.Equal(29221.0, l(0).datan)
        ' With 1 and 1 only one record comes back, the second in key order (codcli 2).
        Assert.True(N.QueryNativo_withLimit("", dir, "I", 1, 1, l, err), err)
        Assert.Equal("BIANCHI", S(l.Single().cognome))
        Dim qa As IEnumerable(Of Anagpaz) = Nothing
        ' The record layer reads the same file through the DDF and returns codcli as text.
        Assert.True(Anagrafica.QueryAnagpaz(ddf, dir, qa, err), err)
        Assert.Equal({"1 ROSSI", "2 BIANCHI", "3 VERDI"}, qa.Select(Function(a) a.codcli & " " & a.cognome))
    End Sub

    <Fact>
    Public Sub QueryTSFBDF01_per_atc()
        ' Key 8 has two segments, atc then nomecomm, so records that share an atc come back sorted
        ' by name.
        Crea(Of Type_tsfbdf01)("TSFBDF01.TAB", "0:keyfarm", "8:atc+nomecomm")
        Inserisci(Rec(Of Type_tsfbdf01)("keyfarm", 1, "atc", "A02BC01", "nomecomm", "OMEPRAZEN"), Rec(Of Type_tsfbdf01)("keyfarm", 2, "atc", "A10BA02", "nomecomm", "METFORAL"),
                  Rec(Of Type_tsfbdf01)("keyfarm", 3, "atc", "A10BA02", "nomecomm", "GLUCOPHAGE"), Rec(Of Type_tsfbdf01)("keyfarm", 4, "atc", "C09AA05", "nomecomm", "TRIATEC"))
        Dim l As List(Of Type_tsfbdf01) = Nothing
        ' For A10BA02, GLUCOPHAGE (3) sorts before METFORAL (2), and the other ATC codes are left
        ' out.
        Assert.True(N.QueryTSFBDF01WhereAtcNomecommNativo("", dir, "A10BA02", "", l, err), err)
        Assert.Equal({3, 2}, l.Select(Function(f) f.keyfarm))
        ' With "H" as the name, only METFORAL stays: GLUCOPHAGE sorts before H and METFORAL after
        ' it.
        Assert.True(N.QueryTSFBDF01WhereAtcNomecommNativo("", dir, "A10BA02", "H", l, err), err)
        Assert.Equal({2}, l.Select(Function(f) f.keyfarm))
    End Sub

    <Fact>
    Public Sub QueryEslab_e_Certif_per_chiave()
        Crea(Of Type_Eslab)("ESLAB3.TAB", "0:CodEs", "1:DexEs")
        Inserisci(Rec(Of Type_Eslab)("CodEs", "90271", "DexEs", "GLUCOSIO"), Rec(Of Type_Eslab)("CodEs", "90166", "DexEs", "EMOGLOBINA"))
        Dim l As List(Of Type_Eslab) = Nothing
        ' The lookup goes through key 1, the description.
        Assert.True(N.QueryEsLabWhereDexesNativo("", dir, "I", "GLUCOSIO", l, err), err)
        Assert.Equal("90271", S(l.Single().CodEs))
        Assert.True(N.QueryEsLabWhereCodesNativo("", dir, "I", "90166", l, err), err)
        Assert.Equal("EMOGLOBINA", S(l.Single().DexEs))
        ' An absent code gives Btrieve status 4 in err with no function-name prefix, unlike
        ' DeletePvarieTipoNomes below.
        Assert.False(N.QueryEsLabWhereCodesNativo("", dir, "I", "99999", l, err))
        Assert.Equal("Errore BTRIEVE: Error  4, Key value not found", err)

        ' Key 3 spans codcli, codcert and data; the two records differ only in data.
        Crea(Of Type_certif)("CERTIF.BTR", "0:codcli", "3:codcli+codcert+data")
        Inserisci(Rec(Of Type_certif)("codcli", 7, "codcert", 2, "data", 45000.0, "intest", "I"), Rec(Of Type_certif)("codcli", 7, "codcert", 2, "data", 45001.0, "intest", "T"))
        Dim c As Type_certif_InvalTELE = Nothing
        ' The full key picks the 45001 record. It is read into Type_certif_InvalTELE, where the
        ' value written as intest shows up as cTpoCertif.
        Assert.True(N.QueryCertifdaCodcliCodcertData("", dir, "", 7, 2, 45001.0, c, err), err)
        Assert.Equal({"7", "2", "45001", "T"}, {c.codcli.ToString(), c.codcert.ToString(), c.data.ToString(), S(c.cTpoCertif)})
    End Sub

    <Fact>
    Public Sub QueryGarrinixIni_legge_le_voci()
        Crea(Of Type_GarrinixIni)("GARRINIX.INI", "0:key")
        ' Records go in from key 5 down to 0; l(k) then holding DIRk shows the query returns them
        ' in key order.
        For k As Integer = 5 To 0 Step -1
            Inserisci(Rec(Of Type_GarrinixIni)("key", k, "nome", "DR. MARIO ROSSI", "SN", "SN" & k, "Dir1", "C:\GARRINIX\DIR" & k))
        Next
        Dim l As List(Of Type_GarrinixIni) = Nothing
        Assert.True(N.QueryGarrinixIni(dir, dir, "I", l, err), err)
        Assert.Equal({"C:\GARRINIX\DIR0", "C:\GARRINIX\DIR2", "C:\GARRINIX\DIR5"}, {S(l(0).Dir1), S(l(2).Dir1), S(l(5).Dir1)})
        Assert.Equal({"DR. MARIO ROSSI", "SN0"}, {S(l(0).nome), S(l(0).SN)})
    End Sub

    <Fact>
    Public Sub Update_Esbuff_e_Codnaz_per_codice()
        ' Today's date as an OLE Automation number; each update below is expected to stamp its
        ' data_agg field with it.
        Dim oggi As Double = Now.Date.ToOADate()
        Crea(Of Type_Anpat)("ANPAT.BTR", "0:cod")
        ' A2 is only there to be left alone; just A1 gets updated.
        Inserisci(Rec(Of Type_Anpat)("cod", "A1", "dex", "PATOLOGIA"), Rec(Of Type_Anpat)("cod", "A2"))
        ' The record passed also sets dex to NO, yet dex stays PATOLOGIA: the Esbuff update writes
        ' esBuff and the date and keeps the other fields.
        Assert.True(N.UpdateAnpatEsbuff("", dir, "", Rec(Of Type_Anpat)("cod", "A1", "esBuff", "E1", "dex", "NO"), err), err)
        ' The Codnaz update that follows keeps the esBuff just written.
        Assert.True(N.UpdateAnpatCodnaz("", dir, "", Rec(Of Type_Anpat)("cod", "A1", "codnaz", "N1"), err), err)
        ' Tutti returns records in key order, so index 0 is A1.
        Dim an = Tutti(Of Type_Anpat)()(0)
        Assert.Equal({"A1", "PATOLOGIA", "E1", "N1", oggi.ToString()}, {S(an.cod), S(an.dex), S(an.esBuff), S(an.codnaz), an.data_Agg.ToString()})

        Crea(Of Type_DSt)("DIASTRU4.TAB", "0:CoddSt")
        Inserisci(Rec(Of Type_DSt)("CoddSt", "D1", "DexdSt", "ECOGRAFIA"))
        Assert.True(N.UpdateDstEsbuff("", dir, "", Rec(Of Type_DSt)("CoddSt", "D1", "EsBuff", "E2"), err), err)
        Assert.True(N.UpdateDstCodnaz("", dir, "", Rec(Of Type_DSt)("CoddSt", "D1", "CodNaz", "N2"), err), err)
        Dim qd As IEnumerable(Of DSt) = Nothing
        ' Read back through the record layer, where Data_Agg is text compared with oggi's string
        ' form.
        Assert.True(R.QueryDSt(ddf, dir, "I", qd, err), err)
        Assert.Equal({"ECOGRAFIA", "E2", "N2", oggi.ToString()}, {qd.Single().DexdSt, qd.Single().EsBuff, qd.Single().CodNaz, qd.Single().Data_Agg})

        Crea(Of Type_Eslab)("ESLAB3.TAB", "0:CodEs", "1:DexEs")
        Inserisci(Rec(Of Type_Eslab)("CodEs", "E3"))
        ' For Eslab, the Esbuff update takes its value from CodEsenz.
        Assert.True(N.UpdateEslabEsbuff("", dir, "", Rec(Of Type_Eslab)("CodEs", "E3", "CodEsenz", "E3"), err), err)
        Assert.True(N.UpdateEslabCodnaz("", dir, "", Rec(Of Type_Eslab)("CodEs", "E3", "CodNaz", "N3"), err), err)
        Dim es = Tutti(Of Type_Eslab)().Single()
        Assert.Equal({"E3", "N3", oggi.ToString()}, {S(es.CodEsenz), S(es.CodNaz), es.Data_Agg.ToString()})

        Crea(Of Type_Psp)("PSP3.TAB", "0:CodPsp")
        Inserisci(Rec(Of Type_Psp)("CodPsp", "P1", "DexpSp", "VISITA"), Rec(Of Type_Psp)("CodPsp", "P2", "DexpSp", "ANALISI"))
        Assert.True(N.UpdatePspEsbuff("", dir, "", Rec(Of Type_Psp)("CodPsp", "P1", "EsBuff", "E4"), err), err)
        Assert.True(N.UpdatePspCodnaz("", dir, "", Rec(Of Type_Psp)("CodPsp", "P1", "CodNaz", "N4"), err), err)
        Dim qp As IEnumerable(Of psp) = Nothing
        Assert.True(R.QueryPsP(ddf, dir, "I", qp, err), err)
        ' P2 was never updated, so its Data_agg is "0", which maps to empty and gives
        ' "ANALISI|||"; it comes before VISITA (P1).
        Assert.Equal({"ANALISI|||", "VISITA|E4|N4|" & oggi}, qp.Select(Function(p) p.DexpSp & "|" & p.EsBuff & "|" & p.CodNaz & "|" & If(p.Data_agg = "0", "", p.Data_agg)))

        Crea(Of Type_Vspec)("VSPEC3.BTR", "0:CodVs")
        Inserisci(Rec(Of Type_Vspec)("CodVs", "V1"))
        ' For Vspec, the Esbuff value is carried in Esenzioni.
        Assert.True(N.UpdateVspecEsbuff("", dir, "", Rec(Of Type_Vspec)("CodVs", "V1", "Esenzioni", "E5"), err), err)
        Assert.True(N.UpdateVspecCodnaz("", dir, "", Rec(Of Type_Vspec)("CodVs", "V1", "codNaz", "N5"), err), err)
        Dim vs = Tutti(Of Type_Vspec)().Single()
        Assert.Equal({"E5", "N5", oggi.ToString()}, {S(vs.Esenzioni), S(vs.codNaz), vs.Data_agg.ToString()})

        Crea(Of Type_tabriabil)("RIABIL2.BTR", "0:cod")
        Inserisci(Rec(Of Type_tabriabil)("cod", "R1"))
        ' Riabil has only an Esbuff update, and that update still stamps data_agg.
        Assert.True(N.UpdateTabriabilEsbuff("", dir, "", Rec(Of Type_tabriabil)("cod", "R1", "esbuff", "E6"), err), err)
        Dim ri = Tutti(Of Type_tabriabil)().Single()
        Assert.Equal({"E6", oggi.ToString()}, {S(ri.esbuff), ri.data_agg.ToString()})
    End Sub

    <Fact>
    Public Sub Update_per_scansione_e_Delete()
        Crea(Of Type_pvarie)("PVARIE.BTR", "0:nome")
        Inserisci(Rec(Of Type_pvarie)("nome", "ECG", "tipo1", "A"), Rec(Of Type_pvarie)("nome", "RX", "tipo1", "A"))
        ' The record is found by nome RX, and tipo1 and nomes1 take the new values.
        Assert.True(N.UpdatePvarieTipoNomes("", dir, "", Rec(Of Type_pvarie)("nome", "RX", "tipo1", "B", "nomes1", "TORACE"), err), err)
        ' Only nome is set, and that is enough to find and delete ECG.
        Assert.True(N.DeletePvarieTipoNomes("", dir, "", Rec(Of Type_pvarie)("nome", "ECG"), err), err)
        Dim pv = Tutti(Of Type_pvarie)().Single()
        Assert.Equal({"RX", "B", "TORACE"}, {S(pv.nome), S(pv.tipo1), S(pv.nomes1)})
        ' Deleting ECG a second time fails with status 4, and err is prefixed with the function
        ' name.
        Assert.False(N.DeletePvarieTipoNomes("", dir, "", Rec(Of Type_pvarie)("nome", "ECG"), err))
        Assert.Equal("DeletePvarieTipoNomes: Errore BTRIEVE: Error  4, Key value not found", err)

        Crea(Of Type_tabcert)("TABCERT.TAB", "0:codcert")
        Inserisci(Rec(Of Type_tabcert)("codcert", 1, "dexCert", "CERTIFICATO"), Rec(Of Type_tabcert)("codcert", 2, "dexCert", "MALATTIA"))
        ' The record for codcert 2 gets modulo MOD2 and reads back with dexCert MALATTIA, although
        ' the value passed has a leading space; codcert 1 is untouched.
        Assert.True(N.UpdateTabcert("", dir, "", Rec(Of Type_tabcert)("codcert", 2, "dexCert", " MALATTIA", "modulo", "MOD2"), err), err)
        Assert.Equal({"CERTIFICATO|", "MALATTIA|MOD2"}, Tutti(Of Type_tabcert)().Select(Function(t) S(t.dexCert) & "|" & S(t.modulo)))

        Crea(Of Type_tabmal)("TABMAL.TAB", "0:codmal")
        Inserisci(Rec(Of Type_tabmal)("codmal", "250", "dexmal", "DIABETE"))
        ' Both dexmal and apparato are replaced on the record found by codmal 250.
        Assert.True(N.UpdateTabmalCodmal("", dir, "", Rec(Of Type_tabmal)("codmal", "250", "dexmal", "DIABETE MELLITO", "apparato", 3), err), err)
        Dim tm = Tutti(Of Type_tabmal)().Single()
        Assert.Equal({"DIABETE MELLITO", "3"}, {S(tm.dexmal), tm.apparato.ToString()})

        Crea(Of Type_diario)("DIARIONT.BTR", "0:np")
        Inserisci(Rec(Of Type_diario)("np", 1, "codcli", 5), Rec(Of Type_diario)("np", 2, "codcli", 5))
        ' Only np 1 is removed; np 2, with the same codcli, remains.
        Assert.True(N.DeleteDiarioDaNp("", dir, "", 1, err), err)
        Assert.Equal(2, Tutti(Of Type_diario)().Single().np)

        ' A single key made of two segments, codcli then datavs.
        Crea(Of Type_vsdom2)("VSDOM2.BTR", "0:codcli+datavs")
        Inserisci(Rec(Of Type_vsdom2)("codcli", 5, "datavs", 45000.0), Rec(Of Type_vsdom2)("codcli", 5, "datavs", 45001.0))
        ' Both parts select the record, so only the 45001 one remains.
        Assert.True(N.DeleteVsdomDaCodcliEdatavsNativo("", dir, "", 5, 45000.0, err), err)
        Assert.Equal(45001.0, Tutti(Of Type_vsdom2)().Single().datavs)
    End Sub

    <Fact>
    Public Sub Is_arc01_e_Is_arc05_inserite_aggiornate_e_cercate()
        Crea(Of Type_Is_arc01)("IS_ARC01.TAB", "0:codsiss")
        ' Inserted through the record layer with string values; S1 gets data_fine "0" and S2 gets
        ' none.
        Assert.True(R.InsertIs_arc01(ddf, dir, "", New is_arc01 With {.codsiss = "S1", .descrizione = "VISITA", .data_fine = "0"}, err), err)
        Assert.True(R.InsertIs_arc01(ddf, dir, "", New is_arc01 With {.codsiss = "S2", .descrizione = "ECG"}, err), err)
        ' The native updates find S1 by code and set data_fine, then nomenclatore.
        Assert.True(N.UpdateIs_arc01DatafineNativo("", dir, "", "S1", 45291.0, err), err)
        Assert.True(N.UpdateIs_arc01NomenclatoreNativo("", dir, "", "S1", "89.7", err), err)
        Dim q As IEnumerable(Of is_arc01) = Nothing
        Assert.True(R.QueryIs_arc01(ddf, dir, "", q, err), err)
        ' Key 0 is codsiss, so S1 comes before S2.
        Assert.Equal({"S1", "S2"}, q.Select(Function(i) i.codsiss))
        Dim tavole As List(Of String) = Nothing
        Assert.True(Garrinix.Btrieve.General.LeggiTavoleDaDDF(ddf, tavole, err), err)
        ' Nine: the eight tables built by Tavola plus is_arc05.
        Assert.Equal(9, tavole.Count)
        ' The code with surrounding spaces still finds S1.
        Assert.True(R.QueryIs_arc01WhereCodsiss(ddf, dir, "", " S1 ", q, err), err)
        ' data_agg is expected to be ten days before today, not today as in the Update test above.
        Assert.Equal({"VISITA", "45291", "89.7", (Now.Date.ToOADate() - 10).ToString()}, {q.Single().descrizione, q.Single().data_fine, q.Single().nomenclatore, q.Single().data_agg})

        ' Written by hand because is_arc05 has no record class: 35-byte records, and key 0 is one
        ' string segment at offset 17, length 16, which the DDF gives to codsiss.
        CreaSpec("IS_ARC05.TAB", "35;0:17:16:string")
        Assert.True(R.InsertIs_arc05(ddf, dir, "", New is_arc05 With {.tpoiatros = "M", .codiatros = "C1", .codsiss = "S2"}, err), err)
        Assert.True(R.InsertIs_arc05(ddf, dir, "", New is_arc05 With {.tpoiatros = "P", .codiatros = "C1", .codsiss = "S1"}, err), err)
        Dim q5 As IEnumerable(Of is_arc05) = Nothing
        ' The records were inserted as S2 then S1, and reading in key 0 order gives S1, S2.
        Assert.True(R.QueryIs_arc05(ddf, dir, "", q5, err), err)
        Assert.Equal({"S1", "S2"}, q5.Select(Function(i) i.codsiss))
        Assert.True(R.QueryIs_arc05WhereCodsiss(ddf, dir, "", "S2", q5, err), err)
        Assert.Equal("M", q5.Single().tpoiatros)
        ' The lookup is by tpoiatros and codiatros together: P with C1 picks S1, while M with C1
        ' belongs to S2.
        Assert.True(R.QueryIs_arc05WhereTipoiatrosCodiatros(ddf, dir, "", "P", "C1", q5, err), err)
        Assert.Equal("S1", q5.Single().codsiss)
    End Sub

    <Fact>
    Public Sub Esenzioni_aggiunte_cercate_e_aggiornate()
        Crea(Of Type_esenz)("ESENZ.BTR", "0:codcli")
        Inserisci(Rec(Of Type_esenz)("codcli", 5, "codst1", 1, "numEsTst1", "E01"))
        Dim m As String = Nothing
        ' codcli 5 already has an esenz record, so the exemption is added to it and m reports MOD.
        Assert.True(Esenzioni.AggiungiEsenzioneRedditoCodcli(ddf, dir, dir, "", "5", "E02", "2", "12", #12/31/2025#, m, err), err)
        Assert.Equal("MOD", m)
        ' codcli 6 has no record yet, so a new one is inserted and m reports INS.
        Assert.True(Esenzioni.AggiungiEsenzioneRedditoCodcli(ddf, dir, dir, "", "6", "E02", "2", "12", #12/31/2025#, m, err), err)
        Assert.Equal("INS", m)
        Dim q As IEnumerable(Of esenz) = Nothing
        Assert.True(Esenzioni.QueryEsenz(ddf, dir, q, err), err)
        Assert.Equal({"5", "6"}, q.Select(Function(e) e.codcli))
        Assert.True(Esenzioni.QueryEsenzCodcli(ddf, dir, "5", q, err), err)
        Dim e5 = q.Single()
        ' The first slot keeps E01 and the new exemption fills the second. Its date, 31 December
        ' 2025, is stored as the OLE number 46022: 45658 for 1 January 2025 plus 364 days.
        Assert.Equal({"E01", "2", "12", "E02", "46022"}, {e5.numEsTst1, e5.codst2, e5.numesst2, e5.numEsTst2, e5.datascst2})

        ' A native update replaces the fields of codcli 6's record with those given.
        Assert.True(N.UpdateEsenzNativo("", dir, "", Rec(Of Type_esenz)("codcli", 6, "codst1", 3, "numEsTst1", "E03"), err), err)
        Assert.True(Esenzioni.QueryEsenzCodcli(ddf, dir, "6", q, err), err)
        Assert.Equal({"3", "E03"}, {q.Single().codst1, q.Single().numEsTst1})

        Crea(Of Type_tabestat)("TBESSTAT.TAB", "0:numvoce")
        Inserisci(Rec(Of Type_tabestat)("numvoce", 1, "numes", 12, "codice", "E02"), Rec(Of Type_tabestat)("numvoce", 2, "numes", 13, "codice", "E01"))
        Dim qt As IEnumerable(Of tbEsStat) = Nothing
        Assert.True(Esenzioni.QueryTbEsStat(ddf, dir, "", qt, err), err)
        ' Returned in numvoce order: 1 (E02), then 2 (E01).
        Assert.Equal({"E02", "E01"}, qt.Select(Function(t) t.codice))
        Dim codst As String = Nothing, numesst As String = Nothing
        ' The code matches regardless of case and surrounding spaces: " e01 " finds E01, and codst
        ' and numesst come from its numvoce 2 and numes 13.
        Assert.True(Esenzioni.QueryTbEsStatPerCodiceEsenzione(ddf, dir, "", " e01 ", codst, numesst, err), err)
        Assert.Equal({"2", "13"}, {codst, numesst})
    End Sub

    <Fact>
    Public Sub Ricette_e_Prescrizioni()
        Crea(Of Type_ricette)("RICETTE.BTR", "0:nroRicetta")
        Inserisci(Rec(Of Type_ricette)("codcli", 5, "nroRicetta", "R2"), Rec(Of Type_ricette)("codcli", 6, "nroRicetta", "R1"))
        Dim q As IEnumerable(Of ricette) = Nothing
        Assert.True(Ricetta.QueryRicette(ddf, dir, q, err), err)
        ' Inserted as R2 then R1; with key 0 on nroRicetta, R1 comes back first.
        Assert.Equal({"R1", "R2"}, q.Select(Function(r) r.nroRicetta))
        Assert.True(Ricetta.QueryRicettaNroRicetta(ddf, dir, "R2", q, err), err)
        ' codcli comes back as text.
        Assert.Equal("5", q.Single().codcli)

        Crea(Of Type_prescriz)("PRESCRIZ.BTR", "0:NumPresc", "2:Codcli+Data")
        Inserisci(Rec(Of Type_prescriz)("NumPresc", 1, "Codcli", 6, "Data", 45000.0, "Dex", "TRIATEC"), Rec(Of Type_prescriz)("NumPresc", 2, "Codcli", 5, "Data", 45001.0, "Dex", "METFORAL"),
                  Rec(Of Type_prescriz)("NumPresc", 3, "Codcli", 5, "Data", 45000.0, "Dex", "GLUCOPHAGE"))
        Dim ds As DataSet = Nothing
        Assert.True(Prescrizione.QueryPrescriz(ddf, dir, ds, err), err)
        ' Rows follow key 2, Codcli then Data: codcli 5 on 45000 (3), then codcli 5 on 45001 (2),
        ' then codcli 6 (1).
        Assert.Equal({"3|5|GLUCOPHAGE", "2|5|METFORAL", "1|6|TRIATEC"}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("NumPresc") & "|" & r("Codcli") & "|" & r("Dex")))
    End Sub

    <Fact>
    Public Sub Conversioni_ToMSSQL_e_FromMSSQL()
        ' ToMSSQL returns plain strings and numbers: cognome comes out as "ROSSI" and datan as
        ' 29221.
        Dim m = Rec(Of Type_anagpaz)("codcli", 9, "cognome", "ROSSI", "codfis", "RSSMRA80A01H501U", "datan", 29221.0).ToMSSQL()
        Assert.Equal({"9", "ROSSI", "RSSMRA80A01H501U", "29221"}, {m.codcli.ToString(), m.cognome, m.codfis, m.datan.ToString()})
        m.cognome = "BIANCHI"
        Dim a As New Type_anagpaz
        ' FromMSSQL writes into the record's own fixed-length char arrays, so the changed surname
        ' comes through and cognome keeps length 30.
        a.FromMSSQL(m)
        Assert.Equal({"9", "BIANCHI", "RSSMRA80A01H501U"}, {a.codcli.ToString(), S(a.cognome), S(a.codfis)})
        Assert.Equal(30, a.cognome.Length)
    End Sub

End Class
