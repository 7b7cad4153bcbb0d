Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Garrinix.MSSQL
Imports Xunit

''' <summary>
''' Tests the SQL Server side helpers (General, Des3, Catalogo, Dematerializzazione, BTR, Freenet)
''' by calling them directly; none of them needs a server. Each test that touches files makes its
''' own folder with CartellaNuova and deletes it in Finally. The config test points the registry
''' value GarrinixMSSQLConfigDir at that folder and then restores the previous value, or deletes it
''' if there was none. Because EFMetadataTests writes the same value, the assembly-wide
''' DisableTestParallelization setting keeps the two classes apart. Private members of BTR and
''' Freenet are reached by reflection.
''' </summary>
Public Class MSSQLTests

    <Fact>
    Public Sub Des3_CifraEDecifra()
        Dim a = Des3.EncryptText("RSSMRA80A01H501U")
        Dim b = Des3.EncryptText("VRDLGI75B02F205X")
        ' Different plain texts must give different cipher texts, the cipher text must differ from
        ' its input, and DecryptText must restore the input exactly.
        Assert.NotEqual(a, b)
        Assert.NotEqual("RSSMRA80A01H501U", a)
        Assert.Equal("RSSMRA80A01H501U", Des3.DecryptText(a))
    End Sub

    Private Shared Function CartellaNuova() As String
        ' The GUID in "N" format is 32 hex digits with no dashes, so each call gets a folder no
        ' other run uses; the caller deletes it.
        Dim d = Path.Combine(Path.GetTempPath(), "garrinix-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    <Fact>
    Public Sub General_GarrinixConfig_FileBase64NellaCartellaDelRegistro()
        Dim cartella = CartellaNuova()
        ' CreateSubKey opens the key or creates it under the local machine hive. That needs write
        ' access, and prima keeps the old value for the Finally block.
        Dim chiave = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Alvatro\Garrinix_xp\Cartelle")
        Dim prima = chiave.GetValue("GarrinixMSSQLConfigDir")
        chiave.SetValue("GarrinixMSSQLConfigDir", cartella)
        Try
            Dim chiavi = {"Datasource", "Catalog", "IntegratedSecurity", "DatabaseUser", "DatabasePassword"}
            ' Five el elements with pass "" whose values are the key plus "0", e.g. Catalog gives
            ' Catalog0; the file holds the Base64 of this UTF-8 XML.
            Dim xml = "<conf>" & String.Concat(From k In chiavi Select "<el section=""MSSQL"" pass="""" key=""" & k & """ value=""" & k & "0"" />") & "</conf>"
            Dim fileConfig = Path.Combine(cartella, "Garrinix.config")
            File.WriteAllText(fileConfig, Convert.ToBase64String(Encoding.UTF8.GetBytes(xml)))
            Dim errore As String = "", ds, cat, integrata, usr, pwd As String
            Dim g As New General

            ' A new pass starts as a copy of pass "", then single values change.
            Assert.True(g.AggiungiMSSQLPassaAFileConfig("studio2", errore), errore)
            Assert.True(g.ScriviElementoFileConfig("studio2", "Catalog", "GARRINIX2", errore), errore)
            ' A fresh General does the reading, so the check rests on what g wrote to the file.
            Assert.True(New General().LeggiConfigurazioneDaFile("studio2", ds, cat, integrata, usr, pwd, errore), errore)
            ' Only Catalog differs from pass "", so the other four values came from the copy.
            Assert.Equal({"Datasource0", "GARRINIX2", "IntegratedSecurity0", "DatabaseUser0", "DatabasePassword0"}, {ds, cat, integrata, usr, pwd})
            Assert.Contains("pass=""studio2""", Encoding.UTF8.GetString(Convert.FromBase64String(File.ReadAllText(fileConfig))))
            Dim elenco As String() = Nothing
            Assert.True(g.EnumeraMSSQLPassaAFileConfig(elenco, errore), errore)
            Assert.Equal({"", "studio2"}, elenco)

            ' All rows read, one changed, all written back.
            Dim righe As ObjectModel.ObservableCollection(Of GarrinixConfigRow) = Nothing
            Assert.True(g.LeggiElementiFileConfig(righe, errore), errore)
            ' Five keys times two passes ("" and studio2) give ten rows.
            Assert.Equal(10, righe.Count)
            righe.First(Function(r) r.pass = "studio2" AndAlso r.key = "DatabaseUser").value = "medico"
            Assert.True(g.ScriviElementiFileConfig(righe, errore), errore)
            Dim valore As String = ""
            Assert.True(g.LeggiElementoFileConfig("studio2", "DatabaseUser", valore, errore), errore)
            Assert.Equal("medico", valore)

            ' Adding a pass that already exists fails.
            Assert.False(g.AggiungiMSSQLPassaAFileConfig("studio2", errore))
            Assert.True(g.RimuoviMSSQLPassaAFileConfig("studio2", errore), errore)
            ' Once the pass is removed, reading it fails and the error text names the missing
            ' pass.
            Assert.False(New General().LeggiConfigurazioneDaFile("studio2", ds, cat, integrata, usr, pwd, errore))
            Assert.Contains("PassaA inesistente", errore)
        Finally
            ' The registry is put back as it was before the test, even when an assertion failed.
            If prima Is Nothing Then chiave.DeleteValue("GarrinixMSSQLConfigDir") Else chiave.SetValue("GarrinixMSSQLConfigDir", prima)
            chiave.Close()
            Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub General_ConfigurazioneInLinea()
        Dim errore As String = "", ds, cat, integrata, usr, pwd As String
        Dim g As New General
        ' An argument in the ds=;cat=;usr=;pwd= form is parsed in place of a pass name; with no
        ' integrated-security part, integrata comes back "0".
        Assert.True(g.LeggiConfigurazioneDaFile("ds=SRV\SQL;cat=GARRINIX;usr=sa;pwd=segreta", ds, cat, integrata, usr, pwd, errore), errore)
        Assert.Equal({"SRV\SQL", "GARRINIX", "0", "sa", "segreta"}, {ds, cat, integrata, usr, pwd})
        ' Without usr and pwd the inline form is rejected.
        Assert.False(g.LeggiConfigurazioneDaFile("ds=SRV;cat=GARRINIX", ds, cat, integrata, usr, pwd, errore))
    End Sub

    <Fact>
    Public Sub General_VersioneDaRisorsaDelFile()
        ' A PE file whose version resource carries FileVersion 3.7.0.12 and Comments "... [B42]".
        Dim cartella = CartellaNuova()
        ' DefineVersionInfoResource builds the Win32 version resource from the assembly
        ' attributes: AssemblyFileVersion becomes FileVersion and AssemblyDescription becomes
        ' Comments.
        Dim ab = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("prova"), Emit.AssemblyBuilderAccess.Save, cartella)
        ab.SetCustomAttribute(New Emit.CustomAttributeBuilder(GetType(AssemblyDescriptionAttribute).GetConstructor({GetType(String)}), {"Garrinix [B42] prova"}))
        ab.SetCustomAttribute(New Emit.CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), {"3.7.0.12"}))
        ab.DefineDynamicModule("prova", "prova.dll")
        ab.DefineVersionInfoResource()
        ab.Save("prova.dll")
        Dim p1 As String = "", p2 As String = "", errore As String = ""
        Assert.True(New General().LeggiVersioneFileGarrinixExe(Path.Combine(cartella, "prova.dll"), p1, p2, errore), errore)
        Assert.Equal("3.7.12", p1)
        ' Only the text between the square brackets of Comments is returned.
        Assert.Equal("B42", p2)
        ' A file that does not exist returns False instead of throwing.
        Assert.False(New General().LeggiVersioneFileGarrinixExe(Path.Combine(cartella, "manca.dll"), p1, p2, errore))
        Directory.Delete(cartella, True)
    End Sub

    <Fact>
    Public Sub General_ZipEGarrinixXml()
        Dim cartella = CartellaNuova()
        Try
            Dim errore As String = "", valore As String = ""
            Dim g As New General
            File.WriteAllText(Path.Combine(cartella, "garrinix.xml"), "<GARRINIX><Cartelle><Dati>C:\dati</Dati></Cartelle></GARRINIX>")
            ' The element path runs from the root, with parts separated by backslashes.
            Assert.True(g.ScriviElementoFileGarrinixXml(cartella, "GARRINIX\Cartelle\Dati", "D:\nuovi", errore), errore)
            Assert.True(g.LeggiElementoFileGarrinixXml(cartella, "GARRINIX\Cartelle\Dati", valore, errore), errore)
            Assert.Equal("D:\nuovi", valore)
            Assert.False(g.LeggiElementoFileGarrinixXml(cartella, "GARRINIX\Manca", valore, errore))

            ' The same name added twice replaces the entry.
            Dim zip = Path.Combine(cartella, "archivio.zip"), dato = Path.Combine(cartella, "dato.txt")
            File.WriteAllText(dato, "uno")
            Assert.True(g.ZipAddOrUpdateFile(zip, "pw", dato, errore), errore)
            File.WriteAllText(dato, "due")
            Assert.True(g.ZipAddOrUpdateFile(zip, "pw", dato, errore), errore)
            ' Reading the archive back with DotNetZip checks that there is one entry and that,
            ' extracted with the password, it holds the second content.
            Using z = Ionic.Zip.ZipFile.Read(zip), m As New MemoryStream
                Assert.Equal(1, z.Count)
                z("dato.txt").ExtractWithPassword(m, "pw")
                Assert.Equal("due", Encoding.UTF8.GetString(m.ToArray))
            End Using
            ' A missing source file makes the call fail.
            Assert.False(g.ZipAddOrUpdateFile(zip, "pw", Path.Combine(cartella, "manca.txt"), errore))
        Finally
            Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub Dematerializzazione_CodiceAutenticazioneDallaRisposta()
        Dim dem As New Dematerializzazione
        Dim codice As String = "", errore As String = ""
        ' Errori holds the response text, and the tag is found even with a namespace prefix.
        Dim r As New RicettaCDA2 With {.Errori = "<esito>0000</esito><ns2:codAutenticazione>1234567890ABCDEF</ns2:codAutenticazione><ns2:dataInserimento>2024-01-02</ns2:dataInserimento>"}
        Assert.True(dem.QueryCodiceAutenticazioneRicettaDem(r, codice, errore), errore)
        Assert.Equal("1234567890ABCDEF", codice)
        r.Errori = "<esito>9999</esito>"
        ' Without a codAutenticazione tag the call still succeeds, and the code comes back empty.
        Assert.True(dem.QueryCodiceAutenticazioneRicettaDem(r, codice, errore))
        Assert.Equal("", codice)
        ' Fewer than 60 characters from the tag on: the code is still read.
        r.Errori = "<codAutenticazione>12</codAutenticazione>"
        Assert.True(dem.QueryCodiceAutenticazioneRicettaDem(r, codice, errore), errore)
        Assert.Equal("12", codice)
    End Sub

    <Fact>
    Public Sub Catalogo_CercaFileTieneSoloLaPropriaASL()
        Dim cartella = CartellaNuova()
        Try
            For Each nome In {"GARRINIX-CATAsl1_42.bak", "GARRINIX-CATASL2_40.bak", "GARRINIX-CATASL2.bak", "altro_1.bak", "GARRINIX-CATASL3_1.txt"}
                File.WriteAllText(Path.Combine(cartella, nome), "")
            Next
            Dim trovato As String = Nothing, errore As String = ""
            ' The ASL is matched without regard to case: asl1 finds GARRINIX-CATAsl1_42.bak.
            Assert.True(New Catalogo().CatalogoCercaFile(cartella, "asl1", trovato, errore), errore)
            Assert.Equal(Path.Combine(cartella, "GARRINIX-CATAsl1_42.bak"), trovato)
            ' Only GARRINIX-CATASL2_40.bak is gone: a .bak of another ASL with an underscore
            ' number. The one without a number, the .txt and the unrelated name all stay.
            Assert.Equal({"GARRINIX-CATASL2.bak", "GARRINIX-CATASL3_1.txt", "GARRINIX-CATAsl1_42.bak", "altro_1.bak"},
                         Directory.GetFiles(cartella).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray)
        Finally
            Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub RegolePure_TrimQuotaturaPosologia()
        ' btrTrim: NUL at the start means empty field; CR, LF and NUL are dropped.
        Assert.Equal("AB", General.btrTrim("AB " & vbCrLf & vbNullChar))
        ' A leading NUL returns Nothing, not an empty string.
        Assert.Null(General.btrTrim(vbNullChar & "AB"))

        ' BTR quotes table and index names before splicing them into ALTER INDEX.
        Dim quota = Function(nome As String, s As String) GetType(BTR).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {s})
        ' Each dotted part is bracketed on its own.
        Assert.Equal("[dbo].[Tab]", quota("QuotaNomeOggetto", "dbo.Tab"))
        ' A name already in brackets is kept as it is.
        Assert.Equal("[a]]b]", quota("QuotaNomeOggetto", "[a]]b]"))
        ' The inner ] is doubled, so the whole input stays one bracketed identifier.
        Assert.Equal("[x]]; DROP TABLE y--]", quota("QuotaNomeOggetto", "x]; DROP TABLE y--"))
        ' ALL is trimmed and upper-cased and left without brackets, since it is a keyword and not
        ' an index name.
        Assert.Equal("ALL", quota("QuotaNomeIndice", " all "))
        Assert.Equal("[IX_1]", quota("QuotaNomeIndice", "IX_1"))

        ' Freenet's posology is the text after the last non-breaking space of the prescription.
        Dim posologia = GetType(Freenet).GetMethod("QueryPrestazionePosologia", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim f As New Freenet
        ' The ByRef outputs come back in args, and the posology is at index 2.
        Dim args As Object() = {New prescriz With {.Dex = "TACHIPIRINA" & Chr(160) & "500MG" & Chr(160) & "1 cp x 3/die "}, Nothing, Nothing, Nothing}
        Assert.True(posologia.Invoke(f, args))
        ' The trailing space is trimmed from the text after the last Chr(160).
        Assert.Equal("1 cp x 3/die", args(2))
        args = {New prescriz With {.Dex = "TACHIPIRINA 500MG"}, Nothing, Nothing, Nothing}
        Assert.True(posologia.Invoke(f, args))
        ' With no non-breaking space the call still succeeds and the posology is empty.
        Assert.Equal("", args(2))
    End Sub

End Class
