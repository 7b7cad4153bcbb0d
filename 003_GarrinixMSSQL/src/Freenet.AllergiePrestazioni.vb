' Builds XML fragments about a patient's allergies, prescribed services and exemptions, reading
' rows from the two data contexts held in general (modelBTR and modelBDF). The two public
' functions set both connections from their arguments, select rows by codcli, build one element
' per row, and return the serialized root through the ByRef outputXML. They report failure by
' returning False with errore set and logged. The private Boolean helpers report failure the same
' way, and the callers turn that into a thrown exception so one Catch handles it. The helpers
' query general.modelBTR and modelBDF without setting connections, so they depend on a public
' caller having set them first.
Imports System.Data.Objects.SqlClient
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Transactions
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports Ionic.Zip
Imports System.Security.Permissions

Partial Public Class Freenet
    Inherits BTR

#Region "allergie"

#Region "Xml"

    'QueryAltreseXmlRareDa0a1
    'aggiunge all'output xml l'esenzione da inviare al webservice
    '20130830
    Private Sub QueryAltreseXmlRareDa0a1(ByVal idGarrinixBTR As String, _
                               ByVal numesticket As String, ByVal codreg As String, ByVal datasc As Double, _
                               ByRef outputXel As XElement)
        ' Appends one <esenzione> element to outputXel, holding the exemption code, the
        ' description found through codreg, and the expiry date. An expired exemption is built but
        ' left out.
        Dim tmpstring As String
        Dim xel As XElement
        Dim queryTabMRare As tabMRare
        Dim queryxel, childxel As XElement
        Dim qTabmRare As tabMRare
        Dim tmpdate As DateTime

        Dim xNameEsenzione As XName

        Dim xNameCodiceEsenzione As XName
        Dim xNameDescrizioneEsenzione As XName
        Dim xNameDataScadenza As XName
        Dim xns As XNamespace

        xns = XNamespace.Get("")

        xNameEsenzione = xns.GetName("esenzione")

        xNameCodiceEsenzione = xns.GetName("codiceesenzione")
        xNameDescrizioneEsenzione = xns.GetName("descrizioneesenzione")
        xNameDataScadenza = xns.GetName("datascadenza")

        ' In Visual Basic, comparing a String with Nothing treats Nothing as "". So an exemption
        ' code that is empty after trimming ends the sub without adding anything, and so does an
        ' empty codreg.
        tmpstring = btrTrim(numesticket)
        If tmpstring = Nothing Then Exit Sub
        'verifico reg
        If codreg = Nothing Then Exit Sub

        ' The element is assembled in full before the expiry test. The test decides only whether
        ' it is attached to outputXel.
        queryxel = New XElement(xNameEsenzione)
        xel = queryxel

        childxel = New XElement(xNameCodiceEsenzione)
        childxel.Add(tmpstring)
        xel.Add(childxel)

        ' When the lookup fails, the text in tmpstring becomes the exception message, so the
        ' fourth argument also serves as the error output. The code was already added to the
        ' codiceesenzione child as its own text, so overwriting tmpstring here does not change the
        ' element.
        If QueryTabmrareDaCodreg(idGarrinixBTR, codreg, queryTabMRare, tmpstring) = False Then
            Throw New Exception(tmpstring)
        End If

        childxel = New XElement(xNameDescrizioneEsenzione)
        qTabmRare = queryTabMRare
        childxel.Add(btrTrim(qTabmRare.descrizione))
        xel.Add(childxel)

        childxel = New XElement(xNameDataScadenza)
        ' datasc is an OLE Automation date. Zero, which equals Nothing for a Double, is written as
        ' an empty datascadenza instead of a formatted yyyyMMdd value.
        tmpdate = DateTime.FromOADate(datasc)
        childxel.Add(IIf(datasc <> Nothing, tmpdate.ToString("yyyyMMdd"), ""))
        xel.Add(childxel)

        'SE la data di scadenza è nulla o maggiore o uguale a oggi stampo le riga...
        If datasc = Nothing Or DateTime.FromOADate(datasc) >= Now.Date Then
            ' Only exemptions with no expiry (datasc 0), or with an expiry on or after today's
            ' date, reach the caller's element. The time of day is ignored because the comparison
            ' is against Now.Date. outputXel must already exist, because Add is called on it.
            outputXel.Add(xel)
        End If
    End Sub

    'QueryAllergieXmlDacodcli
    'restituisce l' outputXML
    Public Function QueryAllergieXmlDacodcli(ByVal idGarrinixBTR As String, _
           ByVal passaAbdf As String, ByVal codcli As Integer, _
           ByRef outputXML As String, _
           ByRef errore As String) As Boolean
        ' Returns an <allergie> document for codcli. Each raf row becomes an allergia of tipo "A",
        ' enriched with drug data from modelBDF, and each ra row becomes an allergia of tipo "I"
        ' with no drug data. The raf entries always come before the ra entries.
        Dim tmpstring As String
        Dim tmpDataOA As Double
        Dim querystring As String
        Dim queryrafList As List(Of raf)
        Dim queryraList As List(Of ra)
        Dim querySFBDF01 As tSFBDF01
        Dim querySfbdf04 As tSFBDF04
        Dim querySFBDF01codatc As String
        Dim querySFBDF01minsan As String
        Dim querySfbdf04dexatc As String
        Dim xel As XElement
        Dim queryxel, childxel As XElement
        Dim qraf As raf
        Dim qrafDex As String
        Dim tmpdate As DateTime

        Dim xNameAllergie As XName

        Dim xNameAllergia As XName
        Dim xNameCodiceAtc As XName
        Dim xNameCodiceAic As XName
        Dim xNameDescrizioneMolecola As XName
        Dim xNameDataInizio As XName
        Dim xNameTipo As XName
        Dim xNameNote As XName

        Dim xns As XNamespace

        xns = XNamespace.Get("")

        xNameAllergie = xns.GetName("allergie")

        xNameAllergia = xns.GetName("allergia")
        xNameCodiceAtc = xns.GetName("codiceatc")
        xNameCodiceAic = xns.GetName("codiceaic")
        xNameDescrizioneMolecola = xns.GetName("descrizionemolecola")
        xNameDataInizio = xns.GetName("datainizio")
        xNameTipo = xns.GetName("tipo")
        xNameNote = xns.GetName("note")

        Try
            ' Both connections must be set before any query on modelBTR or modelBDF in this
            ' method.
            general.SetBTRConnection(idGarrinixBTR)
            general.SetBDFConnection(passaAbdf)

            ' Cleared before the queries run, so a failure while reading rows leaves the caller
            ' with an empty string instead of stale XML.
            outputXML = ""
            xel = New XElement(xNameAllergie)
            queryxel = xel
            'costruisco la query vera e propria 
            'NB importante cadenzare l'import
            querystring = "Select * from raf where codcli = " & codcli.ToString
            queryrafList = general.modelBTR.ExecuteStoreQuery(Of raf)(querystring).ToList
            For Each queryraf In queryrafList
                ' Reset on every row so that a raf row without a matching tSFBDF01 or tSFBDF04 row
                ' does not inherit the previous row's AIC or molecule description.
                querySFBDF01minsan = Nothing
                querySfbdf04dexatc = Nothing

                querystring = "Select * from tSFBDF01 where keyfarm = " & queryraf.KeyFarm.ToString
                querySFBDF01 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(querystring).FirstOrDefault
                If querySFBDF01 IsNot Nothing Then
                    querySFBDF01minsan = btrTrim(querySFBDF01.minsan)
                End If

                ' The ATC description is looked up only when the drug row exists. A raf row whose
                ' KeyFarm matches nothing therefore gets empty codiceaic and descrizionemolecola,
                ' even if its ATC code alone would match tSFBDF04. Adding Nothing to an XElement
                ' adds no content.
                If querySFBDF01 IsNot Nothing Then

                    ' The ATC code is trimmed and quoted because codatc is compared as a string.
                    ' Only the first matching row is used.
                    querystring = "Select * from tSFBDF04 where codatc = '" & btrTrim(queryraf.ATC).ToString & "'"
                    querySfbdf04 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF04)(querystring).FirstOrDefault

                    If querySfbdf04 IsNot Nothing Then

                        querySfbdf04dexatc = btrTrim(querySfbdf04.dexatc)

                    End If

                End If

                childxel = New XElement(xNameAllergia)

                xel = New XElement(xNameCodiceAtc)
                xel.Add(btrTrim(queryraf.ATC))
                childxel.Add(xel)

                xel = New XElement(xNameCodiceAic)
                xel.Add(querySFBDF01minsan)
                childxel.Add(xel)

                xel = New XElement(xNameDescrizioneMolecola)
                xel.Add(querySfbdf04dexatc)
                childxel.Add(xel)

                xel = New XElement(xNameDataInizio)
                tmpDataOA = queryraf.data
                tmpdate = DateTime.FromOADate(tmpDataOA)
                ' The start date is an OLE Automation date in raf.data. A value of 0 produces an
                ' empty datainizio; any other value is formatted as yyyyMMdd.
                xel.Add(IIf(queryraf.data <> Nothing, tmpdate.ToString("yyyyMMdd"), ""))

                childxel.Add(xel)

                xel = New XElement(xNameTipo)

                ' The tipo value records which table the entry came from: "A" for raf rows here,
                ' "I" for ra rows below.
                xel.Add("A")
                childxel.Add(xel)

                xel = New XElement(xNameNote)
                xel.Add(btrTrim(queryraf.dex))
                childxel.Add(xel)


                xel = childxel
                queryxel.Add(xel)
            Next


            'costruisco la query vera e propria 
            querystring = "Select * from ra where codcli = " & codcli.ToString
            queryraList = general.modelBTR.ExecuteStoreQuery(Of ra)(querystring).ToList
            For Each queryra In queryraList
                ' ra rows carry no drug reference. Their ATC, AIC and molecule children are still
                ' written, with empty text, so every allergia has the same seven children in the
                ' same order.
                childxel = New XElement(xNameAllergia)

                xel = New XElement(xNameCodiceAtc)
                xel.Add("")
                childxel.Add(xel)

                xel = New XElement(xNameCodiceAic)
                xel.Add("")
                childxel.Add(xel)

                xel = New XElement(xNameDescrizioneMolecola)
                xel.Add("")
                childxel.Add(xel)

                xel = New XElement(xNameDataInizio)
                tmpDataOA = queryra.data
                tmpdate = DateTime.FromOADate(tmpDataOA)
                xel.Add(IIf(queryra.data <> Nothing, tmpdate.ToString("yyyyMMdd"), ""))

                childxel.Add(xel)

                xel = New XElement(xNameTipo)

                ' Marks entries that come from ra.
                xel.Add("I")
                childxel.Add(xel)

                xel = New XElement(xNameNote)
                xel.Add(btrTrim(queryra.dex))
                childxel.Add(xel)

                xel = childxel
                queryxel.Add(xel)
            Next

            ' Serializes the whole <allergie> tree. When neither table has rows for codcli, this
            ' is an empty <allergie /> and the function still returns True.
            outputXML = queryxel.ToString

            ' The function returns True only when this point is reached. Any exception leaves the
            ' default False, with errore holding the function name, the message and any inner
            ' message.
            QueryAllergieXmlDacodcli = True

        Catch ex As Exception
            errore = "QueryAllergieXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog(errore)
        End Try

    End Function

