' Reads and writes rows in the BTR database through the shared context general.modelBTR. Most
' routines first point that context at a target with General.SetBTRConnection(idGarrinixBTR);
' set_esDaReg instead passes the id to InsertGeneric. The routines insert a row, resolve a code
' from a national code or a description, check for a duplicate prescription, or clear a fixed set
' of tables. They share one contract: True on success, and on an exception a prefixed message in
' the ByRef errore and the default False result, since no Catch returns a value.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Globalization
Imports System.Xml.Serialization
Imports System.Linq
Imports System.Transactions
Imports System.Runtime.Serialization.Formatters.Binary

Partial Class Freenet
    Inherits BTR

#Region "FREENET"
#Region "funzioni private"
#Region "scrittura dati"



    ''' <summary>
    ''' Builds one esDaReg row that holds the single exam code in vetcodes1. A blank or
    ''' whitespace-only CodEs is rejected before anything is written. A Nothing CodEs fails on Trim
    ''' and is reported through errore like any other exception.
    ''' </summary>
    Private Function set_esDaReg(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal Npresc As Int32, ByVal CodEs As String, ByRef errore As String) As Boolean
        Try
            If CodEs.Trim = "" Then Throw New Exception("Impossibile inserire esDaReg con CodEs vuoto")
            Dim esa As New esDaReg
            esa.Npresc = Npresc
            esa.codcli = codcli
            ' Every text column, including all 59 unused code slots, gets an empty string, so no
            ' field of the inserted row is left Nothing.
            esa.filler = ""
            esa.vetcodes1 = CodEs
            esa.vetcodes2 = ""
            esa.vetcodes3 = ""
            esa.vetcodes4 = ""
            esa.vetcodes5 = ""
            esa.vetcodes6 = ""
            esa.vetcodes7 = ""
            esa.vetcodes8 = ""
            esa.vetcodes9 = ""
            esa.vetcodes10 = ""
            esa.vetcodes11 = ""
            esa.vetcodes12 = ""
            esa.vetcodes13 = ""
            esa.vetcodes14 = ""
            esa.vetcodes15 = ""
            esa.vetcodes16 = ""
            esa.vetcodes17 = ""
            esa.vetcodes18 = ""
            esa.vetcodes19 = ""
            esa.vetcodes20 = ""
            esa.vetcodes21 = ""
            esa.vetcodes22 = ""
            esa.vetcodes23 = ""
            esa.vetcodes24 = ""
            esa.vetcodes25 = ""
            esa.vetcodes26 = ""
            esa.vetcodes27 = ""
            esa.vetcodes28 = ""
            esa.vetcodes29 = ""
            esa.vetcodes30 = ""
            esa.vetcodes31 = ""
            esa.vetcodes32 = ""
            esa.vetcodes33 = ""
            esa.vetcodes34 = ""
            esa.vetcodes35 = ""
            esa.vetcodes36 = ""
            esa.vetcodes37 = ""
            esa.vetcodes38 = ""
            esa.vetcodes39 = ""
            esa.vetcodes40 = ""
            esa.vetcodes41 = ""
            esa.vetcodes42 = ""
            esa.vetcodes43 = ""
            esa.vetcodes44 = ""
            esa.vetcodes45 = ""
            esa.vetcodes46 = ""
            esa.vetcodes47 = ""
            esa.vetcodes48 = ""
            esa.vetcodes49 = ""
            esa.vetcodes50 = ""
            esa.vetcodes51 = ""
            esa.vetcodes52 = ""
            esa.vetcodes53 = ""
            esa.vetcodes54 = ""
            esa.vetcodes55 = ""
            esa.vetcodes56 = ""
            esa.vetcodes57 = ""
            esa.vetcodes58 = ""
            esa.vetcodes59 = ""
            esa.vetcodes60 = ""
            ' InsertGeneric reports its own failure in errore. Throwing it again sends it through
            ' the Catch, so the caller receives "ERRORE set_esDaReg: " followed by that message.
            If Not InsertGeneric(Of esDaReg)(idGarrinixBTR, esa, errore) Then Throw New Exception(errore)
            Return True
        Catch ex As Exception
            errore = "ERRORE set_esDaReg: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Writes nothing and returns True for every input; errore is left as the caller passed it.
    ''' </summary>
    Private Function set_esdat2(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal Npresc As Integer, ByVal labXel As XElement, ByRef errore As String) As Boolean
        Try
            Return True
        Catch ex As Exception
            errore = "ERRORE set_esdat2: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Resolves a Psp code in two steps and stops at the first that yields a code. First it tries
    ''' an exact match on the trimmed national code, then a case-insensitive match on the
    ''' description. If both inputs are blank or nothing matches, codPsp stays "" and the result is
    ''' still True, so "not found" is not an error.
    ''' </summary>
    Private Function get_CodPsp(ByVal idGarrinixBTR As String, ByVal descrVisita As String, ByVal codnaz As String, ByVal codiceprestazioneTipo As String, ByRef codPsp As String, ByRef errore As String) As Boolean
        Try
            General.SetBTRConnection(idGarrinixBTR)
            codPsp = ""
            If codPsp = "" AndAlso codnaz.Trim <> "" Then
                ' ExecuteStoreQuery sends the {0} value as a query parameter rather than pasting
                ' it into the SQL text.
                Dim SQL As String = "Select * from Psp where CodNaz = {0}"
                Dim lista As List(Of Psp)
                lista = general.modelBTR.ExecuteStoreQuery(Of Psp)(SQL, codnaz.Trim).ToList
                ' Only a unique hit counts. If two Psp rows share national code "123", this step
                ' yields nothing and the description lookup decides.
                If lista.Count = 1 Then codPsp = lista.First.CodPsp
            End If
            If codPsp = "" AndAlso descrVisita.Trim <> "" Then
                ' The explicit collation makes the comparison case-insensitive whatever the column
                ' collation is, so "visita" matches "VISITA". With several matches, the first row
                ' the server returns wins, because there is no ORDER BY.
                Dim SQL As String = "Select * from Psp where DexpSp = {0} COLLATE Latin1_General_CI_AS"
                Dim lista As List(Of Psp)
                lista = general.modelBTR.ExecuteStoreQuery(Of Psp)(SQL, descrVisita.Trim).ToList
                If lista.Count > 0 Then codPsp = lista.First.CodPsp
            End If
            Return True
        Catch ex As Exception
            errore = "ERRORE get_CodPsp: " & ex.Message
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Uses the same two-step lookup as get_CodPsp, against DiaStru on CodNaz, then DexdSt. A
    ''' unique national-code hit is taken first, otherwise the first case-insensitive description
    ''' match; CoddSt stays "" when neither finds a row.
    ''' </summary>
    Private Function get_CodDst(ByVal idGarrinixBTR As String, ByVal descrVisita As String, ByVal codnaz As String, ByVal codiceprestazioneTipo As String, ByRef CoddSt As String, ByRef errore As String) As Boolean
        Try
            General.SetBTRConnection(idGarrinixBTR)
            CoddSt = ""
            If CoddSt = "" AndAlso codnaz.Trim <> "" Then
                Dim SQL As String = "Select * from DiaStru where CodNaz = {0}"
                Dim lista As List(Of DiaStru)
                lista = general.modelBTR.ExecuteStoreQuery(Of DiaStru)(SQL, codnaz.Trim).ToList
                If lista.Count = 1 Then CoddSt = lista.First.CoddSt
            End If
            If CoddSt = "" AndAlso descrVisita.Trim <> "" Then
                Dim SQL As String = "Select * from DiaStru where DexdSt = {0} COLLATE Latin1_General_CI_AS"
                Dim lista As List(Of DiaStru)
                lista = general.modelBTR.ExecuteStoreQuery(Of DiaStru)(SQL, descrVisita.Trim).ToList
                If lista.Count > 0 Then CoddSt = lista.First.CoddSt
            End If
            Return True
        Catch ex As Exception
            errore = "ERRORE get_CodDst: " & ex.Message
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Uses the same two-step lookup against AnPat on codnaz, then dex. It returns True with cod =
    ''' "" when nothing is found.
    ''' </summary>
    Private Function get_CodAnPat(ByVal idGarrinixBTR As String, ByVal descrVisita As String, ByVal codnaz As String, ByVal codiceprestazioneTipo As String, ByRef cod As String, ByRef errore As String) As Boolean
        Try
            General.SetBTRConnection(idGarrinixBTR)
            cod = ""
            If cod = "" AndAlso codnaz.Trim <> "" Then
                Dim SQL As String = "Select * from AnPat where codnaz = {0}"
                Dim lista As List(Of AnPat)
                lista = general.modelBTR.ExecuteStoreQuery(Of AnPat)(SQL, codnaz.Trim).ToList
                If lista.Count = 1 Then cod = lista.First.cod
            End If
            If cod = "" AndAlso descrVisita.Trim <> "" Then
                Dim SQL As String = "Select * from AnPat where dex = {0} COLLATE Latin1_General_CI_AS"
                Dim lista As List(Of AnPat)
                lista = general.modelBTR.ExecuteStoreQuery(Of AnPat)(SQL, descrVisita.Trim).ToList
                If lista.Count > 0 Then cod = lista.First.cod
            End If
            Return True
        Catch ex As Exception
            errore = "ERRORE get_CodAnPat: " & ex.Message
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Sets esiste when a prescriz row already has the same Data, Tipo and Dex. For Tipo "F" it
    ''' also counts a row with the same Data, Tipo and KeyFarm, even when Dex differs.
    ''' </summary>
    Private Function check_EsistePrescrizioneUguale(ByVal idGarrinixBTR As String, ByVal rkdPre As prescriz, ByRef esiste As Boolean, ByRef errore As String) As Boolean
        Try
            esiste = False
            General.SetBTRConnection(idGarrinixBTR)
            Dim SQL As String
            ' Data is written into the SQL as a number with ten decimals in the invariant culture,
            ' so the separator is always "." whatever the thread culture. For example, 12.5
            ' becomes "12.5000000000", and the match is exact equality on that value.
            SQL = "Select * from prescriz where Data = " & CDbl(rkdPre.Data).ToString("0.0000000000", CultureInfo.InvariantCulture) & " AND Tipo = {0} AND Dex = {1}"

            Dim lista As List(Of prescriz)
            ' Tipo and Dex are sent as "" when Nothing, so the query never carries a null
            ' parameter.
            lista = general.modelBTR.ExecuteStoreQuery(Of prescriz)(SQL, If(rkdPre.Tipo, ""), If(rkdPre.Dex, "")).ToList
            If lista.Count > 0 Then esiste = True

            ' A Nothing Tipo compares as an empty string in VB, so it simply fails the "F" test
            ' instead of throwing.
            If Not esiste And rkdPre.Tipo = "F" Then
                Dim SQL2 As String
                ' KeyFarm is placed into the SQL text through its own ToString, while Tipo still
                ' goes in as a parameter.
                SQL2 = "Select * from prescriz where Data = " & CDbl(rkdPre.Data).ToString("0.0000000000", CultureInfo.InvariantCulture) & " AND Tipo = {0} AND KeyFarm = " & rkdPre.KeyFarm.ToString
                Dim lista2 As List(Of prescriz)
                lista2 = general.modelBTR.ExecuteStoreQuery(Of prescriz)(SQL2, If(rkdPre.Tipo, "")).ToList
                If lista2.Count > 0 Then esiste = True
            End If

            Return True
        Catch ex As Exception
            errore = "ERRORE check_EsistePrescrizioneUguale: " & ex.Message
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Empties 18 entity sets of the BTR model in one pass. Each loop loads the rows of its set and
    ''' marks them for deletion. Nothing reaches the database until the single SaveChanges at the
    ''' end.
    ''' </summary>
    Public Function SbiancaTabelleMista(ByVal idGarrinixBTR As String, ByRef errore As String) As Boolean
        Try
            General.SetBTRConnection(idGarrinixBTR)
            ' delete tabelle
            For Each obj In general.modelBTR.rmarc01s
                general.modelBTR.rmarc01s.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.rmarc02s
                general.modelBTR.rmarc02s.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.anagpazs
                general.modelBTR.anagpazs.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.ioarc07s
                general.modelBTR.ioarc07s.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.esenzs
                general.modelBTR.esenzs.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.altrEses
                general.modelBTR.altrEses.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.rafs
                general.modelBTR.rafs.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.ras
                general.modelBTR.ras.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.problemis
                general.modelBTR.problemis.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.diarios
                general.modelBTR.diarios.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.misures
                general.modelBTR.misures.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.prescrizs
                general.modelBTR.prescrizs.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.ricettes
                general.modelBTR.ricettes.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.esdat1s
                general.modelBTR.esdat1s.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.esDaRegs
                general.modelBTR.esDaRegs.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.esdat2s
                general.modelBTR.esdat2s.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.farmconts
                general.modelBTR.farmconts.DeleteObject(obj)
            Next
            For Each obj In general.modelBTR.farmSosps
                general.modelBTR.farmSosps.DeleteObject(obj)
            Next
            ' All deletions marked above are sent together here. If the database rejects one, the
            ' exception lands in the Catch below.
            Dim i As Int32 = general.modelBTR.SaveChanges
            Return True
        Catch ex As Exception
            errore = "SbiancaTabelleMista: " & ex.Message
            ' Entity Framework update errors usually carry the database's own message in
            ' InnerException, so it is appended to keep the real cause in the message.
            If ex.InnerException IsNot Nothing Then errore &= " " & ex.InnerException.Message
            ' Unlike the other routines, this one also writes the failure to the log through
            ' General.ScriviLog before returning False.
            General.ScriviLog(errore)
        End Try
    End Function

#End Region
#End Region
#End Region

End Class
