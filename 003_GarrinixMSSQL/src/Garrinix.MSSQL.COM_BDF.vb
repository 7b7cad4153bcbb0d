''' <summary>
''' The members BDF names in its Implements _BDF clauses (BDF.3, BDF.7). It stands at namespace level,
''' apart from the interface that ComClass makes for BDF.
''' </summary>
Public Interface _BDF
    ''' <summary>
    ''' Every member takes idGarrinixBDF first and ends with ByRef errore. Rows come back through a
    ''' ByRef parameter placed just before errore, beside the Boolean result.
    ''' </summary>
    Function QuerytSFBDF01DaatcEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal atc As String, ByVal nomecomm As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean
    Function QuerytSFBDF01OrderbyMinsan(ByVal idGarrinixBDF As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean
    Function QuerytSFBDF01OrderbyNomecomm(ByVal idGarrinixBDF As String, ByRef tSFBDF01s As List(Of tSFBDF01), ByRef errore As String) As Boolean
    ''' <summary>
    ''' Unlike the list-returning members, this one and QuerytSFBDF03DaCodsost fill a single
    ''' tSFBDF02 or tSFBDF03 through ByRef.
    ''' </summary>
    Function QuerytSFBDF02DaCasafarm(ByVal idGarrinixBDF As String, ByVal CasaFarm As String, ByRef tSFBDF02 As tSFBDF02, ByRef errore As String) As Boolean
    Function QuerytSFBDF02DaNomecasa(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal NomeCasa As String, ByRef tSFBDF02s As List(Of tSFBDF02), ByRef errore As String) As Boolean
    Function QuerytSFBDF02OrderbyCasafarm(ByVal idGarrinixBDF As String, ByRef tSFBDF02s As List(Of tSFBDF02), ByRef errore As String) As Boolean
    Function QuerytSFBDF03DaCodsost(ByVal idGarrinixBDF As String, ByVal Codsost As String, ByRef tSFBDF03 As tSFBDF03, ByRef errore As String) As Boolean
    ''' <summary>
    ''' As in QuerytSFBDF01DaatcEnomecomm and QuerytSFBDF02DaNomecasa, Op comes right after
    ''' idGarrinixBDF and before the search values.
    ''' </summary>
    Function QuerytSFBDF15Dakeyfarm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal keyfarm As Integer, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
    Function QuerytSFBDF15Danomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal nomecomm As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
    Function QuerytSFBDF15DacasafarmEnomecomm(ByVal idGarrinixBDF As String, ByVal Op As Integer, ByVal casafarm As String, ByVal nomecomm As String, ByRef tSFBDF15s As List(Of tSFBDF15), ByRef errore As String) As Boolean
End Interface
