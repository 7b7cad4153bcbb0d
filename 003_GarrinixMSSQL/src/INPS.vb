Option Explicit On
Option Strict On

Imports System.Data
Imports System.Text


<Microsoft.VisualBasic.ComClass(INPS.ClassId, INPS.InterfaceId, INPS.EventsId)> _
Partial Public Class INPS
    Implements _INPS

#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "145102c0-5461-4937-8005-03afb07f5f36"
    Public Const InterfaceId As String = "b8126c25-89cc-47bf-9fb3-dce00a82c854"
    Public Const EventsId As String = "9da92468-7764-414d-a314-762748ab4f3c"
#End Region

    'general class
    Private general As New General


    ''' <summary>
    ''' Replaces the whole content of ConfigMEFItems with the caller's config, exactly as given and
    ''' without encryption. The existing rows are marked for deletion and the new one is added; all
    ''' of it is committed by the single SaveChanges call. The ByRef config object itself is added,
    ''' so the model tracks it after the call.
    ''' </summary>
    Public Function ScriviConfig(ByVal passaA As String, _
                                 ByRef config As ConfigMEF, _
                                 ByRef errore As String) As Boolean Implements _INPS.ScriviConfig

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cancello eventuali record presenti, salvo la riga corrente
            For Each riga In general.model.ConfigMEFItems
                ' DeleteObject only marks the row. Nothing leaves the database until SaveChanges,
                ' which then commits the deletions together with the insert.
                general.model.ConfigMEFItems.DeleteObject(riga)
            Next
            general.model.ConfigMEFItems.AddObject(config)

            'salvo nel DB
            Dim modif As Integer = general.model.SaveChanges()
            ' The check is "> 0" rather than "= 1" because the count includes deletions. Example:
            ' one old row plus the new one gives SaveChanges a count of 2. In the else branch
            ' errore is set but nothing is written to the log.
            If modif > 0 Then
                ret = True
            Else
                errore = "Errore in inserimento. Nessun record modificato."
            End If
            '
        Catch ex As Exception
            ' Up to three messages are joined with spaces: the outer exception, its inner one, and
            ' the inner one's inner exception.
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS ScriviConfig: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns the configuration row exactly as stored, with no decryption. The table must hold
    ''' exactly one row: zero rows gives a "credentials not entered" error, and two or more gives a
    ''' "more than one row" error.
    ''' </summary>
    Public Function QueryConfig(ByVal passaA As String, _
                                ByRef config As ConfigMEF, _
                                ByRef errore As String) As Boolean Implements _INPS.QueryConfig

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)
            '
            Dim eris = (From c In general.model.ConfigMEFItems
                       Select c)
            ' eris is a query, not a list, so each Count and the FirstOrDefault below run it
            ' against the database again.
            If eris.Count = 1 Then
                config = eris.FirstOrDefault
                ret = True
            ElseIf eris.Count = 0 Then
                Throw New Exception("Attenzione! Le credenziali di accesso non sono state inserite!")
            Else
                Throw New Exception("Errore: La tabella di configurazione del MEF contiene più di una riga!")
            End If
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryConfig: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Takes plain values and stores a new row. Password, PIN and PINInvalidita pass through
    ''' Des3.EncryptText, while UserName, CodASL and CodReg are copied as they are. All existing
    ''' rows are marked for deletion first, as in ScriviConfig.
    ''' </summary>
    Public Function ScriviConfigDatiInChiaro(ByVal passaA As String, _
                                             ByRef config As ConfigMEF, _
                                             ByRef errore As String) As Boolean Implements _INPS.ScriviConfigDatiInChiaro

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cancello eventuali record presenti, salvo la riga corrente
            For Each riga In general.model.ConfigMEFItems
                general.model.ConfigMEFItems.DeleteObject(riga)
            Next
            '
            Dim newConfig As New ConfigMEF
            newConfig.UserName = config.UserName
            newConfig.Password = Des3.EncryptText(config.Password)
            newConfig.PIN = Des3.EncryptText(config.PIN)
            newConfig.PINInvalidita = Des3.EncryptText(config.PINInvalidita)
            newConfig.CodASL = config.CodASL
            newConfig.CodReg = config.CodReg

            '
            general.model.ConfigMEFItems.AddObject(newConfig)

            'salvo nel DB
            Dim modif As Integer = general.model.SaveChanges()
            ' "<= 0" throws into the Catch, so an empty save is logged. A delete plus an insert
            ' counts 2 and passes.
            If modif <= 0 Then
                Throw New Exception("Errore in inserimento. Nessun record modificato.")
            End If
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS ScriviConfig: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Reverses ScriviConfigDatiInChiaro. It loads the single row under the same zero-or-many
    ''' checks as QueryConfig, detaches it, and decrypts its three protected fields in place before
    ''' returning it.
    ''' </summary>
    Public Function QueryConfigDatiInChiaro(ByVal passaA As String, _
                                            ByRef config As ConfigMEF, _
                                            ByRef errore As String) As Boolean Implements _INPS.QueryConfigDatiInChiaro

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)
            '
            Dim eris = (From c In general.model.ConfigMEFItems
                       Select c)
            If eris.Count = 1 Then
                config = eris.FirstOrDefault
            ElseIf eris.Count = 0 Then
                Throw New Exception("Attenzione! Le credenziali di accesso non sono state inserite!")
            Else
                Throw New Exception("Errore: La tabella di configurazione del MEF contiene più di una riga!")
            End If
            '
            general.model.ConfigMEFItems.Detach(config)
            '
            config.Password = Des3.DecryptText(config.Password)
            config.PIN = Des3.DecryptText(config.PIN)
            config.PINInvalidita = Des3.DecryptText(config.PINInvalidita)
            '
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryConfig: " & errore)
        End Try

        Return ret
    End Function


    'ESENZIONE TICKET, DET.4, DET.5

    Public Function ScriviCertificato(ByVal passaA As String, _
                                      ByVal idCertificato As String, _
                                      ByVal codiceFiscale As String, _
                                      ByVal dataRicezione As DateTime, _
                                      ByVal tipo As String, _
                                      ByVal messaggioXML As String, _
                                      ByRef errore As String) As Boolean Implements _INPS.ScriviCertificato

        ' Inserts one CertificatoINPS. The codice fiscale is encrypted, the XML is stored as
        ' given, and Autore records the machine and user names. A count other than 1 sets errore
        ' and returns False without writing to the log.
        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'creo oggetto da memorizzare nel DB
            Dim report As New CertificatoINPS
            ' DataInvio is the insert time. The date-range QueryCertificato filters and sorts on
            ' it, not on the caller-supplied DataRicezione.
            report.DataInvio = Now
            report.DataRicezione = dataRicezione
            report.IdCertificato = idCertificato
            report.Tipo = tipo
            report.MessaggioXML = messaggioXML
            'cifro codice fiscale
            report.CodiceFiscale = Des3.EncryptText(codiceFiscale)
            '
            report.Autore = Environment.MachineName & " " & Environment.UserName

            'salvo nel DB
            general.model.CertificatiINPS.AddObject(report)
            Dim modif As Integer = general.model.SaveChanges()
            If modif = 1 Then
                ret = True
            Else
                errore = "Errore in inserimento record. Modificato un numero di record diverso da uno: " & modif.ToString
            End If
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS ScriviCertificato: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Finds the first certificate with this IdCertificato and returns a decrypted copy. No match
    ''' is raised as an exception and ends with False.
    ''' </summary>
    Public Function QueryCertificato(ByVal passaA As String, _
                                     ByVal idCertificato As String, _
                                     ByRef certificato As CertificatoINPS, _
                                     ByRef errore As String) As Boolean Implements _INPS.QueryCertificato

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco certificato
            Dim cert = (From c In general.model.CertificatiINPS
                        Where c.IdCertificato = idCertificato
                        Select c).FirstOrDefault
            If cert Is Nothing Then
                Throw New Exception("Certificato non trovato: " & idCertificato)
            End If
            ' CertificatoInChiaro builds a new object, so the decrypted codice fiscale lives only
            ' in the returned copy and never in the entity the model tracks.
            certificato = CertificatoInChiaro(cert)
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificato: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns every certificate for one codice fiscale whose DataInvio lies between dataInizio and
    ''' dataFine, with both ends inclusive, oldest first. No match gives an empty array and True.
    ''' </summary>
    Public Function QueryCertificato(ByVal passaA As String, _
                                     ByVal codiceFiscale As String, _
                                     ByVal dataInizio As DateTime, _
                                     ByVal dataFine As DateTime, _
                                     ByRef certificato() As CertificatoINPS, _
                                     ByRef errore As String) As Boolean Implements _INPS.QueryCertificato

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'il codice fiscale e' memorizzato cifrato
            Dim cfCifrato As String = Des3.EncryptText(codiceFiscale)
            Dim listaCertificati As New List(Of CertificatoINPS)
            'query
            For Each cert In (From c In general.model.CertificatiINPS
                              Where c.CodiceFiscale = cfCifrato AndAlso c.DataInvio >= dataInizio AndAlso c.DataInvio <= dataFine
                              Order By c.DataInvio
                              Select c)
                listaCertificati.Add(CertificatoInChiaro(cert))
            Next

            'restituisco
            certificato = listaCertificati.ToArray
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificato: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Copies each field into a new, untracked CertificatoINPS. Only CodiceFiscale is transformed,
    ''' through Des3.DecryptText.
    ''' </summary>
    Private Function CertificatoInChiaro(ByVal cert As CertificatoINPS) As CertificatoINPS
        Dim certPerInvio As New CertificatoINPS
        certPerInvio.IdCertificato = cert.IdCertificato
        certPerInvio.CodiceFiscale = Des3.DecryptText(cert.CodiceFiscale)
        certPerInvio.DataInvio = cert.DataInvio
        certPerInvio.DataRicezione = cert.DataRicezione
        certPerInvio.Tipo = cert.Tipo
        certPerInvio.MessaggioXML = cert.MessaggioXML
        certPerInvio.Autore = cert.Autore
        Return certPerInvio
    End Function

    'PDF esenzione per invalidita'

    Public Function ScriviCertificatoInvalidita(ByVal passaA As String, _
                                                ByVal idCertificato As String, _
                                                ByVal codiceFiscale As String, _
                                                ByVal messaggioXML As String, _
                                                ByVal attestato() As Byte, _
                                                ByVal certificato() As Byte, _
                                                ByRef errore As String) As Boolean Implements _INPS.ScriviCertificatoInvalidita

        ' Inserts one CertificatoINPSInvalidita holding the encrypted codice fiscale, the XML as
        ' base64, and both PDF byte arrays. As in ScriviCertificato, a count other than 1 returns
        ' False without logging.
        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'creo oggetto da memorizzare nel DB
            Dim report As New CertificatoINPSInvalidita
            report.DataInvio = Now
            report.IdCertificato = idCertificato
            ' The XML is stored as base64 of its UTF-8 bytes, and CertificatoInvaliditaInChiaro
            ' reverses this. Example: "<a/>" becomes bytes 3C 61 2F 3E and then "PGEvPg==".
            report.MessaggioXML = Convert.ToBase64String((New UTF8Encoding).GetBytes(messaggioXML))
            'cifro codice fiscale
            report.CodiceFiscale = Des3.EncryptText(codiceFiscale)
            'memorizzo pdf attestato e certificato
            report.Attestato = attestato
            report.Certificato = certificato
            '
            report.Autore = Environment.MachineName & " " & Environment.UserName

            'salvo nel DB
            general.model.CertificatiINPSInvalidita.AddObject(report)
            Dim modif As Integer = general.model.SaveChanges()
            If modif = 1 Then
                ret = True
            Else
                errore = "Errore in inserimento record. Modificato un numero di record diverso da uno: " & modif.ToString
            End If
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS ScriviCertificatoInvalidita: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Finds the first invalidity certificate with this IdCertificato and returns a decoded copy
    ''' that includes both PDF arrays. No match throws and the method returns False.
    ''' </summary>
    Public Function QueryCertificatoInvalidita(ByVal passaA As String, _
                                               ByVal idCertificato As String, _
                                               ByRef certificato As CertificatoINPSInvalidita, _
                                               ByRef errore As String) As Boolean Implements _INPS.QueryCertificatoInvalidita

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco certificato
            Dim cert = (From c In general.model.CertificatiINPSInvalidita
                        Where c.IdCertificato = idCertificato
                        Select c).FirstOrDefault
            If cert Is Nothing Then
                Throw New Exception("Certificato non trovato: " & idCertificato)
            End If
            certificato = CertificatoInvaliditaInChiaro(cert)
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificatoInvalidita: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Same encrypted-codice-fiscale and inclusive date-range search as the CertificatoINPS
    ''' overload, applied to the invalidity set. Each row is decoded, PDFs included, and the results
    ''' are sorted by DataInvio ascending.
    ''' </summary>
    Public Function QueryCertificatoInvalidita(ByVal passaA As String, _
                                               ByVal codiceFiscale As String, _
                                               ByVal dataInizio As DateTime, _
                                               ByVal dataFine As DateTime, _
                                               ByRef certificato() As CertificatoINPSInvalidita, _
                                               ByRef errore As String) As Boolean Implements _INPS.QueryCertificatoInvalidita

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'il codice fiscale e' memorizzato cifrato
            Dim cfCifrato As String = Des3.EncryptText(codiceFiscale)
            Dim listaCertificati As New List(Of CertificatoINPSInvalidita)
            'query
            For Each cert In (From c In general.model.CertificatiINPSInvalidita
                              Where c.CodiceFiscale = cfCifrato AndAlso c.DataInvio >= dataInizio AndAlso c.DataInvio <= dataFine
                              Order By c.DataInvio
                              Select c)
                listaCertificati.Add(CertificatoInvaliditaInChiaro(cert))
            Next

            'restituisco
            certificato = listaCertificati.ToArray
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificatoInvalidita: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns only the two PDF arrays of the first matching certificate, exactly as stored. The
    ''' codice fiscale and XML are not decrypted or decoded on this path.
    ''' </summary>
    Public Function QueryCertificatoInvaliditaPDF(ByVal passaA As String, _
                                                  ByVal idCertificato As String, _
                                                  ByRef pdfAttestato() As Byte, _
                                                  ByRef pdfCertificato() As Byte, _
                                                  ByRef errore As String) As Boolean Implements _INPS.QueryCertificatoInvaliditaPDF

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco certificato
            Dim cert = (From c In general.model.CertificatiINPSInvalidita
                        Where c.IdCertificato = idCertificato
                        Select c).FirstOrDefault
            If cert Is Nothing Then
                Throw New Exception("Certificato non trovato: " & idCertificato)
            End If
            'restituisco pdf attestato e certificato
            pdfAttestato = cert.Attestato
            pdfCertificato = cert.Certificato
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificatoInvaliditaPDF: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Reverses ScriviCertificatoInvalidita on a new, untracked object: it decrypts CodiceFiscale
    ''' and turns the base64 XML back into UTF-8 text. FromBase64String throws on a value that is
    ''' not valid base64, and the calling query then returns False.
    ''' </summary>
    Private Function CertificatoInvaliditaInChiaro(ByVal cert As CertificatoINPSInvalidita) As CertificatoINPSInvalidita
        Dim certPerInvio As New CertificatoINPSInvalidita
        certPerInvio.IdCertificato = cert.IdCertificato
        certPerInvio.CodiceFiscale = Des3.DecryptText(cert.CodiceFiscale)
        certPerInvio.DataInvio = cert.DataInvio
        certPerInvio.MessaggioXML = New UTF8Encoding().GetString(Convert.FromBase64String(cert.MessaggioXML))
        certPerInvio.Attestato = cert.Attestato
        certPerInvio.Certificato = cert.Certificato
        certPerInvio.Autore = cert.Autore
        Return certPerInvio
    End Function

    'Log errori certificati

    Public Function ScriviCertificatoLogErrore(ByVal passaA As String, _
                                               ByVal codiceFiscale As String, _
                                               ByVal messaggioXML As String, _
                                               ByVal stringaErrori As String, _
                                               ByRef errore As String) As Boolean Implements _INPS.ScriviCertificatoLogErrore

        ' Inserts one CertificatiINPSLogErrori row. It stores the codice fiscale encrypted, the
        ' XML as base64 UTF-8 and the error text as given. A count other than 1 returns False
        ' without logging.
        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'creo oggetto da memorizzare nel DB
            Dim report As New CertificatiINPSLogErrori
            ' A new Guid is generated for each entry, so repeated errors for the same codice
            ' fiscale become separate rows.
            report.Id = Guid.NewGuid
            report.DataInvio = Now
            report.MessaggioXML = Convert.ToBase64String((New UTF8Encoding).GetBytes(messaggioXML))
            'cifro codice fiscale
            report.CodiceFiscale = Des3.EncryptText(codiceFiscale)
            '
            report.Errori = stringaErrori
            '
            report.Autore = Environment.MachineName & " " & Environment.UserName

            'salvo nel DB
            general.model.CertificatiINPSLogErroriItems.AddObject(report)
            Dim modif As Integer = general.model.SaveChanges()
            If modif = 1 Then
                ret = True
            Else
                errore = "Errore in inserimento record. Modificato un numero di record diverso da uno: " & modif.ToString
            End If
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS ScriviCertificatoLogErrore: " & errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Reads every row of CertificatiINPSLogErroriItems, with no filter and no explicit order. Each
    ''' row is mapped into a CertificatoINPS that fills only CodiceFiscale, DataInvio, MessaggioXML
    ''' and Autore; the other fields keep their defaults.
    ''' </summary>
    Public Function QueryCertificatoLogErrore(ByVal passaA As String, _
                                              ByRef certificati() As CertificatoINPS, _
                                              ByRef errore As String) As Boolean Implements _INPS.QueryCertificatoLogErrore

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco certificato
            Dim listaCertificati As New List(Of CertificatoINPS)
            'query
            For Each cert In general.model.CertificatiINPSLogErroriItems
                Dim certPerInvio As New CertificatoINPS
                certPerInvio.CodiceFiscale = Des3.DecryptText(cert.CodiceFiscale)
                certPerInvio.DataInvio = cert.DataInvio
                ' Decodes the base64 UTF-8 form written by ScriviCertificatoLogErrore.
                certPerInvio.MessaggioXML = New UTF8Encoding().GetString(Convert.FromBase64String(cert.MessaggioXML))
                certPerInvio.Autore = cert.Autore
                listaCertificati.Add(certPerInvio)
            Next

            'restituisco
            certificati = listaCertificati.ToArray
            ret = True
            '
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
                If ex.InnerException.InnerException IsNot Nothing Then
                    errore &= " " & ex.InnerException.InnerException.Message
                End If
            End If
            general.ScriviLog("INPS QueryCertificatoLogErrore: " & errore)
        End Try

        Return ret
    End Function


