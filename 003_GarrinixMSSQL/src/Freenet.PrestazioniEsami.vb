' Builds the lab-exam part of the Freenet reply XML for a prescription. set_PrestazioneXelPerEsame
' takes a prescription, its esdat1 result row and an exam code, and reads the exam definition from
' EsLab. It then produces one prestazione element, which gets an analita child inside its lab
' element for each matching esdat2 result. Composite exams are expanded into their component codes
' before the esdat2 lookups. get_ListaCodiciEsDaReg separately flattens the sixty vetcodes fields
' of an esDaReg record into a compact list of codes.
Partial Public Class Freenet
    Inherits BTR

#Region "Reply"
    ''' <summary>
    ''' Namespace of the reply elements: the empty one, as everywhere else in the export.
    ''' </summary>
    Private Const namespace_DefaultReply As String = ""

#Region "Reply Acknowledgement"

#End Region

#Region "Reply Reperibilita"

#End Region

#Region "Reply Notifica"
#End Region


#End Region

#Region "Request"

#End Region

#Region "Metodi Privati"
    ''' <summary>
    ''' Gathers the sixty numbered code slots in order from 1 to 60, then drops the blank ones. If
    ''' only vetcodes1 and vetcodes3 hold values, the result has those two codes, in that order.
    ''' </summary>
    Private Function get_ListaCodiciEsDaReg(ByVal esdr As esDaReg) As List(Of String)

        Dim listaCodici As New List(Of String)

        ' Each slot is trimmed before it is stored, so a slot holding only spaces counts as blank
        ' in the filter below.
        listaCodici.Add(btrTrim(esdr.vetcodes1))
        listaCodici.Add(btrTrim(esdr.vetcodes2))
        listaCodici.Add(btrTrim(esdr.vetcodes3))
        listaCodici.Add(btrTrim(esdr.vetcodes4))
        listaCodici.Add(btrTrim(esdr.vetcodes5))
        listaCodici.Add(btrTrim(esdr.vetcodes6))
        listaCodici.Add(btrTrim(esdr.vetcodes7))
        listaCodici.Add(btrTrim(esdr.vetcodes8))
        listaCodici.Add(btrTrim(esdr.vetcodes9))
        listaCodici.Add(btrTrim(esdr.vetcodes10))
        listaCodici.Add(btrTrim(esdr.vetcodes11))
        listaCodici.Add(btrTrim(esdr.vetcodes12))
        listaCodici.Add(btrTrim(esdr.vetcodes13))
        listaCodici.Add(btrTrim(esdr.vetcodes14))
        listaCodici.Add(btrTrim(esdr.vetcodes15))
        listaCodici.Add(btrTrim(esdr.vetcodes16))
        listaCodici.Add(btrTrim(esdr.vetcodes17))
        listaCodici.Add(btrTrim(esdr.vetcodes18))
        listaCodici.Add(btrTrim(esdr.vetcodes19))
        listaCodici.Add(btrTrim(esdr.vetcodes20))
        listaCodici.Add(btrTrim(esdr.vetcodes21))
        listaCodici.Add(btrTrim(esdr.vetcodes22))
        listaCodici.Add(btrTrim(esdr.vetcodes23))
        listaCodici.Add(btrTrim(esdr.vetcodes24))
        listaCodici.Add(btrTrim(esdr.vetcodes25))
        listaCodici.Add(btrTrim(esdr.vetcodes26))
        listaCodici.Add(btrTrim(esdr.vetcodes27))
        listaCodici.Add(btrTrim(esdr.vetcodes28))
        listaCodici.Add(btrTrim(esdr.vetcodes29))
        listaCodici.Add(btrTrim(esdr.vetcodes30))
        listaCodici.Add(btrTrim(esdr.vetcodes31))
        listaCodici.Add(btrTrim(esdr.vetcodes32))
        listaCodici.Add(btrTrim(esdr.vetcodes33))
        listaCodici.Add(btrTrim(esdr.vetcodes34))
        listaCodici.Add(btrTrim(esdr.vetcodes35))
        listaCodici.Add(btrTrim(esdr.vetcodes36))
        listaCodici.Add(btrTrim(esdr.vetcodes37))
        listaCodici.Add(btrTrim(esdr.vetcodes38))
        listaCodici.Add(btrTrim(esdr.vetcodes39))
        listaCodici.Add(btrTrim(esdr.vetcodes40))
        listaCodici.Add(btrTrim(esdr.vetcodes41))
        listaCodici.Add(btrTrim(esdr.vetcodes42))
        listaCodici.Add(btrTrim(esdr.vetcodes43))
        listaCodici.Add(btrTrim(esdr.vetcodes44))
        listaCodici.Add(btrTrim(esdr.vetcodes45))
        listaCodici.Add(btrTrim(esdr.vetcodes46))
        listaCodici.Add(btrTrim(esdr.vetcodes47))
        listaCodici.Add(btrTrim(esdr.vetcodes48))
        listaCodici.Add(btrTrim(esdr.vetcodes49))
        listaCodici.Add(btrTrim(esdr.vetcodes50))
        listaCodici.Add(btrTrim(esdr.vetcodes51))
        listaCodici.Add(btrTrim(esdr.vetcodes52))
        listaCodici.Add(btrTrim(esdr.vetcodes53))
        listaCodici.Add(btrTrim(esdr.vetcodes54))
        listaCodici.Add(btrTrim(esdr.vetcodes55))
        listaCodici.Add(btrTrim(esdr.vetcodes56))
        listaCodici.Add(btrTrim(esdr.vetcodes57))
        listaCodici.Add(btrTrim(esdr.vetcodes58))
        listaCodici.Add(btrTrim(esdr.vetcodes59))
        listaCodici.Add(btrTrim(esdr.vetcodes60))

        Dim newLista As New List(Of String)

        ' In VB string comparison Nothing equals "", so a slot that comes back as Nothing is
        ' dropped just like an empty one.
        For Each element In listaCodici
            If element <> "" Then
                newLista.Add(element)
            End If
        Next

        Return newLista

    End Function

    ''' <summary>
    ''' Builds one "prestazione" element for the exam codiceGarrinix of prescription r. Returns
    ''' False only when an exception is caught, with the reason in errore. If the exam is not
    ''' found in EsLab it still returns True and leaves prestazioneXel as the caller passed it.
    ''' </summary>
    Private Function set_PrestazioneXelPerEsame(ByVal r As prescriz,
                                                ByVal resEsdat1 As esdat1,
                                                ByVal codiceGarrinix As String,
                                                ByRef prestazioneXel As XElement,
                                                ByRef errore As String
                                                ) As Boolean
        ' Starts as False and becomes True only after every step succeeds. Any exception therefore
        ' yields False.
        Dim stato As Boolean
        Try
            Dim xns As XNamespace = XNamespace.Get(namespace_DefaultReply)
            ' The names are created once per call and reused. xtipo serves both as the tipo
            ' element and as the tipo attribute on the code elements.
            Dim xprestazione As XName = XName.Get("prestazione", xns.ToString)
            Dim xtipo As XName = XName.Get("tipo", xns.ToString)
            Dim xdata As XName = XName.Get("data", xns.ToString)
            Dim xqta As XName = XName.Get("qta", xns.ToString)
            Dim xcodiceprestazione As XName = XName.Get("codiceprestazione", xns.ToString)
            Dim xdescrizione As XName = XName.Get("descrizione", xns.ToString)
            Dim xflagUBDP As XName = XName.Get("flagubdp", xns.ToString)
            Dim xcodiceEsenzione As XName = XName.Get("codiceesenzione", xns.ToString)
            Dim xcodiceicd9 As XName = XName.Get("codiceicd9", xns.ToString)
            Dim xdescrizioneDiagnosi As XName = XName.Get("descrizionediagnosi", xns.ToString)
            Dim xdatarisultato As XName = XName.Get("datarisultato", xns.ToString)
            Dim xrisultato As XName = XName.Get("risultato", xns.ToString)
            Dim xlab As XName = XName.Get("lab", xns.ToString)
            Dim xpatologico As XName = XName.Get("patologico", xns.ToString)
            Dim xnote As XName = XName.Get("note", xns.ToString)
            Dim xanalita As XName = XName.Get("analita", xns.ToString)
            Dim xcodice As XName = XName.Get("codice", xns.ToString)

            Dim vetcodes As String = "Select * from EsLab where CodEs={0}"
            ' {0} is passed as a query parameter holding codiceGarrinix. FirstOrDefault keeps only
            ' the first matching row, or Nothing when the exam is unknown.
            Dim rsEsLab = (From es In general.modelBTR.ExecuteStoreQuery(Of EsLab)(vetcodes, codiceGarrinix)).FirstOrDefault

            If rsEsLab IsNot Nothing Then
                Dim dexes As String = btrTrim(rsEsLab.DexEs)
                Dim codNaz As String = btrTrim(rsEsLab.CodNaz)
                Dim valore As String = ""
                Dim data As String = ""

                ' The result date and value are filled only for status "R" with a non-blank Esito.
                ' Otherwise datarisultato and risultato stay empty.
                If btrTrim(resEsdat1.Status) = "R" And btrTrim(resEsdat1.Esito) <> "" Then
                    ' Datareg is an OLE Automation date number. Zero means no date and gives an
                    ' empty string; any other value is formatted as eight digits, yyyyMMdd.
                    data = IIf(resEsdat1.Datareg <> 0,
                                    Date.FromOADate(resEsdat1.Datareg).ToString("yyyyMMdd"),
                                        "")
                    valore = btrTrim(resEsdat1.Esito)
                End If

                ' Assigning the ByRef parameter here is what hands the element back to the caller.
                ' Its child order fixes the layout of the reply. The lab element starts empty and
                ' receives the analita children below, while patologico and note are always empty.
                prestazioneXel = New XElement(xprestazione,
                                        New XElement(xtipo, "L"),
                                        New XElement(xdata, IIf(r.Data <> 0, Date.FromOADate(r.Data).ToString("yyyyMMdd"), "")),
                                        New XElement(xqta, "1"),
                                        New XElement(xcodiceprestazione, New XAttribute(xtipo, ""), codNaz),
                                        New XElement(xdescrizione, dexes),
                                        New XElement(xflagUBDP, btrTrim(r.Urgente)),
                                        New XElement(xcodiceEsenzione, btrTrim(r.NumTicket)),
                                        New XElement(xcodiceicd9, IIf(btrTrim(r.CodPat) = "XXXXXXX", "", btrTrim(r.CodPat))),
                                        New XElement(xdescrizioneDiagnosi, btrTrim(r.Diagnosi)),
                                        New XElement(xdatarisultato, data),
                                        New XElement(xrisultato, valore),
                                        New XElement(xlab),
                                        New XElement(xpatologico),
                                        New XElement(xnote, "")
                                        )


                Dim listaCodici As New List(Of String)
                ' The composite check ignores case, so "s" also counts. A non-composite exam is
                ' treated as a list holding only its own code.
                If btrTrim(rsEsLab.Composto).ToUpper = "S" Then
                    listaCodici = get_ListaComponentiEsameComposto(rsEsLab)
                Else
                    listaCodici.Add(codiceGarrinix)
                End If

                ' This is the lab element just built above, so it always exists. Every analita is
                ' appended to it.
                Dim xLabPrestazioni As XElement = prestazioneXel.Elements(xlab).FirstOrDefault

                For Each codice In listaCodici
                    ' The prescription number and client code are joined into the SQL text. Only
                    ' the exam code goes through the {0} parameter.
                    Dim vetcodesLab As String = "Select * from esdat2 where Npresc=" &
                                                r.NumPresc.ToString &
                                                " AND Codcli=" &
                                                r.Codcli.ToString &
                                                " AND Codes={0}"

                    ' Only the first esdat2 row per code is used. A code with no row adds no
                    ' analita.
                    Dim rsEsdat2 = (From es In general.modelBTR.ExecuteStoreQuery(Of esdat2)(vetcodesLab, codice)).FirstOrDefault
                    If rsEsdat2 IsNot Nothing Then
                        ' Rows whose Valutazione is "I" are skipped entirely and produce no
                        ' analita.
                        If btrTrim(rsEsdat2.Valutazione) <> "I" Then

                            Dim vetcodesLab1 As String = "Select * from EsLab where CodEs={0}"

                            ' The lookup uses the code stored on the esdat2 row rather than the
                            ' loop variable. It overwrites rsEsLab, which is safe because the
                            ' component list was already built from it.
                            rsEsLab = (From es In general.modelBTR.ExecuteStoreQuery(Of EsLab)(vetcodesLab1, btrTrim(rsEsdat2.Codes))).FirstOrDefault

                            ' When the component is missing from EsLab, this analita is
                            ' sent with an empty code and description.
                            If rsEsLab IsNot Nothing Then
                                ' The XElements already built keep the earlier values of dexes and
                                ' codNaz, so reusing these variables here changes only this
                                ' analita.
                                dexes = btrTrim(rsEsLab.DexEs)
                                codNaz = btrTrim(rsEsLab.CodNaz)
                            Else
                                dexes = ""
                                codNaz = ""
                            End If


                            ' risultato here carries the component's own Valore from esdat2, not
                            ' the Esito of esdat1.
                            Dim xDataEs As New XElement(xanalita,
                                                            New XElement(xcodice,
                                                                         New XAttribute(xtipo, ""),
                                                                         codNaz
                                                                         ),
                                                            New XElement(xdescrizione, dexes),
                                                            New XElement(xrisultato, btrTrim(rsEsdat2.Valore))
                                                        )

                            xLabPrestazioni.Add(xDataEs)

                        End If

                    End If
                Next
            End If

            ' Also reached when the exam is not found in EsLab, so True does not guarantee that an
            ' element was built.
            stato = True

        Catch ex As Exception
            ' The message is prefixed with the method name. If the failure happens after
            ' prestazioneXel was assigned, the caller still receives that partly filled element.
            errore = "set_PrestazioneXelPerEsame: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
        End Try
        ' The caller must check this value and read errore only when it is False.
        Return stato
    End Function

#End Region
End Class