#End Region

#End Region

#Region "prestazioni"

#Region "Xml"

    'QueryPrestazioniXmlDacodcli
    'restituisce l' outputXML
    Public Function QueryPrestazioniXmlDacodcli(ByVal idGarrinixBTR As String, _
           ByVal passaAbdf As String, ByVal codcli As Integer, _
           ByRef outputXML As String, _
           ByRef errore As String) As Boolean

        ' Returns a <prestazioni> document for codcli. Every prescription is handed to a helper
        ' chosen by its trimmed Tipo, and the custom certificates follow. Within each group the
        ' newest entries come first, because both queries order by date descending.
        Dim querystring As String
        Dim querySFBDF01 As tSFBDF01
        Dim querySfbdf04 As tSFBDF04
        Dim querySFBDF01codatc As String
        Dim querySFBDF01minsan As String

        Dim querySfbdf02flagunico As String
        Dim querySfbdf02flagsostituibile As String
        Dim querySfbdf02prezzoditabella As String
        Dim querySfbdf02aliquotaiva As String

        Dim querytmpstring As String
        Dim querytmpdate As DateTime
        Dim qos As Double
        Dim mtnow As DateTime

        Dim prestazioneXel, prestazioneNonFarmacologicaXel, prestazioneFarmacologicaXel, prestazioneCertifXel As XElement

        Dim xel, queryxel, childxel As XElement

        Dim querycodcli As Integer
        Dim querynumpresc As Integer
        Dim querytipo As String
        Dim queryprescriz As prescriz


        Dim queryprescrizList As List(Of prescriz)

        Dim qtype As String
        Dim qpres As prescriz


        Dim tmpstring As String
        Dim tmpDataOA As Double
        Dim distinctPatologicoCandidateCodAlfa As String
        Dim risultato, tmpSFBDF01flagminsan, tmptascsf04, tmpcodclasse As String
        Dim i As Integer
        Dim diagnosi As String

        Dim xns As XNamespace
        xns = XNamespace.Get("")

        Dim xNamePrestazioni As XName
        xNamePrestazioni = xns.GetName("prestazioni")


        Try
            general.SetBTRConnection(idGarrinixBTR)
            general.SetBDFConnection(passaAbdf)

            outputXML = ""

            '___________CALCOLO DELLE PRESTAZIONI SINGOLE E POI DI TUTTE___________________
            prestazioneXel = New XElement(xNamePrestazioni)
            queryxel = prestazioneXel

            ' The descending order by Data places the most recent prescriptions at the top of the
            ' output.
            querystring = "SELECT * FROM prescriz WHERE Codcli = " & codcli.ToString & " ORDER BY Data DESC"

            queryprescrizList = general.modelBTR.ExecuteStoreQuery(Of prescriz)(querystring).ToList

            'mi scorro i record e me li tratto a seconda del tipo...
            For Each qpres In queryprescrizList
                qtype = btrTrim(qpres.Tipo)

                ' F, E, V and A/N/P/L each go to their own helper. Any other Tipo, including an
                ' empty one, is skipped without error.
                Select Case qtype
                    Case "F"
                        ' The helper creates a new element through its ByRef argument, so the
                        ' reused variable always holds the current prescription's element when it
                        ' is added.
                        If QueryPrestazioneFarmacoXml(qpres, prestazioneFarmacologicaXel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                        queryxel.Add(prestazioneFarmacologicaXel)
                    Case "E"
                        'gestisco prima tutte le prestazioni di Laboratorio
                        If QueryPrestazioniLaboratorioXml(qpres, queryxel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                    Case "V"
                        ' Visits and the A, N, P and L types share the same output variable. Each
                        ' helper call replaces its value before the Add.
                        If QueryPrestazioneVisitaXml(qpres, prestazioneNonFarmacologicaXel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                        queryxel.Add(prestazioneNonFarmacologicaXel)
                    Case "A", "N", "P", "L"
                        If QueryPrestazioneStrumentaleXml(qpres, prestazioneNonFarmacologicaXel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                        queryxel.Add(prestazioneNonFarmacologicaXel)
                End Select

            Next

            '________________________CERTIFICAZIONI PERSONALIZZATE_________________________________
            Dim querycertifList As List(Of certif)

            Dim qcertif As certif

            ' Certificates are read only after every prescription has been processed, so they
            ' always follow the prescription entries.
            querystring = "SELECT * FROM certif WHERE codcli = " & codcli.ToString & " ORDER BY data DESC"

            querycertifList = general.modelBTR.ExecuteStoreQuery(Of certif)(querystring).ToList

            For Each qcertif In querycertifList
                ' Certificate codes 240, 440 and 540 produce no element. Every other code is
                ' converted and appended.
                Select Case qcertif.codcert
                    Case 240 '"Spicafogli verdi"
                    Case 440 'DISPOSIZIONI DI POLIZIA
                    Case 540 'Da Selezione Medico
                    Case Else
                        If QueryCertifTypeCertifXml(qcertif, prestazioneCertifXel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                        queryxel.Add(prestazioneCertifXel)
                End Select
            Next

            ' A failure in any helper throws before this line, so the partly built tree is
            ' discarded and the caller receives an empty outputXML with False.
            outputXML = queryxel.ToString

            QueryPrestazioniXmlDacodcli = True

        Catch ex As Exception
            errore = "QueryPrestazioniXmlDacodcli: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ScriviLog(errore)
        End Try

    End Function

#Region "aiuto"
    ''' <summary>
    ''' Extracts the posology from the prescription text. It is whatever follows the last
    ''' non-breaking space, Chr(160), in r.Dex. For example, "name" &amp; Chr(160) &amp; "1 x 2"
    ''' gives "1 x 2", and "a" &amp; Chr(160) &amp; "b" &amp; Chr(160) &amp; "c" gives "c". When
    ''' there is no such separator, the result is "".
    ''' </summary>
    Private Function QueryPrestazionePosologia(ByVal r As prescriz, _
                                         ByVal rectSFBDF01 As tSFBDF01, _
                                         ByRef posologia As String, _
                                         ByRef errore As String) As Boolean
        Dim tmpstring As String
        Dim cdet As Char
        Dim resultArr() As String
        Try
            cdet = Chr(160)
            tmpstring = btrTrim(r.Dex)
            ' The ByRef output is reset so the caller sees "" instead of a previous value when no
            ' separator is found.
            posologia = ""

            If tmpstring.Contains(cdet) = True Then
                resultArr = tmpstring.Split(cdet)
                posologia = resultArr.Last
            End If

            QueryPrestazionePosologia = True

        Catch ex As Exception
            errore = "QueryPrestazionePosologia: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            ' Appending the record keys is wrapped in its own Try so that a failure while reading
            ' r's fields cannot stop the log line from being written.
            Try
                errore = errore & " codcli=" & r.Codcli.ToString & " numpresc=" & r.NumPresc.ToString
            Catch

            End Try
            ScriviLog(errore)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Builds one &lt;prestazione&gt; of tipo F for a drug prescription. It looks up the drug by
    ''' KeyFarm in modelBDF, splits NoteCuf into class and note, and sets continuativo from
    ''' farmcont. It then writes every child in a fixed order, with empty elements for values it
    ''' does not have.
    ''' </summary>
    Private Function QueryPrestazioneFarmacoXml(ByVal r As prescriz, _
                                                ByRef presXel As XElement, _
                                                ByRef errore As String) As Boolean
        Dim terapiapresente, aic As String
        Dim classe, modo, urgente As String
        Dim nomecom, note, posologia, iceve As String
        Dim querytmpstring As String
        Dim querytmpdate As DateTime

        Dim rectfarmcont As farmcont

        Dim rectSFBDF01 As tSFBDF01

        Dim querystring As String

        Dim xel, queryxel, childxel As XElement

        Dim tableGarrinix As String

        Dim xNamePrestazione As XName

        Dim xNameTipo As XName
        Dim xNameDataOraPrescrizione As XName
        Dim xNameQuantita As XName
        Dim xNameCodicePrestazione As XName
        Dim xNameDescrizione As XName
        Dim xNameClasse As XName
        Dim xNameNotaAifa As XName
        Dim xNamePosologia As XName
        Dim xNameContinuativo As XName
        Dim xNameUrgente As XName
        Dim xNameCodiceEsenzione As XName
        Dim xNameCodiceICD9 As XName
        Dim xNameDescrizioneDiagnosi As XName
        Dim xNameDataRisultato As XName
        Dim xNameRisultato As XName
        Dim xNameLab As XName
        Dim xNamePatologico As XName
        Dim xNameNote As XName


        Dim qdatasss As DateTime


        Dim xns As XNamespace
        xns = XNamespace.Get("")

        xNamePrestazione = xns.GetName("prestazione")

        xNameTipo = xns.GetName("tipo")
        xNameDataOraPrescrizione = xns.GetName("data")
        xNameQuantita = xns.GetName("qta")
        xNameCodicePrestazione = xns.GetName("codiceprestazione")
        xNameDescrizione = xns.GetName("descrizione")
        xNameClasse = xns.GetName("classe")
        xNameNotaAifa = xns.GetName("notaaifa")
        xNamePosologia = xns.GetName("posologia")
        xNameContinuativo = xns.GetName("continuativo")
        xNameUrgente = xns.GetName("flagubdp")
        xNameCodiceEsenzione = xns.GetName("codiceesenzione")
        xNameCodiceICD9 = xns.GetName("codiceicd9")
        xNameDescrizioneDiagnosi = xns.GetName("descrizionediagnosi")
        xNameDataRisultato = xns.GetName("datarisultato")
        xNameRisultato = xns.GetName("risultato")
        xNameLab = xns.GetName("lab")
        xNamePatologico = xns.GetName("patologico")
        xNameNote = xns.GetName("note")


        Try

            querystring = "Select * from tSFBDF01 where keyfarm = " & r.KeyFarm.ToString

            rectSFBDF01 = general.modelBDF.ExecuteStoreQuery(Of tSFBDF01)(querystring).FirstOrDefault

            ' When no drug row matches KeyFarm, aic, nomecom and posologia stay Nothing, so
            ' codiceprestazione, descrizione and posologia are written empty. Posology is
            ' extracted only when a drug row is found.
            If rectSFBDF01 IsNot Nothing Then
                aic = btrTrim(rectSFBDF01.minsan)

                ' The description joins the commercial name and the pharmaceutical form with "*",
                ' for example "NAME*FORM".
                nomecom = btrTrim(rectSFBDF01.nomecomm) & "*" & btrTrim(rectSFBDF01.formafarm)
                If QueryPrestazionePosologia(r, rectSFBDF01, posologia, errore) = False Then
                    Throw New Exception(errore)
                End If
            End If

            'NoteCuf deve essere valorizzato cosi ( classe urgente n:ricetta devo togliere la U e la barra 
            'per renderlo quindi conforme allo standard xsd

            querytmpstring = btrTrim(r.NoteCuf)
            If querytmpstring <> "" Then


                ' The first two characters of NoteCuf become the class, and everything from index
                ' 3 onward becomes the note placed in notaaifa. For example, "AB/75" gives classe
                ' "AB" and note "75", and the character at index 2 is dropped.
                classe = Left(btrTrim(r.NoteCuf), 2)
                querytmpstring = btrTrim(r.NoteCuf)
                If querytmpstring.Length >= 3 Then

                    ' With a length of exactly 3, Substring(3) returns "", so the note is empty.
                    ' Shorter values leave urgente unset.
                    urgente = btrTrim(r.NoteCuf).Substring(3)
                End If

            End If

            'compilazione del Continuativo:
            querytmpstring = "N"

            ' continuativo is "S" when farmcont has any row for the same client and KeyFarm, and
            ' "N" otherwise.
            querystring = "Select * from farmcont where codcli = " & r.Codcli.ToString & " AND keyfarm=" & r.KeyFarm.ToString

            rectfarmcont = general.modelBTR.ExecuteStoreQuery(Of farmcont)(querystring).FirstOrDefault

            If rectfarmcont IsNot Nothing Then
                querytmpstring = "S"
            End If

            iceve = querytmpstring

            'costruzione campi

            presXel = New XElement(xNamePrestazione)
            queryxel = presXel

            'tipo prestazone medica
            xel = New XElement(xNameTipo)
            xel.Add("F")
            queryxel.Add(xel)

            'data 
            xel = New XElement(xNameDataOraPrescrizione)
            ' A Data of 0 produces an empty date; any other value is converted from its OLE
            ' Automation form and written as yyyyMMdd.
            xel.Add(IIf(r.Data <> 0, DateTime.FromOADate(r.Data).ToString("yyyyMMdd"), ""))
            queryxel.Add(xel)

            'quantita
            xel = New XElement(xNameQuantita)
            ' A quantity of zero or below is written as "1", so the element never carries a
            ' non-positive quantity.
            xel.Add(IIf(r.qta > 0, r.qta.ToString(), "1"))
            queryxel.Add(xel)

            'codice prestazione (Minsan è fatto da 9 caratteri)
            xel = New XElement(xNameCodicePrestazione)

            ' The attribute reuses the "tipo" name to label the code as a minsan code.
            xel.Add(New XAttribute(xNameTipo, "minsan"))
            xel.Add(aic)
            queryxel.Add(xel)

            'descrizione 
            xel = New XElement(xNameDescrizione)
            xel.Add(nomecom)

            queryxel.Add(xel)

            'classe (AIFA)
            xel = New XElement(xNameClasse)
            xel.Add(classe)

            queryxel.Add(xel)

            'notaAIFA
            xel = New XElement(xNameNotaAifa)
            ' notaaifa receives the text after the class in NoteCuf, while the flagubdp element
            ' below takes r.Urgente directly.
            xel.Add(urgente)

            queryxel.Add(xel)

            'posologia
            xel = New XElement(xNamePosologia)
            xel.Add(posologia)

            queryxel.Add(xel)

            'continuativo
            xel = New XElement(xNameContinuativo)
            xel.Add(iceve)

            queryxel.Add(xel)

            'urgente
            xel = New XElement(xNameUrgente)
            xel.Add(btrTrim(r.Urgente))

            queryxel.Add(xel)

            'codice esenzione

            xel = New XElement(xNameCodiceEsenzione)
            xel.Add(btrTrim(r.NumTicket))
            queryxel.Add(xel)

            'codice icd9 DIAGNOSI
            xel = New XElement(xNameCodiceICD9)
            ' The literal pathology code XXXXXXX is written as an empty codiceicd9. Any other code
            ' is written trimmed.
            xel.Add(IIf(btrTrim(r.CodPat) = "XXXXXXX", "", btrTrim(r.CodPat)))
            queryxel.Add(xel)

            'decrizione Diagnosi


            xel = New XElement(xNameDescrizioneDiagnosi)
            xel.Add(btrTrim(r.Diagnosi))
            queryxel.Add(xel)

            'data risultato NON IN PRESTAZIONI FARMACOLOGICHE

            xel = New XElement(xNameDataRisultato)
            ' The result, lab and pathological elements are written with no content, so a drug
            ' entry still carries the full child sequence.
            queryxel.Add(xel)

            'risultato NON IN PRESTAZIONI FARMACOLOGICHE

            xel = New XElement(xNameRisultato)
            queryxel.Add(xel)

            'lab
            xel = New XElement(xNameLab)
            queryxel.Add(xel)

            'patologico
            xel = New XElement(xNamePatologico)
            queryxel.Add(xel)

            'note
            xel = New XElement(xNameNote)
            xel.Add("")

            queryxel.Add(xel)

            presXel = queryxel


            QueryPrestazioneFarmacoXml = True

        Catch ex As Exception
            errore = "QueryPrestazioneFarmacoXml: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            Try
                errore = errore & " codcli=" & r.Codcli.ToString & " numpresc=" & r.NumPresc.ToString
            Catch

            End Try
            ScriviLog(errore)
        End Try
    End Function

    ''' <summary>
    ''' Expands one laboratory prescription into exam elements. Nothing is added, and True is still
    ''' returned, when esdat1 has no row for this prescription number and client.
    ''' </summary>
    Private Function QueryPrestazioniLaboratorioXml(ByVal r As prescriz, _
                                                    ByRef prestazioniXel As XElement, _
                                                    ByRef errore As String) As Boolean
        Dim querystring As String
        Dim queryesdat1List As List(Of esDaReg)
        Dim queryesdat11 As esdat1
        Dim queryesdat11Item As esDaReg
        Dim rectesR1quesiti As String
        Dim xel As XElement

        Try

            'E' l'esame pilota:
            'devo ricavare dall'esdat1 gli esami corretti
            querystring = "Select * from esdat1 where Npresc=" & r.NumPresc.ToString & " AND Codcli=" & r.Codcli.ToString

            ' Only the first esdat1 row is used. It is passed unchanged to
            ' set_PrestazioneXelPerEsame for every exam code.
            queryesdat11 = general.modelBTR.ExecuteStoreQuery(Of esdat1)(querystring).FirstOrDefault

            If queryesdat11 IsNot Nothing Then

                querystring = "Select * from esDaReg where Npresc=" & r.NumPresc.ToString & " AND codcli=" & r.Codcli.ToString


                queryesdat1List = general.modelBTR.ExecuteStoreQuery(Of esDaReg)(querystring).ToList

                For Each queryesdat11Item In queryesdat1List
                    ' Each esDaReg row can yield several codes through get_ListaCodiciEsDaReg, and
                    ' each code becomes at most one prestazione element.
                    For Each rectesR1quesiti In get_ListaCodiciEsDaReg(queryesdat11Item)
                        If set_PrestazioneXelPerEsame(r, queryesdat11, rectesR1quesiti, xel, errore) = False Then
                            Throw New Exception(errore)
                        End If
                        ' A Nothing element from the builder means that exam is skipped instead of
                        ' producing an empty entry.
                        If xel IsNot Nothing Then
                            ' Elements go straight into the caller's <prestazioni>. If a later
                            ' code fails, the ones already added remain in the tree, but the
                            ' caller then throws and does not return it.
                            prestazioniXel.Add(xel)
                        End If
                    Next
                Next

            End If


            QueryPrestazioniLaboratorioXml = True

        Catch ex As Exception
            errore = "QueryPrestazioneLaboratorioXml: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore = errore & " " & ex.InnerException.Message
            End If
            Try
                errore = errore & " codcli=" & r.Codcli.ToString & " numpresc=" & r.NumPresc.ToString
            Catch

            End Try
            ScriviLog(errore)
        End Try
    End Function


#End Region

#End Region


End Class
