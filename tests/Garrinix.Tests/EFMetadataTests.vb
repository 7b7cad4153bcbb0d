Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.IO
Imports System.Reflection
Imports Garrinix.MSSQL
Imports Xunit

Public Class EFMetadataTests

    ' Mono's System.Data.Entity is built without its embedded resources (the EDM schemas and the SQL
    ' Server provider manifest); the EntityFramework 6.1 package carries them under the same names.
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ResourceResolve,
            Function(s As Object, e As ResolveEventArgs) As Assembly
                If e.RequestingAssembly Is Nothing OrElse e.RequestingAssembly.GetName().Name <> "System.Data.Entity" Then Return Nothing
                Dim dll = If(e.Name.Contains(".SqlClient."), "EntityFramework.SqlServer.dll", "EntityFramework.dll")
                Return Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dll))
            End Function
    End Sub

    Private Shared Function Connessione(modello As String, Optional altro As String = "") As EntityConnection
        Dim b As New EntityConnectionStringBuilder
        b.Provider = "System.Data.SqlClient"
        b.Metadata = "res://*/" & modello & ".csdl|res://*/" & modello & ".ssdl|res://*/" & modello & ".msl" & altro
        b.ProviderConnectionString = "Data Source=srv;Initial Catalog=db;User ID=u;Password=p;MultipleActiveResultSets=True;"
        Return New EntityConnection(b.ConnectionString)
    End Function

    Private Shared Function Sql(q As IQueryable) As String
        Return CType(q, ObjectQuery).ToTraceString()
    End Function

    <Fact>
    Public Sub Garrinix_QueryLottiNRE()
        Dim model As New GARRINIXEntities(Connessione("GARRINIX.ModelGarrinix"))
        Dim query = From b In model.LottiNRE Order By b.dataRichiesta Descending Select b
        Assert.Contains("FROM [dbo].[LottiNREMEF]", Sql(query))
    End Sub

    <Fact>
    Public Sub Catalogo_QueryBranche()
        Dim modelCatalogo As New EntitiesCatalogo(Connessione("GARRINIX-CAT.ModelCatalogo"))
        Dim query = From branche In modelCatalogo.Branche Order By branche.DescrizioneBranca
        Assert.Contains("ORDER BY [Extent1].[DescrizioneBranca]", Sql(query))
    End Sub

    <Fact>
    Public Sub BTR_QueryGenericsOrderByCodice_DiaStru()
        Dim modelBTR As New EntitiesIATROSBTR(Connessione("GARRINIX-BTR.ModelGarrinixBTR", "|res://*/GARRINIX-BTR.ModelGarrinixCALDELIX.csdl"))
        Dim q = modelBTR.DiaStrus.OrderBy(Function(n) n.CoddSt)
        Assert.Contains("FROM [dbo].[DiaStru]", Sql(q))
    End Sub

    <Fact>
    Public Sub BDF_QuerytSFBDF01DanomecommEformafarm()
        Dim modelBDF As New EntitiesGarrinixBDF(Connessione("GARRINIX-BDF.ModelGarrinixBDF"))
        Dim nomecomm = " TACHIPIRINA ", formafarm = "CPR"
        Dim listaQ = From n In modelBDF.tSFBDF01s
                     Where Trim(n.nomecomm) = Trim(nomecomm) _
                     And Trim(n.formafarm) = Trim(formafarm)
                     Order By n.minsan
        Dim testo = Sql(listaQ)
        Assert.Contains("FROM [dbo].[tSFBDF01]", testo)
        Assert.Contains("LTRIM(RTRIM([Extent1].[nomecomm]))", testo)
    End Sub

End Class
