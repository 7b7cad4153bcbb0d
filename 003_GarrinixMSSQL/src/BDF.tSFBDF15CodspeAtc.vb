Partial Public Class BDF

    ''' <summary>
    ''' Ottiene la lista dei prodotti presenti nella tabella tSFBDF15 filtrandoli per i valori specificati dei campi codspe o nomecomm
    ''' </summary>
    ''' <param name="idGarrinixBDF"></param>
    ''' <param name="Op">
    ''' Indica il tipo di operatore da utilizzare per la ricerca dei prodotti nella tabella tSFBDF15
    ''' Se Op è 9 --> where codspe like (codspe%) AND nomecomm like (nomecomm%)
    ''' Se Op è 11 --> where codspe &lt;= codspe AND nomecomm &lt;= nomecomm, in ordine decrescente
    ''' Per qualsiasi altro valore di Op --> where codspe = codspe AND nomecomm = nomecomm
    ''' </param>
    ''' <param name="codspe"></param>
    ''' <param name="nomecomm"></param>
    ''' <param name="tSFBDF15s">Parametro di uscita che conterrà la lista dei prodotti presenti nella tabella tSFBDF15</param>
    ''' <param name="errore">Parametro di uscita che conterrà il testo dell'errore nel caso dovesse verificarsi</param>
    Public Function QuerytSFBDF15DacodspeEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal codspe As String, ByVal nomecomm As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
        Try
            ' The connection must be chosen before general.modelBDF is read, because every query
            ' below runs against that model.
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    Dim Query As String = "Select * from tSFBDF15 where codspe like {0} AND nomecomm like {1} order by codspe asc, nomecomm asc"
                    ' The placeholders are passed as parameters. "%" goes after the trimmed value,
                    ' so this is a prefix match and an empty code matches every non-null value.
                    ' The table column is compared untrimmed.
                    tSFBDF15s = general.modelBDF.ExecuteStoreQuery(Of tSFBDF15)(Query, Trim(codspe) + "%", Trim(nomecomm) + "%").ToList()
                Case 11
                    Dim query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s _
                 Where Trim(n.codspe) <= Trim(codspe) And Trim(n.nomecomm) <= Trim(nomecomm) _
                 Order By n.codspe Descending, n.nomecomm Descending)
                    ' ToList runs the query here, inside the Try, so database errors reach the
                    ' Catch.
                    tSFBDF15s = query.ToList
                Case Else
                    Dim query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s _
                Where Trim(n.codspe) = Trim(codspe) And Trim(n.nomecomm) = Trim(nomecomm) _
                Order By n.minsan)
                    tSFBDF15s = query.ToList
            End Select

            ' On success errore is left as the caller passed it.
            Return True
        Catch err As Exception
            errore = err.Message
            ' The inner message is appended because Entity Framework wraps store errors, and the
            ' outer message alone can hide the cause.
            If err.InnerException IsNot Nothing Then errore = errore & " " & err.InnerException.Message
            ' The same log prefix is used by QuerytSFBDF15DaatcEnomecomm, so the log does not show
            ' which method failed.
            General.ScriviLog("QuerytSFBDF15: " & errore)
            ' On failure tSFBDF15s keeps whatever value the caller passed in.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ottiene la lista dei prodotti presenti nella tabella tSFBDF15 filtrandoli per i valori specificati dei campi atc o nomecomm
    ''' </summary>
    ''' <param name="idGarrinixBDF"></param>
    ''' <param name="Op">
    ''' Indica il tipo di operatore da utilizzare per la ricerca dei prodotti nella tabella tSFBDF15
    ''' Se Op è 9 --> where atc like (atc%) AND nomecomm like (nomecomm%)
    ''' Se Op è 11 --> where atc &lt;= atc AND nomecomm &lt;= nomecomm, in ordine decrescente
    ''' Per qualsiasi altro valore di Op --> where atc = atc AND nomecomm = nomecomm
    ''' </param>
    ''' <param name="atc"></param>
    ''' <param name="nomecomm"></param>
    ''' <param name="tSFBDF15s">Parametro di uscita che conterrà la lista dei prodotti presenti nella tabella tSFBDF15</param>
    ''' <param name="errore">Parametro di uscita che conterrà il testo dell'errore nel caso dovesse verificarsi</param>
    Public Function QuerytSFBDF15DaatcEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal atc As String, ByVal nomecomm As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            Select Case Op
                Case 9
                    Dim query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s _
                    Where Trim(n.atc).StartsWith(Trim(atc)) And Trim(n.nomecomm).StartsWith(Trim(nomecomm)) _
                    Order By n.atc, n.nomecomm)
                    tSFBDF15s = query.ToList
                Case 11
                    Dim query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s _
                     Where Trim(n.atc) <= Trim(atc) And Trim(n.nomecomm) <= Trim(nomecomm) _
                     Order By n.atc Descending, n.nomecomm Descending)
                    tSFBDF15s = query.ToList
                Case Else
                    Dim query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s _
                    Where Trim(n.atc) = Trim(atc) And Trim(n.nomecomm) = Trim(nomecomm) _
                    Order By n.minsan)
                    tSFBDF15s = query.ToList
            End Select

            Return True
        Catch err As Exception
            errore = err.Message
            If err.InnerException IsNot Nothing Then errore = errore & " " & err.InnerException.Message
            General.ScriviLog("QuerytSFBDF15: " & errore)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ottiene la lista di tutti i prodotti presenti nella tabella tSFBDF15
    ''' </summary>
    ''' <param name="idGarrinixBDF"></param>
    ''' <param name="tSFBDF15s">Parametro di uscita che conterrà la lista dei prodotti presenti nella tabella tSFBDF15</param>
    ''' <param name="errore">Parametro di uscita che conterrà il testo dell'errore nel caso dovesse verificarsi</param>
    Public Function QuerytSFBDF15OrderbyMinsan(ByVal idGarrinixBDF As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
        Try
            general.SetBDFConnection(idGarrinixBDF)
            ' The whole table is loaded into memory without any filter.
            Dim Query As IOrderedQueryable(Of tSFBDF15) = (From n In general.modelBDF.tSFBDF15s Order By n.minsan)
            tSFBDF15s = Query.ToList
            Return True
        Catch ex As Exception
            errore = ex.Message
            If ex.InnerException IsNot Nothing Then errore = errore & " " & ex.InnerException.Message
            General.ScriviLog("QuerytSFBDF15OrderbyMinsan: " & errore)
            Return False
        End Try
    End Function

End Class
