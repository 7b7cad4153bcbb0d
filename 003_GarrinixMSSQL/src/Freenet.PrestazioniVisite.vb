' Builds the visit entry of a prescription as a prestazione XML element for export, and gathers
' the component codes of a composite lab exam. QueryPrestazioneVisitaXml reads the esdat1 row that
' matches the prescription number and client code. It then looks up that row's VSpec record by
' exam code to get the description and national code. It takes the result date and outcome only
' when the exam status is R, and fills the other elements from the prescription itself. On failure
' it returns False and reports the message through the ByRef error text and ScriviLog.
' get_ListaComponentiEsameComposto flattens the thirty code fields of an EsLab row into a list.
Imports Garrinix.MSSQL.General
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.EntityClient
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports ReportBtrClass
Imports System.Data.Entity
Imports System.Linq
Imports System.Xml.Linq
Imports Ionic.Zip
Imports Garrinix.MSSQL.ConfigImportExportManager

Partial Public Class Freenet
    Inherits BTR
    ''' <summary>
    ''' Returns codes1 through codes30 after btrTrim, in field order, with blanks skipped; for
    ''' example codes1 "A1", codes2 "" and codes3 "B2" give the list A1, B2.
    ''' </summary>
    Private Function get_ListaComponentiEsameComposto(ByVal resEslab As EsLab) As List(Of String)
        Dim contenitore As New List(Of String)
        contenitore.Add(btrTrim(resEslab.codes1))
        contenitore.Add(btrTrim(resEslab.codes2))
        contenitore.Add(btrTrim(resEslab.codes3))
        contenitore.Add(btrTrim(resEslab.codes4))
        contenitore.Add(btrTrim(resEslab.codes5))
        contenitore.Add(btrTrim(resEslab.codes6))
        contenitore.Add(btrTrim(resEslab.codes7))
        contenitore.Add(btrTrim(resEslab.codes8))
        contenitore.Add(btrTrim(resEslab.codes9))
        contenitore.Add(btrTrim(resEslab.codes10))
        contenitore.Add(btrTrim(resEslab.codes11))
        contenitore.Add(btrTrim(resEslab.codes12))
        contenitore.Add(btrTrim(resEslab.codes13))
        contenitore.Add(btrTrim(resEslab.codes14))
        contenitore.Add(btrTrim(resEslab.codes15))
        contenitore.Add(btrTrim(resEslab.codes16))
        contenitore.Add(btrTrim(resEslab.codes17))
        contenitore.Add(btrTrim(resEslab.codes18))
        contenitore.Add(btrTrim(resEslab.codes19))
        contenitore.Add(btrTrim(resEslab.codes20))
        contenitore.Add(btrTrim(resEslab.codes21))
        contenitore.Add(btrTrim(resEslab.codes22))
        contenitore.Add(btrTrim(resEslab.codes23))
        contenitore.Add(btrTrim(resEslab.codes24))
        contenitore.Add(btrTrim(resEslab.codes25))
        contenitore.Add(btrTrim(resEslab.codes26))
        contenitore.Add(btrTrim(resEslab.codes27))
        contenitore.Add(btrTrim(resEslab.codes28))
        contenitore.Add(btrTrim(resEslab.codes29))
        contenitore.Add(btrTrim(resEslab.codes30))
        Dim listaFinale As New List(Of String)

        For Each dado As String In contenitore
            ' Empty entries are dropped, so the list holds only the filled fields and has between
            ' 0 and 30 items.
            If dado <> "" Then
                Dim dadoFn As String = dado
                listaFinale.Add(dadoFn)
            End If

        Next
        Return listaFinale
    End Function
    ''' <summary>
    ''' Returns True only after the element is fully built; if an exception occurs before presXel is
    ''' assigned, it keeps whatever value the caller passed and errore holds the message.
    ''' </summary>
    Private Function QueryPrestazioneVisitaXml(ByVal r As prescriz, ByRef presXel As XElement, ByRef errore As String) As Boolean
        Dim objExport As Boolean = False
        Dim codice_vs As String
        Dim codnaz As String
        Dim data_risultato As String
        Dim strEsito As String
        Dim presLab As XNamespace = XNamespace.Get("")
        Dim prestazione As XName = presLab.GetName("prestazione")
        'elementi interni
        Dim tipo As XName = presLab.GetName("tipo")
        Dim data As XName = presLab.GetName("data")
        Dim qta As XName = presLab.GetName("qta")
        Dim codice_prestazione As XName = presLab.GetName("codiceprestazione")
        Dim descrizione As XName = presLab.GetName("descrizione")
        Dim classe As XName = presLab.GetName("classe")
        Dim notaAifa4 As XName = presLab.GetName("notaaifa")
        Dim posolog As XName = presLab.GetName("posologia")
        Dim continua As XName = presLab.GetName("continuativo")
        Dim ubdp As XName = presLab.GetName("flagubdp")
        Dim esenzione As XName = presLab.GetName("codiceesenzione")
        Dim ticket As XName = presLab.GetName("codiceicd9")
        Dim diagnosi_correlata As XName = presLab.GetName("descrizionediagnosi")
        Dim data_esito As XName = presLab.GetName("datarisultato")
        Dim esito As XName = presLab.GetName("risultato")
        Dim lab As XName = presLab.GetName("lab")
        Dim valore_patologico As XName = presLab.GetName("patologico")
        Dim note_xml As XName = presLab.GetName("note")

        Try
            ' Only the first esdat1 row that matches both the prescription number and the client
            ' code is used. Without one, the description falls back to the prescription text, and
            ' the national code, result date and outcome stay unset.
            Dim esame = general.modelBTR.ExecuteStoreQuery(Of esdat1)("Select * from esdat1 where Npresc=" + r.NumPresc.ToString() + " AND Codcli=" + r.Codcli.ToString()).FirstOrDefault
            If esame IsNot Nothing Then
                Dim sql1 As String = "Select * from VSpec where CodVs={0}"
                ' With the {0} placeholder, ExecuteStoreQuery passes the trimmed exam code as a
                ' parameter, and only the first VSpec match is read.
                Dim vs = general.modelBTR.ExecuteStoreQuery(Of VSpec)(sql1, btrTrim(esame.CodEs)).FirstOrDefault
                If vs IsNot Nothing Then
                    codice_vs = btrTrim(vs.DexVs)
                    codnaz = btrTrim(vs.codNaz)
                End If
                ' The result date and outcome are filled only for status R; a Datareg of 0 gives
                ' an empty date instead of converting zero through FromOADate.
                If btrTrim(esame.Status) = "R" Then
                    data_risultato = IIf(esame.Datareg <> 0, DateTime.FromOADate(esame.Datareg).ToString("yyyyMMdd"), "")
                    strEsito = btrTrim(esame.Esito)
                End If
            End If

            ' codice_vs is still Nothing when no VSpec row was found, and VB compares Nothing as
            ' equal to "", so the prescription's own Dex is used in that case too.
            If codice_vs = "" Then codice_vs = btrTrim(r.Dex)

            ' The quantity is written only when it is above 1, so a qta of 1 gives an empty
            ' element and a qta of 3 gives "3". A CodPat of "XXXXXXX" is emitted empty under
            ' codiceicd9, and the tipo name is reused as an empty attribute on codiceprestazione.
            presXel = New XElement(prestazione, _
                                   New XElement(tipo, "V"), _
                                   New XElement(data, IIf(r.Data <> 0, DateTime.FromOADate(r.Data).ToString("yyyyMMdd"), "")), _
                                   New XElement(qta, IIf(r.qta > 1, r.qta.ToString, "")), _
                                   New XElement(codice_prestazione, New XAttribute(tipo, ""), codnaz), _
                                     New XElement(descrizione, codice_vs), _
                                     New XElement(classe, ""), _
                                     New XElement(notaAifa4, ""), _
                                     New XElement(posolog, ""), _
                                     New XElement(continua, ""), _
                                     New XElement(ubdp, btrTrim(r.Urgente)), _
                                     New XElement(esenzione, btrTrim(r.NumTicket)), _
                                     New XElement(ticket, IIf(btrTrim(r.CodPat) = "XXXXXXX", "", btrTrim(r.CodPat))), _
                                     New XElement(diagnosi_correlata, btrTrim(r.Diagnosi)), _
                                     New XElement(data_esito, data_risultato), _
                                     New XElement(esito, strEsito), _
                                     New XElement(lab), _
                                     New XElement(valore_patologico), _
                                     New XElement(note_xml, "")
                                   )
            objExport = True
        Catch ex As Exception
            errore = "QueryPrestazioneVisitaXml: " + ex.Message
            If ex.InnerException IsNot Nothing Then errore += " " + ex.InnerException.Message
            ' The nested Try keeps a failure while reading r's fields, such as r being Nothing,
            ' from replacing the original error before it is logged.
            Try
                errore += " codcli=" + r.Codcli.ToString + " numpresc=" + r.NumPresc.ToString
            Catch
            End Try
            ScriviLog(errore)
        End Try
        Return objExport
    End Function

   
End Class
