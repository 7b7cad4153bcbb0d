Imports System.Data.Objects
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Garrinix.MSSQL
Imports Xunit

' Test classes here write the same registry value (the Garrinix.config folder): they must not run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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

    ' A Garrinix.config with the keys "" (main), CAT1, BTR1 and BDF1 in a new folder named in the
    ' registry, then General's own Set*Connection (Friend) builds the context; no server is reached.
    Private Shared Function Contesto(metodo As String, chiave As String, campo As String) As ObjectContext
        Dim cartella = Path.Combine(Path.GetTempPath(), "garrinix-ef-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim xml = "<conf>"
        For Each pass In {"", "CAT1", "BTR1", "BDF1"}
            For Each kv In {"Datasource=srv", "Catalog=GARRINIX" & pass, "IntegratedSecurity=0", "DatabaseUser=u", "DatabasePassword=p"}
                xml &= "<el section=""MSSQL"" pass=""" & pass & """ key=""" & kv.Split("="c)(0) & """ value=""" & kv.Split("="c)(1) & """ />"
            Next
        Next
        File.WriteAllText(Path.Combine(cartella, "Garrinix.config"), Convert.ToBase64String(Encoding.UTF8.GetBytes(xml & "</conf>")))
        Dim registro = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Alvatro\Garrinix_xp\Cartelle")
        Dim prima = registro.GetValue("GarrinixMSSQLConfigDir")
        registro.SetValue("GarrinixMSSQLConfigDir", cartella)
        Dim g As New General
        Dim t = GetType(General)
        Try
            t.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {chiave})
        Finally
            If prima Is Nothing Then registro.DeleteValue("GarrinixMSSQLConfigDir") Else registro.SetValue("GarrinixMSSQLConfigDir", prima)
            Directory.Delete(cartella, True)
        End Try
        Dim c As ObjectContext = t.GetField(campo, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(g)
        Assert.Contains("Initial Catalog=GARRINIX" & chiave, CType(c.Connection, EntityClient.EntityConnection).StoreConnection.ConnectionString)
        Return c
    End Function

    Private Shared Function Sql(q As IQueryable) As String
        Return CType(q, ObjectQuery).ToTraceString()
    End Function

    <Fact>
    Public Sub MIR_QueryLottiNRE()
        Dim model As GARRINIXEntities = Contesto("SetModelConnection", "", "model")
        Dim query = From b In model.LottiNRE Order By b.dataRichiesta Descending Select b
        Assert.Contains("FROM [dbo].[LottiNREMEF]", Sql(query))
    End Sub

    <Fact>
    Public Sub Catalogo_QueryBranche()
        Dim modelCatalogo As EntitiesCatalogo = Contesto("SetCatalogoConnection", "CAT1", "modelCatalogo")
        Dim query = From branche In modelCatalogo.Branche Order By branche.DescrizioneBranca
        Assert.Contains("ORDER BY [Extent1].[DescrizioneBranca]", Sql(query))
    End Sub

    <Fact>
    Public Sub BTR_QueryGenericsOrderByCodice_DiaStru()
        ' DiaStru is one of the CALDELIX types, so this needs their schema loaded with the BTR model.
        Dim modelBTR As EntitiesIATROSBTR = Contesto("SetBTRConnection", "BTR1", "modelBTR")
        Dim q = modelBTR.DiaStrus.OrderBy(Function(n) n.CoddSt)
        Assert.Contains("FROM [dbo].[DiaStru]", Sql(q))
    End Sub

    <Fact>
    Public Sub BDF_QuerytSFBDF01DanomecommEformafarm()
        Dim modelBDF As EntitiesGarrinixBDF = Contesto("SetBDFConnection", "BDF1", "modelBDF")
        Dim nomecomm = " TACHIPIRINA ", formafarm = "CPR"
        Dim listaQ = From n In modelBDF.tSFBDF01s
                     Where Trim(n.nomecomm) = Trim(nomecomm) _
                     And Trim(n.formafarm) = Trim(formafarm)
                     Order By n.minsan
        Dim testo = Sql(listaQ)
        Assert.Contains("FROM [dbo].[tSFBDF01]", testo)
        Assert.Contains("LTRIM(RTRIM([Extent1].[nomecomm]))", testo)
    End Sub

    ' Every entity set of the four contexts maps to its table (a BTR or BDF table named after its
    ' entity type); the function imports of the BTR context are in its model.
    <Fact>
    Public Sub TuttiGliInsiemi_DiventanoSql()
        Dim contesti = {Contesto("SetModelConnection", "", "model"), Contesto("SetCatalogoConnection", "CAT1", "modelCatalogo"),
                        Contesto("SetBTRConnection", "BTR1", "modelBTR"), Contesto("SetBDFConnection", "BDF1", "modelBDF")}
        Dim insiemi = 0
        For Each c In contesti
            For Each p In c.GetType().GetProperties().Where(Function(x) x.PropertyType.IsGenericType AndAlso x.PropertyType.GetGenericTypeDefinition() Is GetType(ObjectSet(Of )))
                Dim testo = Sql(p.GetValue(c, Nothing))
                Assert.StartsWith("SELECT", testo)
                ' The BTR and BDF tables carry their entity types' names, not their sets' (ageapps, tSFBDF10s).
                If c IsNot contesti(0) AndAlso c IsNot contesti(1) Then Assert.Contains("FROM [dbo].[" & p.PropertyType.GetGenericArguments()(0).Name & "] AS", testo)
                insiemi += 1
            Next
        Next
        Assert.Equal(46 + 6 + 126 + 21, insiemi)
        Dim funzioni = contesti(2).MetadataWorkspace.GetEntityContainer("EntitiesIATROSBTR", System.Data.Metadata.Edm.DataSpace.CSpace).FunctionImports
        Assert.Equal({"anagpaz_chiara", "ioarc07_chiara", "anagpaz_chiara_upd", "ioarc07_chiara_upd", "ioarc07_chiara_ins", "GarrinixIni_chiara", "GarrinixIni_chiara_upd"}, funzioni.Select(Function(f) f.Name))
    End Sub

End Class
