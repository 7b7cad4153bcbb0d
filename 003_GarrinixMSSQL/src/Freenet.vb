' Reads patient registry rows and exemption rows from the database chosen by idGarrinixBTR and
' returns them as a list of anagpaz objects or as XML strings. Each public method calls
' SetBTRConnection before using modelBTR. On failure it returns False, puts the exception text
' (plus any inner exception text) in errore and passes it to ScriviLog. The codcli returned by
' QueryAnagpazXmlDacodfis is the key that QueryEsenzioniXmlDacodcli filters on. The exemption XML
' is built by private helpers that each append esenzione elements to one shared root element;
' their lookup failures are thrown and caught by the public method.
Partial Public Class Freenet
    Inherits BTR

#Region "QUERY"
    'Query generico su tabella anagpaz, ritorna lista di oggetti anagpaz
    Public Function QueryAnagpazDacognomeEnomeEcodfisEcodreg(ByVal idGarrinixBTR As String, ByVal cognome As String, ByVal nome As String, ByVal codfis As String, ByVal codreg As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        Try
            ' Selects the connection by id before modelBTR is queried.
            SetBTRConnection(idGarrinixBTR)

            ' The select list and the cognome, nome and codfis expressions come from helpers, so
            ' the filters and the returned columns use the same field expressions. Rows whose
            ' codfis expression is empty or whose status is not empty are excluded.
            Dim query As String = "SELECT " _
                & campiAnagpazDecrypt() _
                & " FROM anagpaz WHERE " _
                & campoAnagpazCognomeDecrypt() & " LIKE {0} AND " _
                & campoAnagpazNomeDecrypt() & " LIKE {1}  AND " _
                & campoAnagpazCodfisDecrypt() & " LIKE {2}  AND " _
                & campoAnagpazCodfisDecrypt() & " <> ''  AND status = ''  AND codreg LIKE {3}  ORDER BY cognome ASC, Nome ASC, codfis ASC, codreg ASC"
            ' ExecuteStoreQuery binds the four values to {0}..{3} as parameters. Each value is
            ' trimmed and gets a trailing % so it works as a prefix match. For example, " rossi "
            ' becomes "ROSSI%". codreg is not upper-cased. Empty inputs become "%" and match every
            ' row that passes the other filters.
            Anagpazs = modelBTR.ExecuteStoreQuery(Of anagpaz)(query, Trim(cognome).ToUpper + "%", Trim(nome).ToUpper + "%", Trim(codfis).ToUpper + "%", Trim(codreg) + "%").ToList()
            Return True
        Catch ex As Exception
            ' The message is built only in this branch; on success errore keeps the caller's
            ' value.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore += " " & ex.InnerException.Message
            End If
            ScriviLog("QueryAnagpazDacognomeEnomeEcodfisEcodreg: " & errore)
        End Try
        Return False
    End Function

    Public Function QueryAnagpazXmlDacodfis(ByVal idGarrinixBTR As String, ByVal codfis As String, ByRef outputXML As String, ByRef anagpazCodcli As Integer, ByRef errore As String) As Boolean
        Dim miaAnagpaz As anagpaz
        Try
            SetBTRConnection(idGarrinixBTR)

            ' Both outputs are reset first, so a miss leaves codcli 0 and an empty XML string.
            anagpazCodcli = 0
            outputXML = ""

            Dim ns As XNamespace = XNamespace.Get("")
            Dim anagraficaElement As XElement = New XElement(ns.GetName("anagrafica"))
            Dim outputXel As XElement = anagraficaElement
            Dim elements As XElement


            ' Exact match on the trimmed fiscal code; FirstOrDefault keeps only the first row if
            ' several match.
            Dim query As String = "Select " & campiAnagpazDecrypt() & " from anagpaz where " & campoAnagpazCodfisDecrypt() & " = {0} "

            'ricerca su codice fiscale
            miaAnagpaz = modelBTR.ExecuteStoreQuery(Of anagpaz)(query, Trim(codfis)).FirstOrDefault()

            ' With no matching row the method falls through to return False without setting
            ' errore. Callers can tell this case from an error by errore being unchanged.
            If (miaAnagpaz IsNot Nothing) Then
                anagpazCodcli = miaAnagpaz.codcli

                ' idcartella and codicefiscale both carry the fiscal code.
                outputXel.Add(New XElement(ns.GetName("idcartella"), btrTrim(miaAnagpaz.codfis)))
                outputXel.Add(New XElement(ns.GetName("codicefiscale"), btrTrim(miaAnagpaz.codfis)))
                outputXel.Add(New XElement(ns.GetName("tessera"), btrTrim(miaAnagpaz.codreg)))
                outputXel.Add(New XElement(ns.GetName("cognome"), btrTrim(miaAnagpaz.cognome)))
                outputXel.Add(New XElement(ns.GetName("nome"), btrTrim(miaAnagpaz.Nome)))
                outputXel.Add(New XElement(ns.GetName("sesso"), btrTrim(miaAnagpaz.sesso)))
                ' datan holds an OLE Automation day number; FromOADate turns it into a date
                ' written as yyyyMMdd. A missing value, zero or a negative value gives an empty
                ' element instead of a date.
                outputXel.Add(New XElement(ns.GetName("datanascita"), If(miaAnagpaz.datan.HasValue AndAlso miaAnagpaz.datan.Value > 0, Date.FromOADate(miaAnagpaz.datan.Value).ToString("yyyyMMdd"), "")))
                outputXel.Add(New XElement(ns.GetName("comunenascita"), btrTrim(miaAnagpaz.luogon)))
                ' provincianascita, tipoassistito and note are always written empty, so the
                ' element set stays the same for every patient.
                outputXel.Add(New XElement(ns.GetName("provincianascita"), ""))
                ' Domicilio comes from the plain address fields, residenza from the domus-prefixed
                ' ones.
                outputXel.Add(New XElement(ns.GetName("indirizzodomicilio"), btrTrim(miaAnagpaz.vianum)))
                outputXel.Add(New XElement(ns.GetName("comunedomicilio"), btrTrim(miaAnagpaz.citta)))
                outputXel.Add(New XElement(ns.GetName("provinciadomicilio"), btrTrim(miaAnagpaz.pv)))
                outputXel.Add(New XElement(ns.GetName("capdomicilio"), btrTrim(miaAnagpaz.cap)))
                outputXel.Add(New XElement(ns.GetName("indirizzoresidenza"), btrTrim(miaAnagpaz.domusvianum)))
                outputXel.Add(New XElement(ns.GetName("comuneresidenza"), btrTrim(miaAnagpaz.domuscitta)))
                outputXel.Add(New XElement(ns.GetName("provinciaresidenza"), btrTrim(miaAnagpaz.domuspv)))
                outputXel.Add(New XElement(ns.GetName("capresidenza"), btrTrim(miaAnagpaz.domuscap)))
                outputXel.Add(New XElement(ns.GetName("aslappartenenza"), btrTrim(miaAnagpaz.domusuls)))
                outputXel.Add(New XElement(ns.GetName("aslassistenza"), btrTrim(miaAnagpaz.uls)))
                outputXel.Add(New XElement(ns.GetName("grupposang"), btrTrim(miaAnagpaz.gruppos)))
                outputXel.Add(New XElement(ns.GetName("fattorerh"), btrTrim(miaAnagpaz.rh)))
                outputXel.Add(New XElement(ns.GetName("telefono"), btrTrim(miaAnagpaz.tel1)))
                outputXel.Add(New XElement(ns.GetName("inizioassistenza"), If(miaAnagpaz.datas.HasValue AndAlso miaAnagpaz.datas.Value > 0, Date.FromOADate(miaAnagpaz.datas.Value).ToString("yyyyMMdd"), "")))
                outputXel.Add(New XElement(ns.GetName("fineassistenza"), If(miaAnagpaz.datar.HasValue AndAlso miaAnagpaz.datar.Value > 0, Date.FromOADate(miaAnagpaz.datar.Value).ToString("yyyyMMdd"), "")))
                outputXel.Add(New XElement(ns.GetName("tipoassistito"), ""))
                outputXel.Add(New XElement(ns.GetName("note"), ""))
                elements = outputXel
                outputXML = elements.ToString()
                Return True
            End If

        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ScriviLog("QueryAnagpazXmlDacodfis: " & errore)
        End Try
        Return False
    End Function
#Region "Esenzioni"
    Public Function QueryEsenzioniXmlDacodcli(ByVal idGarrinixBTR As String, ByVal codcli As Integer, ByRef outputXML As String, ByRef errore As String) As Boolean
        Dim rowEsenzione As esenz
        Dim rowAltrEsenzione As altrEse

        Try
            SetBTRConnection(idGarrinixBTR)

            ' Cleared up front, so any exception leaves the caller with an empty string, not
            ' partial XML.
            outputXML = ""
            Dim ns As XNamespace = XNamespace.Get("")
            Dim esenzioniElement As XElement
            esenzioniElement = New XElement(ns.GetName("esenzioni"))
            Dim outputXel As XElement = esenzioniElement

            ' codcli is an Integer, so its text is only digits and an optional sign. Only the
            ' first matching row is used.
            Dim query As String = "Select * from esenz where codcli = " & codcli.ToString()
            rowEsenzione = modelBTR.ExecuteStoreQuery(Of esenz)(query).FirstOrDefault()
            If rowEsenzione IsNot Nothing Then
                ' The seven pathology slots are appended in order 1 to 7. Each CShort throws
                ' OverflowException for a value outside Short range, which ends the whole call in
                ' the catch below.
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numesticket1, CShort(rowEsenzione.codpat1), rowEsenzione.datasc1, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.nnumestick2, CShort(rowEsenzione.codpat2), rowEsenzione.datasc2, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numesticket3, CShort(rowEsenzione.codpat3), rowEsenzione.datasc3, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numestick4, CShort(rowEsenzione.codpat4), rowEsenzione.datasc4, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numestick5, CShort(rowEsenzione.codpat5), rowEsenzione.datasc5, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numesticket6, CShort(rowEsenzione.codpat6), rowEsenzione.datasc6, outputXel)
                QueryesenzXmlPatologiaDa1a7(idGarrinixBTR, rowEsenzione.numesticket7, CShort(rowEsenzione.codpat7), rowEsenzione.datasc7, outputXel)

                ' The three status slots follow the pathologies in the XML, then INAIL, pregnancy
                ' and the altrEse entries.
                QueryesenzXmlStatusDa1a3(idGarrinixBTR, rowEsenzione.numEsTst1, CShort(rowEsenzione.codst1), rowEsenzione.datascst1, outputXel)
                QueryesenzXmlStatusDa1a3(idGarrinixBTR, rowEsenzione.numEsTst2, CShort(rowEsenzione.codst2), rowEsenzione.datascst2, outputXel)
                QueryesenzXmlStatusDa1a3(idGarrinixBTR, rowEsenzione.numEsTst3, CShort(rowEsenzione.codst3), rowEsenzione.datascst3, outputXel)

                'Esenzione INAIL-infortunio
                If rowEsenzione.dataScINAIL > 0 Then
                    ' INAIL is written with fixed code and description and no lookup, and only
                    ' when its expiry day number is positive.
                    outputXel.Add(New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), "INAIL"), New XElement(ns.GetName("descrizioneesenzione"), "Infortunio"), New XElement(ns.GetName("datascadenza"), Date.FromOADate(rowEsenzione.dataScINAIL).ToString("yyyyMMdd"))))
                End If


                If rowEsenzione.dataScGravidanza > 0 Then
                    Dim codgg As String
                    ' Risk takes precedence over an uncertain date. "S" or "s" on cgravarischio
                    ' gives 450. Otherwise "S" on cgravdtincerta gives 490. Anything else gives
                    ' 400.
                    If rowEsenzione.cgravarischio.ToUpper = "S" Then
                        codgg = "450"
                    Else
                        If rowEsenzione.cgravdtincerta.ToUpper = "S" Then
                            codgg = "490"
                        Else
                            codgg = "400"
                        End If
                    End If
                    outputXel.Add(New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), codgg), New XElement(ns.GetName("descrizioneesenzione"), "Gravidanza"), New XElement(ns.GetName("datascadenza"), Date.FromOADate(rowEsenzione.dataScGravidanza).ToString("yyyyMMdd"))))
                End If

            End If

            ' The altrEse lookup runs even when no esenz row exists, so a patient may have only
            ' these entries or none.
            query = "Select * from altrEse where codcli = " & codcli.ToString()
            rowAltrEsenzione = modelBTR.ExecuteStoreQuery(Of altrEse)(query).FirstOrDefault()
            If rowAltrEsenzione IsNot Nothing Then
                QueryAltreseXmlRareDa0a1(idGarrinixBTR, rowAltrEsenzione.NesTicket0, rowAltrEsenzione.codEse0, rowAltrEsenzione.dataSc0, outputXel)
                QueryAltreseXmlRareDa0a1(idGarrinixBTR, rowAltrEsenzione.NesTicket1, rowAltrEsenzione.codEse1, rowAltrEsenzione.dataSc1, outputXel)
            End If
            Dim elements As XElement
            elements = outputXel
            ' With no rows at all the result is an empty esenzioni element, and the method still
            ' returns True.
            outputXML = elements.ToString
            Return True
        Catch ex As Exception
            ' Unlike the other methods, the method name is part of errore itself, not only of the
            ' log line.
            errore = "QueryEsenzioniXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ScriviLog(errore)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Appends one pathology exemption for a ticket/code pair. Empty tickets and code 0 are
    ''' skipped. Tickets longer than 3 characters are cut, so "048A" becomes "048". Entries whose
    ''' expiry is set and already past are dropped.
    ''' </summary>
    Private Sub QueryesenzXmlPatologiaDa1a7(ByVal idGarrinixBTR As String, ByVal numesticket As String, ByVal codpat As Short, ByVal datasc As Double, ByRef outputXel As XElement)
        Dim datom As String
        Dim miaAltrEse As XElement
        Dim rowPato As tabespat
        Dim exit_function As Boolean
        Dim messaggio As String

        exit_function = False

        'patologia
        Dim ns As XNamespace = XNamespace.Get("")

        datom = btrTrim(numesticket)

        ' VB string comparison treats Nothing and "" as equal, so both count as an empty slot.
        If datom = Nothing Or codpat = 0 Then
            exit_function = True
        End If

        If exit_function = False Then
            If datom.Length > 3 Then
                miaAltrEse = New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), datom.Substring(0, 3)))
            Else
                miaAltrEse = New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), datom))
            End If

            ' A failed description lookup is rethrown so the caller's catch aborts the whole
            ' exemption list.
            If Not QuerytabespatDaNumvoce(idGarrinixBTR, codpat, rowPato, messaggio) Then
                Throw New Exception(messaggio)
            End If

            miaAltrEse.Add(New XElement(ns.GetName("descrizioneesenzione"), btrTrim(rowPato.dexEsenz)))

            ' A zero day number means no expiry and gives an empty datascadenza.
            miaAltrEse.Add(New XElement(ns.GetName("datascadenza"), If(datasc = Nothing = True, "", Date.FromOADate(datasc).ToString("yyyyMMdd"))))

            ' A zero date always keeps the entry. Otherwise the entry is added only if it expires
            ' today or later, compared by date with no time of day.
            If datasc = Nothing Or Date.FromOADate(datasc) >= Now.Date Then
                outputXel.Add(miaAltrEse)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the pathology helper, but the description comes from the status table and the
    ''' code is cut to 4 characters ("E0123" becomes "E012").
    ''' </summary>
    Private Sub QueryesenzXmlStatusDa1a3(ByVal idGarrinixBTR As String, ByVal numesticket As String, ByVal codstat As Short, ByVal datasc As Double, ByRef outputXel As XElement)
        Dim datom As String
        Dim miaAltrEse As XElement
        Dim rowStat As tabestat
        Dim exit_function As Boolean
        Dim messaggio As String

        exit_function = False

        Dim ns As XNamespace = XNamespace.Get("")

        datom = btrTrim(numesticket)

        If datom = Nothing Or codstat = 0 Then
            exit_function = True
        End If

        If exit_function = False Then
            If datom.Length > 4 Then
                miaAltrEse = New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), datom.Substring(0, 4)))
            Else
                miaAltrEse = New XElement(ns.GetName("esenzione"), New XElement(ns.GetName("codiceesenzione"), datom))
            End If
            ' rowStat is read only after a successful lookup; on failure the message is thrown to
            ' the public method.
            If Not QueryTabestatDaNumvoce(idGarrinixBTR, codstat, rowStat, messaggio) Then
                Throw New Exception(messaggio)
            End If
            miaAltrEse.Add(New XElement(ns.GetName("descrizioneesenzione"), btrTrim(rowStat.dex)))

            miaAltrEse.Add(New XElement(ns.GetName("datascadenza"), If(datasc = Nothing = True, "", Date.FromOADate(datasc).ToString("yyyyMMdd"))))

            ' Past-expiry status exemptions are left out, while a zero expiry keeps the entry.
            If datasc = Nothing Or Date.FromOADate(datasc) >= Now.Date Then
                outputXel.Add(miaAltrEse)
            End If
        End If
    End Sub
#End Region

#End Region

End Class
