Imports System.Text
Imports System.IO
Imports System.Xml

''' <summary>
''' Writes and edits prescription records and a single configuration row through the shared Entity
''' Framework model in general. Every method first points that model at a connection with
''' SetModelConnection(passaA). Text fields are stored as Base64 of their UTF-8 bytes and are
''' decoded again when read. Each method returns its success as a Boolean. On failure it fills the
''' ByRef errore with the exception message and any inner messages, writes the same text with
''' General.ScriviLog, and does not let the exception escape.
''' </summary>
Public Class Ulss8
    Inherits Doge

    ''' <summary>
    ''' Shadows hides any member named Stato in Doge, so code typed as Ulss8 sees these values while
    ''' code typed as Doge still sees the base member.
    ''' </summary>
    Shadows Enum Stato
        IAA     'inviata ricetta al backend Garrinix in attesa di invio al Ministero
        IAE     'inviata ricetta che ha avuto un errore di SOLE
        AAA     'attesa accettata dal backend Garrinix
        AAE     'attesa accettata dal backend Garrinix per ricetta che ha avuto errore di SOLE
    End Enum
    ''' <summary>
    ''' Also hides the base member of the same name; the underlying values are OnLine 0, OffLine 1
    ''' and Forzatura 2, and ScriviRicetta stores that integer, for example 2 for Forzatura.
    ''' </summary>
    Shadows Enum TipoInvio
        OnLine
        OffLine
        Forzatura
    End Enum

    Public Overloads Function ScriviRicetta(ByVal passaA As String, ByVal numeroRicetta As String, ByVal codiceFiscale As String, ByVal tipoinvio As TipoInvio, ByVal messaggioXML As String, ByRef errore As String) As Boolean
        Dim isOK As Boolean = False
        Try
            general.SetModelConnection(passaA)
            Dim rcda2 As New RicettaCDA2

            rcda2.NumeroRicetta = numeroRicetta

            ' Base64 only changes the representation; a reader gets the plain text back with
            ' FromBase64String and a UTF-8 decode, as UpdateCDA2AuthorELegalAuthenticator does for
            ' the XML.
            rcda2.CodiceFiscale = Convert.ToBase64String((New UTF8Encoding()).GetBytes(codiceFiscale))
            rcda2.MessaggioXML = Convert.ToBase64String((New UTF8Encoding()).GetBytes(messaggioXML))

            rcda2.TipoInvio = CInt([Enum].Parse(GetType(Ulss8.TipoInvio), tipoinvio))

            rcda2.DataCreazione = Now

            ' The author text joins the machine name, the Windows user name and the passaA value
            ' with single spaces.
            rcda2.Autore = Environment.MachineName & " " & Environment.UserName & " " & passaA

            general.model.RicetteCDA2.AddObject(rcda2)
            ' SaveChanges returns the number of objects written, so success means exactly one
            ' inserted row; any other count becomes an exception that the handler below reports.
            Dim rowsAffected As Integer = general.model.SaveChanges()
            If rowsAffected = 1 Then
                isOK = True
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If
        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore = String.Concat(errore, " ", ex.InnerException.Message)
            End If
            General.ScriviLog("ScriviRicetta: " & errore)
        End Try
        Return isOK
    End Function

    ''' <summary>
    ''' Viene modificato l'autore della ricetta in caso di cambio autore in base al record della anagrafica di garrinix
    ''' </summary>
    Public Function UpdateCDA2AuthorELegalAuthenticator(ByVal passaA As String, ByVal numeroRicetta As String, ByVal nuovoCodiceFiscale As String, ByRef errore As String) As Boolean
        Dim isOK As Boolean = False
        Try
            general.SetModelConnection(passaA)
            Dim dum As RicettaCDA2 = (From r As RicettaCDA2 In general.model.RicetteCDA2 Where r.NumeroRicetta = numeroRicetta).FirstOrDefault
            If dum Is Nothing Then
                Throw New Exception(String.Concat("Ricetta inesistente: ", numeroRicetta))
            Else
                ' Only the character count is checked here; a Nothing argument throws at this line
                ' and is reported like any other failure.
                If nuovoCodiceFiscale.Length <> 16 Then
                    Throw New Exception(String.Concat("Codice fiscale diverso da 16 cifre: ", nuovoCodiceFiscale))
                End If

                'apertura documento xml
                Dim nuovo_xml As New XDocument
                Dim oldMessaggio = (New UTF8Encoding()).GetString(Convert.FromBase64String((dum.MessaggioXML)))
                ' Decoding the UTF-8 preamble bytes gives the single byte-order-mark character,
                ' which is removed so the reader starts at the XML itself.
                Dim unicodePreamble As String = System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetPreamble())

                'rimozione preamble se presente
                If oldMessaggio.StartsWith(unicodePreamble, StringComparison.Ordinal) Then
                    oldMessaggio = oldMessaggio.Remove(0, unicodePreamble.Length)
                End If
                Dim impostazioniLettura As New XmlReaderSettings()
                ' DTDs are refused and no external resource is resolved. Because whitespace is
                ' ignored, ToString later re-indents the saved XML instead of keeping its original
                ' layout.
                impostazioniLettura.DtdProcessing = DtdProcessing.Prohibit
                impostazioniLettura.XmlResolver = Nothing
                impostazioniLettura.IgnoreWhitespace = True
                Using lettore As XmlReader = XmlReader.Create(New StringReader(oldMessaggio), impostazioniLettura)
                    nuovo_xml = XDocument.Load(lettore)
                End Using

                ' recupero timezone e timestamp corrente
                Dim timeZoneInfo As TimeSpan = System.TimeZone.CurrentTimeZone.GetUtcOffset(DateTime.Now)
                ' The UTC offset is turned into a DateTime so it can be formatted as HHmm. An
                ' offset of two hours gives 0200, so dataCorrente is the fourteen-digit local
                ' timestamp followed by +0200.
                Dim timeZone As DateTime = New DateTime(timeZoneInfo.Ticks)
                Dim dataOra As DateTime = DateTime.Now
                Dim dataCorrente As String = dataOra.ToString("yyyyMMddHHmmss") & "+" & timeZone.ToString("HHmm")

                Dim mns As XNamespace = "urn:hl7-org:v3"
                'MODIFICO DATA E ORA AUTORE
                Dim author As XElement = nuovo_xml.Descendants(mns + "ClinicalDocument").Descendants(mns + "author")(0)
                Dim authorTimeXelement As XElement = author.Descendants(mns + "time")(0)
                authorTimeXelement.Attribute("value").Value = dataCorrente
                Dim fc As XElement = author.Descendants(mns + "assignedAuthor").Descendants(mns + "id")(0)
                fc.Attribute("extension").Value = nuovoCodiceFiscale

                ' The legal authenticator gets the same timestamp and codice fiscale as the
                ' author.
                Dim legalAuthenticator As XElement = nuovo_xml.Descendants(mns + "ClinicalDocument").Descendants(mns + "legalAuthenticator")(0)
                Dim legalAuthenticatorTimeXelement As XElement = legalAuthenticator.Descendants(mns + "time")(0)
                legalAuthenticatorTimeXelement.Attribute("value").Value = dataCorrente

                Dim legalAuthenticatorIdEl As XElement = legalAuthenticator.Descendants(mns + "assignedEntity").Descendants(mns + "id")(0)
                legalAuthenticatorIdEl.Attribute("extension").Value = nuovoCodiceFiscale

                ' XDocument.ToString leaves out the XML declaration, so the stored message has
                ' none even if the original message did.
                Dim stringXml As String = nuovo_xml.ToString

                dum.MessaggioXML = Convert.ToBase64String((New UTF8Encoding()).GetBytes(stringXml))

                Dim rowsAffected As Integer = general.model.SaveChanges()

                If rowsAffected = 1 Then
                    isOK = True
                Else
                    Throw New Exception("Errore in salvataggio record. Numero di record modificati diverso dal previsto.")
                End If
            End If
        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore = String.Concat(errore, " ", ex.InnerException.Message)
            End If
            General.ScriviLog("UpdateCDA2AuthorELegalAuthenticator: " & errore)
        End Try
        Return isOK
    End Function

    ''' <summary>
    ''' inizializza le configurazioni
    ''' </summary>
    Public Function ScriviConfig(ByVal passaA As String, ByRef config As ConfigUlss8, ByRef errore As String) As Boolean

        Dim isOK As Boolean = False
        Try
            general.SetModelConnection(passaA)

            Dim rowsAffected As Integer
            For Each dum As ConfigUlss8 In general.model.ConfigUlss8Items
                ' Deleting every row before adding the new one keeps the table at one row, which
                ' QueryConfig requires; the deletions and the insert are all sent in the same
                ' SaveChanges call.
                general.model.ConfigUlss8Items.DeleteObject(dum)
            Next
            ' The encoding changes the caller's own object, so after the call config holds the
            ' Base64 text instead of the plain password and PIN.
            config.Password = Convert.ToBase64String((New UTF8Encoding()).GetBytes(config.Password))
            config.PinCarta = Convert.ToBase64String((New UTF8Encoding()).GetBytes(config.PinCarta))
            general.model.ConfigUlss8Items.AddObject(config)
            rowsAffected = general.model.SaveChanges()
            ' The count includes deleted rows: replacing one old row gives 2, and a first save
            ' gives 1.
            If rowsAffected > 0 Then
                isOK = True
            Else
                errore = "Errore in inserimento. Nessun record modificato."
            End If
        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore = errore & " " & ex.InnerException.Message
                If (ex.InnerException.InnerException IsNot Nothing) Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("Ulss8 ScriviConfig: " & errore)
        End Try
        Return isOK

    End Function

    ''' <summary>
    ''' Recupera la configurazione dati salvata
    ''' </summary>
    Public Function QueryConfig(ByVal passaA As String, ByRef config As ConfigUlss8, ByRef errore As String) As Boolean
        Dim isOK As Boolean = False
        Try
            general.SetModelConnection(passaA)
            Dim qconfig As IQueryable(Of ConfigUlss8) = From c As ConfigUlss8 In general.model.ConfigUlss8Items Select c
            ' Only exactly one row is accepted; an empty table and a table with several rows each
            ' end in their own exception message.
            If qconfig.Count = 1 Then
                config = qconfig.FirstOrDefault
                ' Detaching before decoding keeps the plain password and PIN from being tracked as
                ' changes and written back by a later SaveChanges on the shared model.
                general.model.ConfigUlss8Items.Detach(config)
                config.Password = (New UTF8Encoding()).GetString(Convert.FromBase64String((config.Password)))
                config.PinCarta = (New UTF8Encoding()).GetString(Convert.FromBase64String((config.PinCarta)))
                isOK = True
            ElseIf qconfig.Count = 0 Then
                Throw New Exception("Attenzione! Le credenziali di accesso non sono state inserite!")
            Else
                Throw New Exception("Errore: La tabella di configurazione Ulss8 contiene più di una riga!")
            End If
        Catch ex As Exception
            errore = ex.Message
            If (ex.InnerException IsNot Nothing) Then
                errore = errore & " " & ex.InnerException.Message
                If (ex.InnerException.InnerException IsNot Nothing) Then
                    errore = errore & " " & ex.InnerException.InnerException.Message
                End If
            End If
            General.ScriviLog("Ulss8 QueryConfig: " & errore)
        End Try
        Return isOK
    End Function

End Class
