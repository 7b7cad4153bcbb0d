Partial Public Class Freenet
    Inherits BTR

    ''' <summary>
    ''' Estrae una serie di misure riferite a un determinato paziente individuato con in codice cliente garrinix.
    ''' </summary>
    ''' <param name="idGarrinixBTR">codice di collegamento fornito da Garrinix</param>
    ''' <param name="passaAbdf">password di collegamento</param>
    ''' <param name="codcli">Codice cliente garrinix</param>
    ''' <param name="outputXML">misure in formato XML</param>
    ''' <param name="errore">errore riscontrato in fase di ricerca</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function QueryMisureXmlDacodcli(ByVal idGarrinixBTR As String, ByVal passaAbdf As String, codcli As Integer,
                                           ByRef outputXML As String, ByRef errore As String) As Boolean
        ' Opens the connection chosen by idGarrinixBTR, then loads every misure row for codcli and
        ' writes one misura element per row under a single misure root. On success it returns True
        ' with outputXML filled in. On any failure it returns False, puts the message in errore
        ' and logs it; outputXML is cleared only after SetBTRConnection returns, so a failure
        ' there leaves the caller's value untouched.
        Try
            SetBTRConnection(idGarrinixBTR)
            outputXML = ""
            Dim ns As XNamespace = XNamespace.Get("")
            Dim nsmisure As XName = ns.GetName("misure")
            Dim nsmisura As XName = ns.GetName("misura")
            Dim nsdata As XName = ns.GetName("data")
            Dim nspesokg As XName = ns.GetName("pesokg")
            Dim nsaltezzacm As XName = ns.GetName("altezzacm")
            ' The emitted tag is the string passed to GetName, not what the variable name
            ' suggests: nsvitacm yields <pmin>, nspressioneminima yields <pmax> and
            ' nspressionemassima yields <cvitacm>.
            Dim ncscc As XName = ns.GetName("cccm")
            Dim nsvitacm As XName = ns.GetName("pmin")
            Dim nspressioneminima As XName = ns.GetName("pmax")
            Dim nspressionemassima As XName = ns.GetName("cvitacm")
            Dim nsfreqcardiaca As XName = ns.GetName("freqcardiaca")
            Dim nsritmocardiaco As XName = ns.GetName("ritmocardiaco")

            Dim FrX As XElement
            Dim ftx As XElement
            Dim F As XElement
            Dim ft As XElement
            Dim fnx As XElement
            Dim qry As String
            Dim l As List(Of misure)
            FrX = New XElement(nsmisure)
            F = FrX
            ' codcli is an Integer, so the text added to the SQL holds only digits and an optional
            ' minus sign. A patient with no rows gives an empty <misure/> root and still returns
            ' True.
            qry = "Select * from misure where codcli = " & codcli.ToString
            ' ExecuteStoreQuery maps the columns of the raw SQL result onto misure objects, and
            ' ToList runs the query once before the loop starts.
            l = modelBTR.ExecuteStoreQuery(Of misure)(qry).ToList
            For Each ff As misure In l
                ftx = New XElement(nsmisura)
                ft = ftx
                ' datam is read as an OLE Automation date and written as yyyyMMdd. A zero value
                ' becomes an empty element.
                ft.Add(New XElement(nsdata, IIf(ff.datam <> 0, Date.FromOADate(ff.datam).ToString("yyyyMMdd"), "")))
                ' This pattern repeats for each numeric field: a value of 0 is written as an empty
                ' element, so a real zero cannot be told apart from a missing value.
                ft.Add(New XElement(nspesokg, IIf(ff.peso <> 0, ff.peso.ToString, "")))
                ft.Add(New XElement(nsaltezzacm, IIf(ff.altezza <> 0, ff.altezza.ToString, "")))
                ' The cccm element is always written empty. No field of the row feeds it.
                ft.Add(New XElement(ncscc, ""))
                ' pmin goes into <pmin>, pmax into <pmax> and vita into <cvitacm>.
                ft.Add(New XElement(nsvitacm, IIf(ff.pmin <> 0, ff.pmin.ToString, "")))
                ft.Add(New XElement(nspressioneminima, IIf(ff.pmax <> 0, ff.pmax.ToString, "")))
                ft.Add(New XElement(nspressionemassima, IIf(ff.vita <> 0, ff.vita.ToString, "")))
                ft.Add(New XElement(nsfreqcardiaca, IIf(ff.fc <> 0, ff.fc.ToString, "")))
                ' The ritmo value is written after btrTrim, so a result of "" gives an empty
                ' element.
                ft.Add(New XElement(nsritmocardiaco, IIf(btrTrim(ff.ritmo) <> "", btrTrim(ff.ritmo), "")))
                fnx = ft
                F.Add(fnx)
            Next
            outputXML = FrX.ToString
            Return True
        Catch ex As Exception
            ' Only one level of InnerException is added to the message.
            errore = "QueryMisureXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            ScriviLog(errore)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Salva un insieme di problemi clinici, presenti in un XML (inputXML).
    ''' Il formato del diario è definito nella documentazione (capitolo xml import/export)
    ''' </summary>
    ''' <param name="inputXML">problema/i da salvare in formato XML</param>
    ''' <param name="outputXML">XML di ritorno con l'esito delle chiamate</param>
    ''' <param name="errore">errore generico da comunicare all'esterno a fronte di unecezione</param>
    ''' <returns></returns>
    Public Function SalvaProblemiDaXml(ByVal idGarrinixBTR As String, ByVal passaAbdf As String, ByVal codcli As Integer,
                                       ByRef inputXML As String, ByRef outputXML As String, ByRef errore As String) As Boolean

        Dim ed As XElement
        Dim ed1 As XElement
        Dim F As XElement
        Dim ft As XElement

        Dim esito As String
        Dim errorecodice As String
        Dim erroredescrizione As String
        Try
            ' Each problema element in inputXML is inserted as its own problemi row and saved with
            ' its own SaveChanges. A matching result element with esito OK or KO is written in
            ' input order. A bad item only marks its own result KO. Only a failure outside the
            ' per-item block, such as a connection or parse error, makes the method return False.
            SetBTRConnection(idGarrinixBTR)

            outputXML = ""
            ' Input that is not well-formed XML throws here and reaches the outer Catch, so no
            ' per-item results are produced.
            ed = XElement.Parse(inputXML)
            Dim ns As XNamespace = XNamespace.Get("")
            Dim nsProblemi As XName = ns.GetName("problemi")
            Dim nsProblema As XName = ns.GetName("problema")

            Dim nsEsito As XName = ns.GetName("esito")
            Dim nsErroreCodice As XName = ns.GetName("errorecodice")
            Dim nsErroreDescrizione As XName = ns.GetName("erroredescrizione")

            Dim DiX As XElement

            ' F keeps a reference to the root because DiX is reassigned to each result element
            ' inside the loop.
            DiX = New XElement(nsProblemi)
            F = DiX
            ' Descendants finds problema elements at any depth, and the name of the root element
            ' is not checked. If nothing matches, the output is an empty <problemi/>.
            For Each ed1 In ed.Descendants("problema")
                Try
                    ' Element names are case-sensitive here. This method reads codiceICD9, while
                    ' the diary method reads codiceicd9.
                    Dim codiceICD9 As String = ReadElementSafe(ed1, "codiceICD9")
                    Dim dataInizio As String = ReadElementSafe(ed1, "datainizio")
                    Dim dataFine As String = ReadElementSafe(ed1, "datafine")
                    Dim descrizione As String = ReadElementSafe(ed1, "descrizione")

                    ' At least one of code or description is required. When only the description
                    ' is present, the code is stored as the literal XXXXXXX.
                    If codiceICD9 = "" And descrizione = "" Then
                        Throw New Exception("Impossibile inserire un problema senza descrizione e codice")
                    Else
                        If codiceICD9 = "" Then codiceICD9 = "XXXXXXX"
                    End If

                    If dataInizio = "" Then dataInizio = Now.ToString("yyyyMMdd")
                    ' The date must be yyyyMMdd: characters 0–3 are the year, 4–5 the month and
                    ' 6–7 the day. Text shorter than 8 characters, non-digits or an impossible day
                    ' throws and marks only this item KO.
                    Dim d As New Date(CInt(dataInizio.Substring(0, 4)), CInt(dataInizio.Substring(4, 2)), CInt(dataInizio.Substring(6, 2)))
                    ' d has no time part, so the stored OADate is a whole number of days.
                    Dim DTD As Double = d.ToOADate
                    Dim res As Integer
                    Dim stat As String = "A"
                    ' datafine sets only the status and is not stored. Since d2 is midnight and
                    ' Now includes the time, a datafine of today already counts as past and gives
                    ' R. A future datafine keeps A.
                    If dataFine <> "" Then
                        Dim d2 As New Date(CInt(dataFine.Substring(0, 4)), CInt(dataFine.Substring(4, 2)), CInt(dataFine.Substring(6, 2)))
                        If d2 < Now Then
                            stat = "R"
                        End If
                    End If

                    Dim dz As New problemi
                    dz.codcli = codcli
                    dz.dataA = DTD
                    dz.dexDiagnosi = descrizione
                    dz.diagnosi = codiceICD9
                    dz.status = stat
                    modelBTR.problemis.AddObject(dz)
                    Try
                        res = modelBTR.SaveChanges
                    Catch
                        ' Detaching the failed entity removes it from the context, so the
                        ' SaveChanges of a later item does not try to insert it again.
                        modelBTR.Detach(dz)
                        Throw
                    End Try

                    ' SaveChanges returns the number of entries it wrote, so any count other than
                    ' 1 means something other than this single insert was saved.
                    If res <> 1 Then
                        Throw New Exception("ERRORE: in inserimento record. Il conteggio dei record non corrisponde. (" & res.ToString & ")")
                    End If
                    esito = "OK"
                    errorecodice = ""
                    erroredescrizione = ""
                Catch ex As Exception
                    esito = "KO"
                    ' errorecodice is left empty on both the success and failure paths.
                    errorecodice = ""
                    erroredescrizione = ex.Message
                    If ex.InnerException IsNot Nothing Then erroredescrizione = erroredescrizione & " " & ex.InnerException.Message
                End Try
                ' Each result element carries esito, errorecodice and erroredescrizione in that
                ' order, one per input problema.
                DiX = New XElement(nsProblema)
                Dim ctx As XElement
                ctx = New XElement(nsEsito)
                ctx.Add(esito)
                DiX.Add(ctx)

                ctx = New XElement(nsErroreCodice)
                ctx.Add(errorecodice)
                DiX.Add(ctx)

                ctx = New XElement(nsErroreDescrizione)
                ctx.Add(erroredescrizione)
                DiX.Add(ctx)

                Dim fnx As XElement
                fnx = DiX
                F.Add(fnx)
            Next

            outputXML = F.ToString
            Return True
        Catch ex As Exception
            ' The prefix used here is SalvaProblemiXmlDacodcli, and it is the text that appears in
            ' errore and the log.
            errore = "SalvaProblemiXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            ScriviLog(errore)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Salva un insieme voci del diario clinico, presenti in un XML (inputXML).
    ''' Il formato del diario è definito nella documentazione (capitolo xml import/export)
    ''' </summary>
    ''' <param name="inputXML">diario clinico da salvare in formato XML</param>
    ''' <param name="outputXML">XML di ritorno con l'esito delle chiamate</param>
    ''' <param name="errore">errore generico da comunicare all'esterno a fronte di unecezione</param>
    ''' <returns></returns>
    Public Function SalvaDiarioclinicoDaXml(ByVal idGarrinixBTR As String, ByVal passaAbdf As String, ByVal codcli As Integer,
                                            ByRef inputXML As String, ByRef outputXML As String, ByRef errore As String) As Boolean

        Dim ed As XElement
        Dim ed1 As XElement
        Dim F As XElement
        Dim ft As XElement

        Dim esito As String
        Dim errorecodice As String
        Dim erroredescrizione As String

        Try
            ' This follows the same per-item flow as SalvaProblemiDaXml, but it reads diario
            ' elements, inserts diario rows and writes results under a diarioclinico root.
            SetBTRConnection(idGarrinixBTR)
            outputXML = ""
            ed = XElement.Parse(inputXML)
            Dim ns As XNamespace = XNamespace.Get("")
            Dim nsDiario As XName = ns.GetName("diarioclinico")
            Dim nsVoceDiario As XName = ns.GetName("diario")
            Dim nsEsito As XName = ns.GetName("esito")
            Dim nsErroreCodice As XName = ns.GetName("errorecodice")
            Dim nsErroreDescrizione As XName = ns.GetName("erroredescrizione")

            Dim DiX As XElement

            DiX = New XElement(nsDiario)
            F = DiX
            For Each ed1 In ed.Descendants("diario")
                Try
                    Dim tipo As String = ReadElementSafe(ed1, "tipo")
                    ' The lowercase codiceicd9 is required. An absent element gives an empty
                    ' diagnosi, which is stored as is.
                    Dim diagnosi As String = ReadElementSafe(ed1, "codiceicd9")
                    Dim data As String = ReadElementSafe(ed1, "data")
                    Dim commento As String = ReadElementSafe(ed1, "descrizione")

                    ' Only the description is required. The tipo value read above is not assigned
                    ' to the new row.
                    If commento = "" Then Throw New Exception("Impossibile inserire un voce di diario senza descrizione")
                    If data = "" Then data = Now.ToString("yyyyMMdd")
                    ' This uses the same yyyyMMdd slicing as the problems method, with today as
                    ' the default, and a malformed date marks only this entry KO.
                    Dim d As New Date(CInt(data.Substring(0, 4)), CInt(data.Substring(4, 2)), CInt(data.Substring(6, 2)))
                    Dim DTD As Double = d.ToOADate
                    Dim res As Integer

                    Dim zx As New diario
                    zx.codcli = codcli
                    zx.dataA = DTD
                    zx.diagnosi = diagnosi
                    zx.commento = commento
                    modelBTR.diarios.AddObject(zx)
                    Try
                        res = modelBTR.SaveChanges
                    Catch
                        ' Detaching on failure keeps the rejected entry from being resubmitted by
                        ' the next item's SaveChanges.
                        modelBTR.Detach(zx)
                        Throw
                    End Try

                    If res <> 1 Then
                        Throw New Exception("ERRORE: in inserimento record. Il conteggio dei record non corrisponde. (" & res.ToString & ")")
                    End If
                    esito = "OK"
                    errorecodice = ""
                    erroredescrizione = ""
                Catch ex As Exception
                    esito = "KO"
                    errorecodice = ""
                    erroredescrizione = ex.Message
                    If ex.InnerException IsNot Nothing Then erroredescrizione = erroredescrizione & " " & ex.InnerException.Message
                End Try
                ' DiX now holds the per-entry result, and the root stays reachable through F.
                DiX = New XElement(nsVoceDiario)
                Dim ctx As XElement
                ctx = New XElement(nsEsito)
                ctx.Add(esito)
                DiX.Add(ctx)

                ctx = New XElement(nsErroreCodice)
                ctx.Add(errorecodice)
                DiX.Add(ctx)

                ctx = New XElement(nsErroreDescrizione)
                ctx.Add(erroredescrizione)
                DiX.Add(ctx)

                Dim fnx As XElement
                fnx = DiX
                F.Add(fnx)
            Next

            outputXML = F.ToString
            Return True
        Catch ex As Exception
            ' Errors reaching this point are structural, such as a connection or parse failure,
            ' and not per-entry errors.
            errore = "SalvaDiarioclinicoDaXml: " & ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            ScriviLog(errore)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The text of el's child nome, or "" when el has no such child.
    ''' </summary>
    Private Function ReadElementSafe(ByVal el As XElement, ByVal nome As String) As String
        ' Element returns the first direct child with that exact, case-sensitive name in no
        ' namespace.
        Dim figlio As XElement = el.Element(nome)
        If figlio Is Nothing Then Return ""
        ' Value joins the text of all descendants, so a child that is present but empty also gives
        ' "", the same result as a missing child.
        Return figlio.Value
    End Function

End Class