End Class

''' <summary>
''' Interface that INPS implements member by member. ComVisible(True) exposes it to COM. Each member
''' returns True on success and reports failure only through the ByRef errore text.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Interface _INPS

    'config MEF

    Function ScriviConfig(ByVal passaA As String, _
                          ByRef config As ConfigMEF, _
                          ByRef errore As String) As Boolean

    ''' <summary>
    ''' Expects exactly one stored row and returns it without decryption.
    ''' </summary>
    Function QueryConfig(ByVal passaA As String, _
                         ByRef config As ConfigMEF, _
                         ByRef errore As String) As Boolean

    ''' <summary>
    ''' Expects plain values; encrypts Password, PIN and PINInvalidita before storing them.
    ''' </summary>
    Function ScriviConfigDatiInChiaro(ByVal passaA As String, _
                                      ByRef config As ConfigMEF, _
                                      ByRef errore As String) As Boolean

    ''' <summary>
    ''' Returns the single row with Password, PIN and PINInvalidita decrypted.
    ''' </summary>
    Function QueryConfigDatiInChiaro(ByVal passaA As String, _
                                     ByRef config As ConfigMEF, _
                                     ByRef errore As String) As Boolean


    'ESENZIONE TICKET, DET.4, DET.5

    Function ScriviCertificato(ByVal passaA As String, _
                               ByVal idCertificato As String, _
                               ByVal codiceFiscale As String, _
                               ByVal dataRicezione As DateTime, _
                               ByVal tipo As String, _
                               ByVal messaggioXML As String, _
                               ByRef errore As String) As Boolean

    ''' <summary>
    ''' Lookup by IdCertificato; the codice fiscale is returned in plain text.
    ''' </summary>
    Function QueryCertificato(ByVal passaA As String, _
                              ByVal idCertificato As String, _
                              ByRef certificato As CertificatoINPS, _
                              ByRef errore As String) As Boolean

    ''' <summary>
    ''' Lookup by codice fiscale over an inclusive DataInvio range, oldest first.
    ''' </summary>
    Function QueryCertificato(ByVal passaA As String, _
                              ByVal codiceFiscale As String, _
                              ByVal dataInizio As DateTime, _
                              ByVal dataFine As DateTime, _
                              ByRef certificato() As CertificatoINPS, _
                              ByRef errore As String) As Boolean


    'PDF esenzione per invalidita'

    Function ScriviCertificatoInvalidita(ByVal passaA As String, _
                                         ByVal idCertificato As String, _
                                         ByVal codiceFiscale As String, _
                                         ByVal messaggioXML As String, _
                                         ByVal attestato() As Byte, _
                                         ByVal certificato() As Byte, _
                                         ByRef errore As String) As Boolean

    ''' <summary>
    ''' Lookup by IdCertificato; the result includes the decoded XML and both PDFs.
    ''' </summary>
    Function QueryCertificatoInvalidita(ByVal passaA As String, _
                                        ByVal idCertificato As String, _
                                        ByRef certificato As CertificatoINPSInvalidita, _
                                        ByRef errore As String) As Boolean

    ''' <summary>
    ''' Codice fiscale and inclusive date-range search over invalidity certificates.
    ''' </summary>
    Function QueryCertificatoInvalidita(ByVal passaA As String, _
                                        ByVal codiceFiscale As String, _
                                        ByVal dataInizio As DateTime, _
                                        ByVal dataFine As DateTime, _
                                        ByRef certificato() As CertificatoINPSInvalidita, _
                                        ByRef errore As String) As Boolean

    ''' <summary>
    ''' Returns only the two stored PDF arrays for an IdCertificato.
    ''' </summary>
    Function QueryCertificatoInvaliditaPDF(ByVal passaA As String, _
                                           ByVal idCertificato As String, _
                                           ByRef pdfAttestato() As Byte, _
                                           ByRef pdfCertificato() As Byte, _
                                           ByRef errore As String) As Boolean


    'Log errori certificati

    Function ScriviCertificatoLogErrore(ByVal passaA As String, _
                                        ByVal codiceFiscale As String, _
                                        ByVal messaggioXML As String, _
                                        ByVal stringaErrori As String, _
                                        ByRef errore As String) As Boolean

    ''' <summary>
    ''' Returns all logged certificate errors, mapped into CertificatoINPS objects.
    ''' </summary>
    Function QueryCertificatoLogErrore(ByVal passaA As String, _
                                       ByRef certificati() As CertificatoINPS, _
                                       ByRef errore As String) As Boolean

End Interface
