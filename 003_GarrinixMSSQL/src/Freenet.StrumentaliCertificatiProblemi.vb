' Builds XML fragments for a patient's clinical record from the BTR database, using raw queries
' run through general.modelBTR: a prescribed instrumental exam, a certificate, the active problem
' list and the clinical diary. The two private builders return a <prestazione> element through a
' ByRef parameter. The two public ones first select the connection with SetBTRConnection and
' return the serialized XML as text. Every method returns True on success; on any exception it
' puts the message and any inner message into errore, logs that text through General.ScriviLog and
' returns False. Dates stored as OLE Automation numbers become yyyyMMdd strings, and zero gives an
' empty value.
Imports System.Data.SqlClient
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Xml.Linq
Imports System.Linq

Partial Public Class Freenet
    Inherits BTR

    ''' <summary>
    ''' Finds the esdat1 row for the prescription. r.Tipo then picks the lookup table that supplies
    ''' the description and national code: "N" uses AnPat, "A" uses DiaStru and "P" uses Psp. Any
    ''' other type, or a lookup with no row, leaves both values unset.
    ''' </summary>
    Private Function QueryPrestazioneStrumentaleXml(ByVal r As prescriz, ByRef presXel As XElement, ByRef errore As String) As Boolean
        Dim strsql, CodNaz, DexEs, DataEsame, EsEseguito As String
        Dim sele As esdat1
        Dim anag As AnPat
        Dim astru As DiaStru
        Dim psp As Psp
        Try
            ' The key values are numeric and are concatenated into the SQL text; FirstOrDefault
            ' yields Nothing when no row matches.
            strsql = "Select * from esdat1 where Npresc=" & r.NumPresc.ToString & " AND Codcli=" & r.Codcli.ToString
            sele = general.modelBTR.ExecuteStoreQuery(Of esdat1)(strsql).FirstOrDefault
            If Not sele Is Nothing Then
                Select Case general.btrTrim(r.Tipo)
                    Case "N"
                        strsql = "Select * from AnPat where cod=@codes"
                        anag = general.modelBTR.ExecuteStoreQuery(Of AnPat)(strsql, New SqlParameter("@codes", general.btrTrim(sele.CodEs))).FirstOrDefault
                        If Not anag Is Nothing Then
                            DexEs = general.btrTrim(anag.dex)
                            CodNaz = general.btrTrim(anag.codnaz)
                        End If
                    Case "A"
                        strsql = "Select * from DiaStru where CoddSt=@codes"
                        astru = general.modelBTR.ExecuteStoreQuery(Of DiaStru)(strsql, New SqlParameter("@codes", general.btrTrim(sele.CodEs))).FirstOrDefault
                        If Not astru Is Nothing Then
                            DexEs = general.btrTrim(astru.DexdSt)
                            CodNaz = general.btrTrim(astru.CodNaz)
                        End If
                    Case "P"
                        strsql = "Select * from Psp where CodPsp=@codes"
                        psp = general.modelBTR.ExecuteStoreQuery(Of Psp)(strsql, New SqlParameter("@codes", general.btrTrim(sele.CodEs))).FirstOrDefault
                        If Not psp Is Nothing Then
                            DexEs = general.btrTrim(psp.DexpSp)
                            CodNaz = general.btrTrim(psp.CodNaz)
                        End If
                End Select
                ' Only status "R" (after trimming) fills in the result date and outcome, so any
                ' other status leaves both elements empty.
                Select Case general.btrTrim(sele.Status)
                    Case "R"
                        ' A Datareg of 0 means there is no date and gives an empty string instead
                        ' of the OLE base date.
                        DataEsame = IIf(sele.Datareg <> 0, Date.FromOADate(sele.Datareg).ToString("yyyyMMdd"), "")
                        EsEseguito = general.btrTrim(sele.Esito)
                End Select
            End If
            ' In VB a Nothing string compares equal to "", so the prescription's own description
            ' is also used when no esdat1 row or no lookup row was found.
            If DexEs = "" Then DexEs = general.btrTrim(r.Dex)

            ' A quantity of 1 or less emits an empty <qta>, and the placeholder code "XXXXXXX" in
            ' CodPat becomes an empty <codiceicd9>.
            presXel = <prestazione>
                              <tipo>S</tipo>
                              <data><%= IIf(r.Data <> 0, Date.FromOADate(r.Data).ToString("yyyyMMdd"), "") %></data>
                              <qta><%= IIf(r.qta > 1, r.qta.ToString, "") %></qta>
                              <codiceprestazione tipo=""><%= CodNaz %></codiceprestazione>
                              <descrizione><%= DexEs %></descrizione>
                              <classe></classe>
                              <notaaifa></notaaifa>
                              <posologia></posologia>
                              <continuativo></continuativo>
                              <flagubdp><%= general.btrTrim(r.Urgente) %></flagubdp>
                              <codiceesenzione><%= general.btrTrim(r.NumTicket) %></codiceesenzione>
                              <codiceicd9><%= IIf(general.btrTrim(r.CodPat) = "XXXXXXX", "", general.btrTrim(r.CodPat)) %></codiceicd9>
                              <descrizionediagnosi><%= general.btrTrim(r.Diagnosi) %></descrizionediagnosi>
                              <datarisultato><%= DataEsame %></datarisultato>
                              <risultato><%= EsEseguito %></risultato>
                              <lab/>
                              <patologico/>
                              <note></note>
                          </prestazione>


            ' Success is reported even without an esdat1 row, because the element is still built
            ' from the prescription alone.
            Return True
        Catch ex As Exception
            errore = "QueryPrestazioneStrumentaleXml: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ' This nested Try lets the error still be logged if reading r's fields fails too, for
            ' example when r is Nothing.
            Try
                errore &= " codcli=" & r.Codcli.ToString & " numpresc=" & r.NumPresc.ToString
            Catch ex00 As Exception
            End Try
            General.ScriviLog(errore)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Looks up the certificate type by codcert. An active type, where disattiva is Nothing or
    ''' anything other than "S" in any case, supplies its own description. A deactivated type
    ''' instead uses the certificate text cut to its first 100 characters.
    ''' </summary>
    Private Function QueryCertifTypeCertifXml(ByVal c As certif, ByRef presXel As XElement, ByRef errore As String) As Boolean
        Dim sele As tabcert
        Dim testosintetico, DexCert, strsql As String
        Try
            strsql = "Select * from tabcert where codcert=" & c.codcert.ToString
            sele = general.modelBTR.ExecuteStoreQuery(Of tabcert)(strsql).FirstOrDefault
            If Not sele Is Nothing Then
                ' Left returns the whole text when it is shorter than 100 characters; the same
                ' excerpt also fills <note>.
                testosintetico = Left(c.testo, 100)
                If sele.disattiva Is Nothing OrElse sele.disattiva.ToUpper <> "S" Then
                    DexCert = sele.dexCert
                Else
                    DexCert = testosintetico
                End If
                presXel = <prestazione>
                                  <tipo>C</tipo>
                                  <data><%= IIf(c.data <> 0, Date.FromOADate(c.data).ToString("yyyyMMdd"), "") %></data>
                                  <codiceprestazione tipo="garrinix"><%= c.codcert.ToString %></codiceprestazione>
                                  <descrizione><%= DexCert %></descrizione>
                                  <note><%= testosintetico %></note>
                              </prestazione>
            End If
            ' When no tabcert row exists, presXel is left as the caller passed it but True is
            ' still returned.
            Return True
        Catch ex As Exception
            errore = "QueryCertifTypeCertifXml: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            ' Nested so that a failure while reading c's fields cannot stop the log write.
            Try
                errore &= " codcli=" & c.codcli.ToString & " codcert=" & c.codcert.ToString
            Catch ex00 As Exception
            End Try
            General.ScriviLog(errore)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads every problemi row of the patient and keeps only status "A" (after trimming). Each
    ''' kept row becomes a &lt;problema&gt; child of &lt;problemi&gt;, and the result is returned as
    ''' a string in outputXML.
    ''' </summary>
    Public Function QueryProblemiXmlDacodcli(ByVal idGarrinixBTR As String, ByVal passaAbdf As String, ByVal codcli As Integer, ByRef outputXML As String, ByRef errore As String) As Boolean
        Dim strsql As String
        Try
            general.SetBTRConnection(idGarrinixBTR)
            ' outputXML is cleared before any query, so a failed call leaves it empty.
            outputXML = ""
            Dim root As New XElement(<problemi/>)
            Dim radpres As New XElement(<problema/>)
            strsql = "Select * from problemi where codcli = " & codcli.ToString
            Dim data As List(Of problemi) = general.modelBTR.ExecuteStoreQuery(Of problemi)(strsql).ToList
            For Each l In data
                If general.btrTrim(l.status) = "A" Then
                    ' The diagnosis placeholder "XXXXXXX" is emitted as an empty code, and a zero
                    ' dataA gives an empty start date; <datafine> is always empty.
                    radpres = <problema>
                                      <codiceICD9><%= IIf(general.btrTrim(l.diagnosi) = "XXXXXXX", "", general.btrTrim(l.diagnosi)) %></codiceICD9>
                                      <datainizio><%= IIf(l.dataA <> 0, Date.FromOADate(l.dataA).ToString("yyyyMMdd"), "") %></datainizio>
                                      <datafine></datafine>
                                      <descrizione><%= general.btrTrim(l.dexDiagnosi) %></descrizione>
                                  </problema>
                    root.Add(radpres)
                End If
            Next
            ' A patient with no active problems still yields an empty <problemi /> root.
            outputXML = root.ToString
            Return True
        Catch ex As Exception
            errore = "QueryProblemiXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Emits one &lt;diario&gt; element for each diario row of the patient, with no status filter,
    ''' returned as a string in outputXML.
    ''' </summary>
    Public Function QueryDiarioclinicoXmlDacodcli(ByVal idGarrinixBTR As String, ByVal passaAbdf As String, ByVal codcli As Integer, ByRef outputXML As String, ByRef errore As String) As Boolean
        Dim strsql, commento As String
        Try
            general.SetBTRConnection(idGarrinixBTR)
            outputXML = ""
            Dim root As New XElement(<diarioclinico/>)
            Dim radpres As XElement = Nothing
            strsql = "Select * from diario where codcli = " & codcli.ToString
            Dim data As List(Of diario) = general.modelBTR.ExecuteStoreQuery(Of diario)(strsql).ToList
            For Each l In data
                ' A Nothing comment compares equal to "" in VB, so it skips the cut and trim and
                ' stays Nothing.
                commento = l.commento
                If commento <> "" Then
                    ' The text is cut to 1000 characters before trimming, so the final description
                    ' can be shorter than 1000 characters but never longer.
                    If commento.Length > 1000 Then
                        commento = commento.Substring(0, 1000)
                    End If
                    commento = general.btrTrim(commento)
                End If
                ' Here the diagnosis is only trimmed, with no placeholder replacement, and <tipo>
                ' is always empty.
                radpres = <diario>
                                  <tipo></tipo>
                                  <codiceicd9><%= general.btrTrim(l.diagnosi) %></codiceicd9>
                                  <data><%= IIf(l.dataA <> 0, Date.FromOADate(l.dataA).ToString("yyyyMMdd"), "") %></data>
                                  <descrizione><%= commento %></descrizione>
                              </diario>
                root.Add(radpres)
            Next
            ' With no diary rows the output is just an empty <diarioclinico /> root.
            outputXML = root.ToString
            Return True
        Catch ex As Exception
            errore = "QueryDiarioclinicoXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            General.ScriviLog(errore)
        End Try
        Return False
    End Function
End Class
