Imports System.Linq

''' <summary>
''' Keeps message and report zip archives as rows of the Flussi set, keyed by Id. Every method first
''' calls general.SetModelConnection(passaA) before it touches general.model. A method reports
''' failure by returning False and setting the ByRef errore text, which is also written to the log
''' through general.ScriviLog.
''' </summary>
Public Class Flussi

    ''' <summary>
    ''' Each instance has its own General. Every method sets the connection again at its start, so
    ''' no call depends on an earlier call having set it.
    ''' </summary>
    Private general As New General

    ''' <summary>
    ''' Reads the message zip into memory and inserts one Flusso row with it. The report zip is
    ''' added when its file exists, together with the caller's error code and description. Returns
    ''' True only when SaveChanges reports exactly one written entry.
    ''' </summary>
    Public Function ScriviFlusso(ByVal passaA As String, _
                                 ByVal id As String, _
                                 ByVal fileZipMessaggio As String, _
                                 ByVal fileZipReport As String, _
                                 ByVal codiceErrore As String, _
                                 ByVal descrizioneErrore As String, _
                                 ByRef errore As String) As Boolean

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'creo oggetto da memorizzare nel DB
            Dim report As New Flusso
            report.Id = id
            ' DataInvio is the local time of this machine at insert. Both QueryFlussi overloads
            ' filter and sort on this value.
            report.DataInvio = Now
            ' File.ReadAllBytes throws when the message file is missing or unreadable. Control
            ' then goes to the Catch and the method returns False without inserting anything.
            report.MessaggioZip = System.IO.File.ReadAllBytes(fileZipMessaggio)
            ' The report zip is optional. When it is absent, ReportZip keeps its default, and
            ' QueryFlusso then writes no report file for this Id.
            If System.IO.File.Exists(fileZipReport) Then
                report.ReportZip = System.IO.File.ReadAllBytes(fileZipReport)
            End If
            report.CodiceErrore = codiceErrore
            report.DescrizioneErrore = descrizioneErrore

            'salvo nel DB
            general.model.Flussi.AddObject(report)
            ' SaveChanges returns how many entries it wrote. One new Flusso should give 1. Any
            ' other count is raised as an exception, so it goes through the same logging path as
            ' other failures.
            Dim modif As Integer = general.model.SaveChanges()
            If modif = 1 Then
                ret = True
            Else
                Throw New Exception("Errore in inserimento record. Piu' di un record modificato.")
            End If
            '
        Catch ex As Exception
            ' errore is assigned only on failure; on success the caller's value is left as it was.
            ' The message of one wrapped exception, if present, is appended after a space.
            errore = "ScriviFlusso: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            general.ScriviLog(errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Looks up a Flusso by Id and writes its archives into cartellaDestinazione. The full paths of
    ''' the written files are returned through the ByRef parameters.
    ''' </summary>
    Public Function QueryFlusso(ByVal passaA As String, _
                                ByVal id As String, _
                                ByVal cartellaDestinazione As String, _
                                ByRef fileZipMessaggio As String, _
                                ByRef fileZipReport As String, _
                                ByRef errore As String) As Boolean

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco il flusso per id
            Dim flusso = (From r In general.model.Flussi
                          Where r.Id = id
                          ).FirstOrDefault
            'controllo flusso
            If flusso Is Nothing Then
                Throw New Exception("Flusso inesistente: " & id)
            End If
            '
            'scrivo i file nella cartella di destinazione
            If Not IO.Directory.Exists(cartellaDestinazione) Then
                ' The folder is checked rather than created, so a missing folder becomes a
                ' readable message instead of an IO exception from WriteAllBytes.
                Throw New Exception("Errore: la cartella di destinazione non esiste: " & cartellaDestinazione)
            End If
            ' Example: cartellaDestinazione "C:\out" and Id "A1" give "C:\out\A1.zip". The report,
            ' when present, goes to "C:\out\Report_A1.zip". WriteAllBytes replaces any existing
            ' file with the same name.
            fileZipMessaggio = cartellaDestinazione & "\" & flusso.Id & ".zip"
            System.IO.File.WriteAllBytes(fileZipMessaggio, flusso.MessaggioZip)
            ' fileZipReport is assigned only when report bytes exist and are not empty. Otherwise
            ' it keeps whatever value the caller passed in.
            If flusso.ReportZip IsNot Nothing AndAlso flusso.ReportZip.Length > 0 Then
                fileZipReport = cartellaDestinazione & "\Report_" & flusso.Id & ".zip"
                System.IO.File.WriteAllBytes(fileZipReport, flusso.ReportZip)
            End If
            '
            ret = True
            '
        Catch ex As Exception
            errore = "QueryFlusso: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            general.ScriviLog(errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' COM-friendly overload. It returns one string per Flusso sent strictly after dataFrom, newest
    ''' first. The comparison is "&gt;", so a row whose DataInvio equals dataFrom is excluded.
    ''' </summary>
    Public Function QueryFlussi(ByVal passaA As String, _
                                ByVal dataFrom As DateTime, _
                                ByRef listaFlussi() As String, _
                                ByRef errore As String) As Boolean

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco flussi dalla data
            Dim allFlussi = From r In general.model.Flussi
                            Where r.DataInvio > dataFrom
                            Order By r.DataInvio Descending
            Dim result As New List(Of String)
            For Each rep In allFlussi
                'creo stringa da restituire
                Dim flusso As String = rep.Id & " " & rep.DataInvio.ToString("dd/MM/yyyy")
                ' A code of "000" adds nothing to the line. Any other code appends the code and
                ' the description. Example: Id "X" with code "E12" and description "Bad" gives "X
                ' <date> E12 Bad", while code "000" gives just "X <date>". The "/" in the format
                ' is replaced by the current culture's date separator.
                If rep.CodiceErrore <> "000" Then
                    flusso &= " " & rep.CodiceErrore & " " & rep.DescrizioneErrore
                End If
                result.Add(flusso)
            Next

            'restituisco
            listaFlussi = result.ToArray
            ret = True
            '
        Catch ex As Exception
            errore = "QueryFlussi: " & ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            general.ScriviLog(errore)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' ComVisible(False) hides this overload from COM, because it returns a generic list of
    ''' entities. .NET callers get whole Flusso objects, including their zip bytes.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> _
    Public Function QueryFlussi(ByVal passaA As String, _
                                ByVal dataFrom As DateTime, _
                                ByRef listaFlussi As List(Of Flusso), _
                                ByRef errore As String) As Boolean

        Dim ret As Boolean = False

        Try
            'setto la connessione
            general.SetModelConnection(passaA)

            'cerco flussi dalla data
            Dim allFlussi = From r In general.model.Flussi
                            Where r.DataInvio > dataFrom
                            Order By r.DataInvio Descending
            'restituisco
            listaFlussi = allFlussi.ToList
            ret = True
            '
        Catch ex As Exception
            ' Unlike the other methods, errore here carries no method prefix; only the log line
            ' adds "QueryFlussi: ".
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then
                errore &= " " & ex.InnerException.Message
            End If
            general.ScriviLog("QueryFlussi: " & errore)
        End Try

        Return ret
    End Function

End Class
