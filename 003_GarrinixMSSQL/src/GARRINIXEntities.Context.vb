' Gives the program typed access to the tables of the GARRINIXEntities model through a single
' Entity Framework ObjectContext subclass. A caller builds one instance in one of three ways: from
' the configuration entry, from a connection string, or from an EntityConnection. It then reads a
' set property to query or change rows of one entity type, or calls the matching AddTo method to
' stage a new row. Every set taken from one instance shares that instance's change tracking, so
' entities read, changed or added through different properties are saved together by one
' SaveChanges call inherited from ObjectContext. No SQL runs when a set is built; queries run when
' they are enumerated, and inserts, updates and deletes run at SaveChanges.
Imports System.Data.EntityClient
Imports System.Data.Objects

''' <summary>
''' Entity Framework 4 object context over the GARRINIXEntities model. Each entity set is reached
''' through a property, which builds its ObjectSet on first use and reuses it for the life of this
''' context. Each set also has an AddTo method, which marks a new object for insert. The set names
''' passed as strings must match the entity container in the model metadata. A mismatch surfaces
''' only at run time, when that property or AddTo method is first called.
''' </summary>
Public Class GARRINIXEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Each field holds Nothing until its property is first read on this instance, and is assigned
    ''' only inside that property's getter, so no other member of this class replaces or clears it.
    ''' The AddTo methods further down neither read nor fill these fields.
    ''' </summary>
    Private _CertificatiINPS As ObjectSet(Of CertificatoINPS)
    Private _CertificatiINPSInvalidita As ObjectSet(Of CertificatoINPSInvalidita)
    ''' <summary>
    ''' The field, property and set string are all ConfigMEFItems, but the element type is
    ''' ConfigMEF. The model's metadata must contain the set name, not the type name.
    ''' </summary>
    Private _ConfigMEFItems As ObjectSet(Of ConfigMEF)
    ''' <summary>
    ''' Same pattern as ConfigMEFItems: the set is called CertificatiINPSLogErroriItems, while its
    ''' element type is CertificatiINPSLogErrori without the suffix.
    ''' </summary>
    Private _CertificatiINPSLogErroriItems As ObjectSet(Of CertificatiINPSLogErrori)
    Private _PazientiMEF As ObjectSet(Of PazienteMEF)
    ''' <summary>
    ''' The set name Flussi holds Flusso entities. It is a different set, of a different type, from
    ''' the FL59BIS_Flussi set declared further down.
    ''' </summary>
    Private _Flussi As ObjectSet(Of Flusso)
    ''' <summary>
    ''' Here the field, the property, the set string and the element type all share the name Config.
    ''' </summary>
    Private _Config As ObjectSet(Of Config)
    ''' <summary>
    ''' Set name ConfigUlss8Items, element type ConfigUlss8, following the same Items-suffix pattern
    ''' as ConfigMEFItems.
    ''' </summary>
    Private _ConfigUlss8Items As ObjectSet(Of ConfigUlss8)
    Private _EsenzioniMEF As ObjectSet(Of EsenzioneMEF)
    ''' <summary>
    ''' The set name Logs holds entities of type Log.
    ''' </summary>
    Private _Logs As ObjectSet(Of Log)
    Private _LottiNRE As ObjectSet(Of LottoNRE)
    Private _RicetteCDA2 As ObjectSet(Of RicettaCDA2)
    Private _RicetteMEF As ObjectSet(Of RicettaMEF)
    ''' <summary>
    ''' From here to the end of the list, every element type carries the same name as its set. The
    ''' field therefore differs from its property and set only by the leading underscore.
    ''' </summary>
    Private _dbDOGE_tblAnagrafiche As ObjectSet(Of dbDOGE_tblAnagrafiche)
    Private _dbDOGE_tblAnagraficheAssociate As ObjectSet(Of dbDOGE_tblAnagraficheAssociate)
    Private _dbDOGE_tblASL As ObjectSet(Of dbDOGE_tblASL)
    Private _dbDOGE_tblConfigurazione As ObjectSet(Of dbDOGE_tblConfigurazione)
    Private _dbDOGE_tblDimmisioniImportate As ObjectSet(Of dbDOGE_tblDimmisioniImportate)
    Private _dbDOGE_tblDocumentiReferti As ObjectSet(Of dbDOGE_tblDocumentiReferti)
    Private _dbDOGE_tblEsami As ObjectSet(Of dbDOGE_tblEsami)
    Private _dbDOGE_tblEsamiComponenti As ObjectSet(Of dbDOGE_tblEsamiComponenti)
    Private _dbDOGE_tblNotifiche As ObjectSet(Of dbDOGE_tblNotifiche)
    Private _dbDOGE_tblPrescrizioni As ObjectSet(Of dbDOGE_tblPrescrizioni)
    Private _dbDOGE_tblReferti As ObjectSet(Of dbDOGE_tblReferti)
    Private _dbDOGE_tblRicoveriDimissioni As ObjectSet(Of dbDOGE_tblRicoveriDimissioni)
    Private _dbDOGE_tblTempNotifiche As ObjectSet(Of dbDOGE_tblTempNotifiche)
    Private _dbDOGE_tblTempReferti As ObjectSet(Of dbDOGE_tblTempReferti)
    Private _dbDOGE_tblTempReportSain As ObjectSet(Of dbDOGE_tblTempReportSain)
    Private _dbDOGE_tblTempSAASN As ObjectSet(Of dbDOGE_tblTempSAASN)
    Private _dbDOGE_tblTempTopic As ObjectSet(Of dbDOGE_tblTempTopic)
    Private _dbRefertiPdf_tblPdf As ObjectSet(Of dbRefertiPdf_tblPdf)
    Private _dbRefertiPdf_tblReferti As ObjectSet(Of dbRefertiPdf_tblReferti)
    ''' <summary>
    ''' The FL59BIS_ sets come in pairs whose names differ only by a lowercase s, such as Accessi
    ''' and sAccessi. Each name in a pair has its own entity type and its own set.
    ''' </summary>
    Private _FL59BIS_Accessi As ObjectSet(Of FL59BIS_Accessi)
    Private _FL59BIS_Domiciliari As ObjectSet(Of FL59BIS_Domiciliari)
    Private _FL59BIS_Flussi As ObjectSet(Of FL59BIS_Flussi)
    Private _FL59BIS_Pip As ObjectSet(Of FL59BIS_Pip)
    Private _FL59BIS_Ricoveri As ObjectSet(Of FL59BIS_Ricoveri)
    Private _FL59BIS_sAccessi As ObjectSet(Of FL59BIS_sAccessi)
    Private _FL59BIS_sDomiciliari As ObjectSet(Of FL59BIS_sDomiciliari)
    Private _FL59BIS_sPip As ObjectSet(Of FL59BIS_sPip)
    Private _FL59BIS_sVaccinazioni As ObjectSet(Of FL59BIS_sVaccinazioni)
    Private _FL59BIS_Vaccinazioni As ObjectSet(Of FL59BIS_Vaccinazioni)
    Private _Priorita_Prestazioni As ObjectSet(Of Priorita_Prestazioni)
    Private _Priorita_Profili As ObjectSet(Of Priorita_Profili)
    Private _Priorita_ProfiliRighe As ObjectSet(Of Priorita_ProfiliRighe)
    Private _Svafra As ObjectSet(Of Svafra)


    ''' <summary>
    ''' Reads its connection from the application configuration file, so every program that uses
    ''' this constructor needs the GARRINIXEntities entry.
    ''' </summary>
    Public Sub New()
        ' The "name=" form looks up a connection string called GARRINIXEntities in the application
        ' configuration file, and construction fails if it is absent. The second argument is the
        ' default container name, which lets every set name below be given without a container
        ' prefix.
        MyBase.New("name=GARRINIXEntities", "GARRINIXEntities")
        ' With lazy loading on, reading a navigation property of an entity tracked by this context
        ' runs a query for the related rows the first time they are needed, over this context's
        ' connection. That query needs the context to still be undisposed, so unloaded relations
        ' of entities kept after disposal fail when first touched.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' The string can be a name= reference like the one the parameterless constructor uses, or a
    ''' full entity connection string with metadata, provider and provider connection string
    ''' keywords. Either way the container is fixed to GARRINIXEntities, so the metadata it reaches
    ''' must define that container.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "GARRINIXEntities")
        ' The same flag is set in every constructor, so a context behaves the same whichever way
        ' it was built; a new constructor needs this line too.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' The caller keeps ownership of this connection. Disposing the context does not dispose it, so
    ''' the caller must close and dispose it. The connection's metadata must describe the
    ''' GARRINIXEntities container, or the set names below will not resolve.
    ''' </summary>
    Public Sub New(ByVal connection As EntityConnection)
        ' If the connection is closed, the context opens it for each query or SaveChanges and
        ' closes it again afterwards. If the caller has already opened it, the context leaves it
        ' open.
        MyBase.New(connection, "GARRINIXEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub


    ''' <summary>
    ''' Example: the first read finds _CertificatiINPS Nothing, creates the set and stores it. A
    ''' second read skips the If and returns that same object, so queries built from either read are
    ''' tracked by this one context.
    ''' </summary>
    Public ReadOnly Property CertificatiINPS() As ObjectSet(Of CertificatoINPS)
        Get
            If _CertificatiINPS Is Nothing Then
                ' CreateObjectSet resolves the unqualified name against the default container
                ' passed to the base constructor. It throws if no set of that name exists or if
                ' its element type is not CertificatoINPS. The field is assigned only when the
                ' call returns, so after a throw it stays Nothing and the next read tries again.
                _CertificatiINPS = MyBase.CreateObjectSet(Of CertificatoINPS)("CertificatiINPS")
            End If
            Return _CertificatiINPS
        End Get
    End Property

    ''' <summary>
    ''' The set name keeps the plural CertificatiINPSInvalidita, while its element type is the
    ''' singular CertificatoINPSInvalidita; only the set name is looked up in the metadata.
    ''' </summary>
    Public ReadOnly Property CertificatiINPSInvalidita() As ObjectSet(Of CertificatoINPSInvalidita)
        Get
            If _CertificatiINPSInvalidita Is Nothing Then
                _CertificatiINPSInvalidita = MyBase.CreateObjectSet(Of CertificatoINPSInvalidita)("CertificatiINPSInvalidita")
            End If
            Return _CertificatiINPSInvalidita
        End Get
    End Property

    Public ReadOnly Property ConfigMEFItems() As ObjectSet(Of ConfigMEF)
        Get
            If _ConfigMEFItems Is Nothing Then
                ' The string must be ConfigMEFItems. Passing the type name ConfigMEF here would
                ' make CreateObjectSet throw unless the model happened to define a set by that
                ' name.
                _ConfigMEFItems = MyBase.CreateObjectSet(Of ConfigMEF)("ConfigMEFItems")
            End If
            Return _ConfigMEFItems
        End Get
    End Property

    Public ReadOnly Property CertificatiINPSLogErroriItems() As ObjectSet(Of CertificatiINPSLogErrori)
        Get
            If _CertificatiINPSLogErroriItems Is Nothing Then
                ' As with ConfigMEFItems, this string names the set and carries the Items suffix
                ' that the type name lacks.
                _CertificatiINPSLogErroriItems = MyBase.CreateObjectSet(Of CertificatiINPSLogErrori)("CertificatiINPSLogErroriItems")
            End If
            Return _CertificatiINPSLogErroriItems
        End Get
    End Property

    ''' <summary>
    ''' The set is PazientiMEF and holds PazienteMEF entities; the AddToPazientiMEF method below
    ''' stages new rows into the same set by the same string.
    ''' </summary>
    Public ReadOnly Property PazientiMEF() As ObjectSet(Of PazienteMEF)
        Get
            If _PazientiMEF Is Nothing Then
                _PazientiMEF = MyBase.CreateObjectSet(Of PazienteMEF)("PazientiMEF")
            End If
            Return _PazientiMEF
        End Get
    End Property

    ''' <summary>
    ''' Returns the Flussi set only. Rows of FL59BIS_Flussi are reached through their own property
    ''' further down, not through this one.
    ''' </summary>
    Public ReadOnly Property Flussi() As ObjectSet(Of Flusso)
        Get
            If _Flussi Is Nothing Then
                _Flussi = MyBase.CreateObjectSet(Of Flusso)("Flussi")
            End If
            Return _Flussi
        End Get
    End Property

    Public ReadOnly Property Config() As ObjectSet(Of Config)
        Get
            If _Config Is Nothing Then
                ' The first Config is the generic type argument and the second is the set name in
                ' quotes. Only the quoted one is checked against the model.
                _Config = MyBase.CreateObjectSet(Of Config)("Config")
            End If
            Return _Config
        End Get
    End Property

    Public ReadOnly Property ConfigUlss8Items() As ObjectSet(Of ConfigUlss8)
        Get
            If _ConfigUlss8Items Is Nothing Then
                ' The set string carries the Items suffix; the element type is ConfigUlss8.
                _ConfigUlss8Items = MyBase.CreateObjectSet(Of ConfigUlss8)("ConfigUlss8Items")
            End If
            Return _ConfigUlss8Items
        End Get
    End Property

    ''' <summary>
    ''' The set is EsenzioniMEF, and its element type is EsenzioneMEF.
    ''' </summary>
    Public ReadOnly Property EsenzioniMEF() As ObjectSet(Of EsenzioneMEF)
        Get
            If _EsenzioniMEF Is Nothing Then
                _EsenzioniMEF = MyBase.CreateObjectSet(Of EsenzioneMEF)("EsenzioniMEF")
            End If
            Return _EsenzioniMEF
        End Get
    End Property

    ''' <summary>
    ''' Returns the set named Logs, whose elements are of type Log.
    ''' </summary>
    Public ReadOnly Property Logs() As ObjectSet(Of Log)
        Get
            If _Logs Is Nothing Then
                _Logs = MyBase.CreateObjectSet(Of Log)("Logs")
            End If
            Return _Logs
        End Get
    End Property

    Public ReadOnly Property LottiNRE() As ObjectSet(Of LottoNRE)
        Get
            If _LottiNRE Is Nothing Then
                ' The set is LottiNRE, with the singular element type LottoNRE.
                _LottiNRE = MyBase.CreateObjectSet(Of LottoNRE)("LottiNRE")
            End If
            Return _LottiNRE
        End Get
    End Property

    Public ReadOnly Property RicetteCDA2() As ObjectSet(Of RicettaCDA2)
        Get
            If _RicetteCDA2 Is Nothing Then
                ' Element type RicettaCDA2, set RicetteCDA2. This set has its own field and is
                ' independent of RicetteMEF.
                _RicetteCDA2 = MyBase.CreateObjectSet(Of RicettaCDA2)("RicetteCDA2")
            End If
            Return _RicetteCDA2
        End Get
    End Property

    Public ReadOnly Property RicetteMEF() As ObjectSet(Of RicettaMEF)
        Get
            If _RicetteMEF Is Nothing Then
                _RicetteMEF = MyBase.CreateObjectSet(Of RicettaMEF)("RicetteMEF")
            End If
            Return _RicetteMEF
        End Get
    End Property

    ''' <summary>
    ''' From this property on, the quoted set name is identical to the type argument, so a type and
    ''' its set must keep the same name in the model for this pattern to resolve.
    ''' </summary>
    Public ReadOnly Property dbDOGE_tblAnagrafiche() As ObjectSet(Of dbDOGE_tblAnagrafiche)
        Get
            If _dbDOGE_tblAnagrafiche Is Nothing Then
                _dbDOGE_tblAnagrafiche = MyBase.CreateObjectSet(Of dbDOGE_tblAnagrafiche)("dbDOGE_tblAnagrafiche")
            End If
            Return _dbDOGE_tblAnagrafiche
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblAnagraficheAssociate() As ObjectSet(Of dbDOGE_tblAnagraficheAssociate)
        Get
            If _dbDOGE_tblAnagraficheAssociate Is Nothing Then
                _dbDOGE_tblAnagraficheAssociate = MyBase.CreateObjectSet(Of dbDOGE_tblAnagraficheAssociate)("dbDOGE_tblAnagraficheAssociate")
            End If
            Return _dbDOGE_tblAnagraficheAssociate
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblASL() As ObjectSet(Of dbDOGE_tblASL)
        Get
            If _dbDOGE_tblASL Is Nothing Then
                _dbDOGE_tblASL = MyBase.CreateObjectSet(Of dbDOGE_tblASL)("dbDOGE_tblASL")
            End If
            Return _dbDOGE_tblASL
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblConfigurazione() As ObjectSet(Of dbDOGE_tblConfigurazione)
        Get
            If _dbDOGE_tblConfigurazione Is Nothing Then
                _dbDOGE_tblConfigurazione = MyBase.CreateObjectSet(Of dbDOGE_tblConfigurazione)("dbDOGE_tblConfigurazione")
            End If
            Return _dbDOGE_tblConfigurazione
        End Get
    End Property

    ''' <summary>
    ''' The string is passed exactly as written in the type and property names. It must match the
    ''' set name the model metadata defines.
    ''' </summary>
    Public ReadOnly Property dbDOGE_tblDimmisioniImportate() As ObjectSet(Of dbDOGE_tblDimmisioniImportate)
        Get
            If _dbDOGE_tblDimmisioniImportate Is Nothing Then
                _dbDOGE_tblDimmisioniImportate = MyBase.CreateObjectSet(Of dbDOGE_tblDimmisioniImportate)("dbDOGE_tblDimmisioniImportate")
            End If
            Return _dbDOGE_tblDimmisioniImportate
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblDocumentiReferti() As ObjectSet(Of dbDOGE_tblDocumentiReferti)
        Get
            If _dbDOGE_tblDocumentiReferti Is Nothing Then
                _dbDOGE_tblDocumentiReferti = MyBase.CreateObjectSet(Of dbDOGE_tblDocumentiReferti)("dbDOGE_tblDocumentiReferti")
            End If
            Return _dbDOGE_tblDocumentiReferti
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblEsami() As ObjectSet(Of dbDOGE_tblEsami)
        Get
            If _dbDOGE_tblEsami Is Nothing Then
                _dbDOGE_tblEsami = MyBase.CreateObjectSet(Of dbDOGE_tblEsami)("dbDOGE_tblEsami")
            End If
            Return _dbDOGE_tblEsami
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblEsamiComponenti() As ObjectSet(Of dbDOGE_tblEsamiComponenti)
        Get
            If _dbDOGE_tblEsamiComponenti Is Nothing Then
                _dbDOGE_tblEsamiComponenti = MyBase.CreateObjectSet(Of dbDOGE_tblEsamiComponenti)("dbDOGE_tblEsamiComponenti")
            End If
            Return _dbDOGE_tblEsamiComponenti
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblNotifiche() As ObjectSet(Of dbDOGE_tblNotifiche)
        Get
            If _dbDOGE_tblNotifiche Is Nothing Then
                _dbDOGE_tblNotifiche = MyBase.CreateObjectSet(Of dbDOGE_tblNotifiche)("dbDOGE_tblNotifiche")
            End If
            Return _dbDOGE_tblNotifiche
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblPrescrizioni() As ObjectSet(Of dbDOGE_tblPrescrizioni)
        Get
            If _dbDOGE_tblPrescrizioni Is Nothing Then
                _dbDOGE_tblPrescrizioni = MyBase.CreateObjectSet(Of dbDOGE_tblPrescrizioni)("dbDOGE_tblPrescrizioni")
            End If
            Return _dbDOGE_tblPrescrizioni
        End Get
    End Property

    ''' <summary>
    ''' dbDOGE_tblReferti and the dbRefertiPdf_tblReferti set below are separate sets of distinct
    ''' entity types, each with its own field and AddTo method.
    ''' </summary>
    Public ReadOnly Property dbDOGE_tblReferti() As ObjectSet(Of dbDOGE_tblReferti)
        Get
            If _dbDOGE_tblReferti Is Nothing Then
                _dbDOGE_tblReferti = MyBase.CreateObjectSet(Of dbDOGE_tblReferti)("dbDOGE_tblReferti")
            End If
            Return _dbDOGE_tblReferti
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblRicoveriDimissioni() As ObjectSet(Of dbDOGE_tblRicoveriDimissioni)
        Get
            If _dbDOGE_tblRicoveriDimissioni Is Nothing Then
                _dbDOGE_tblRicoveriDimissioni = MyBase.CreateObjectSet(Of dbDOGE_tblRicoveriDimissioni)("dbDOGE_tblRicoveriDimissioni")
            End If
            Return _dbDOGE_tblRicoveriDimissioni
        End Get
    End Property

    ''' <summary>
    ''' The dbDOGE_tblTemp sets follow the same lazy pattern as every other set. Each one is built
    ''' only when its own property is read, regardless of which other sets have been used.
    ''' </summary>
    Public ReadOnly Property dbDOGE_tblTempNotifiche() As ObjectSet(Of dbDOGE_tblTempNotifiche)
        Get
            If _dbDOGE_tblTempNotifiche Is Nothing Then
                _dbDOGE_tblTempNotifiche = MyBase.CreateObjectSet(Of dbDOGE_tblTempNotifiche)("dbDOGE_tblTempNotifiche")
            End If
            Return _dbDOGE_tblTempNotifiche
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblTempReferti() As ObjectSet(Of dbDOGE_tblTempReferti)
        Get
            If _dbDOGE_tblTempReferti Is Nothing Then
                _dbDOGE_tblTempReferti = MyBase.CreateObjectSet(Of dbDOGE_tblTempReferti)("dbDOGE_tblTempReferti")
            End If
            Return _dbDOGE_tblTempReferti
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblTempReportSain() As ObjectSet(Of dbDOGE_tblTempReportSain)
        Get
            If _dbDOGE_tblTempReportSain Is Nothing Then
                _dbDOGE_tblTempReportSain = MyBase.CreateObjectSet(Of dbDOGE_tblTempReportSain)("dbDOGE_tblTempReportSain")
            End If
            Return _dbDOGE_tblTempReportSain
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblTempSAASN() As ObjectSet(Of dbDOGE_tblTempSAASN)
        Get
            If _dbDOGE_tblTempSAASN Is Nothing Then
                _dbDOGE_tblTempSAASN = MyBase.CreateObjectSet(Of dbDOGE_tblTempSAASN)("dbDOGE_tblTempSAASN")
            End If
            Return _dbDOGE_tblTempSAASN
        End Get
    End Property

    Public ReadOnly Property dbDOGE_tblTempTopic() As ObjectSet(Of dbDOGE_tblTempTopic)
        Get
            If _dbDOGE_tblTempTopic Is Nothing Then
                _dbDOGE_tblTempTopic = MyBase.CreateObjectSet(Of dbDOGE_tblTempTopic)("dbDOGE_tblTempTopic")
            End If
            Return _dbDOGE_tblTempTopic
        End Get
    End Property

    ''' <summary>
    ''' First of the two dbRefertiPdf_ sets. Each has its own cached field, so reading one never
    ''' builds the other.
    ''' </summary>
    Public ReadOnly Property dbRefertiPdf_tblPdf() As ObjectSet(Of dbRefertiPdf_tblPdf)
        Get
            If _dbRefertiPdf_tblPdf Is Nothing Then
                _dbRefertiPdf_tblPdf = MyBase.CreateObjectSet(Of dbRefertiPdf_tblPdf)("dbRefertiPdf_tblPdf")
            End If
            Return _dbRefertiPdf_tblPdf
        End Get
    End Property

    Public ReadOnly Property dbRefertiPdf_tblReferti() As ObjectSet(Of dbRefertiPdf_tblReferti)
        Get
            If _dbRefertiPdf_tblReferti Is Nothing Then
                _dbRefertiPdf_tblReferti = MyBase.CreateObjectSet(Of dbRefertiPdf_tblReferti)("dbRefertiPdf_tblReferti")
            End If
            Return _dbRefertiPdf_tblReferti
        End Get
    End Property

    ''' <summary>
    ''' FL59BIS_Accessi and FL59BIS_sAccessi are easy to confuse. They return different sets of
    ''' different types, and a query on one never returns rows of the other.
    ''' </summary>
    Public ReadOnly Property FL59BIS_Accessi() As ObjectSet(Of FL59BIS_Accessi)
        Get
            If _FL59BIS_Accessi Is Nothing Then
                _FL59BIS_Accessi = MyBase.CreateObjectSet(Of FL59BIS_Accessi)("FL59BIS_Accessi")
            End If
            Return _FL59BIS_Accessi
        End Get
    End Property

    Public ReadOnly Property FL59BIS_Domiciliari() As ObjectSet(Of FL59BIS_Domiciliari)
        Get
            If _FL59BIS_Domiciliari Is Nothing Then
                _FL59BIS_Domiciliari = MyBase.CreateObjectSet(Of FL59BIS_Domiciliari)("FL59BIS_Domiciliari")
            End If
            Return _FL59BIS_Domiciliari
        End Get
    End Property

    ''' <summary>
    ''' FL59BIS_Flussi is distinct from the Flussi set near the top, which holds Flusso entities
    ''' instead.
    ''' </summary>
    Public ReadOnly Property FL59BIS_Flussi() As ObjectSet(Of FL59BIS_Flussi)
        Get
            If _FL59BIS_Flussi Is Nothing Then
                _FL59BIS_Flussi = MyBase.CreateObjectSet(Of FL59BIS_Flussi)("FL59BIS_Flussi")
            End If
            Return _FL59BIS_Flussi
        End Get
    End Property

    Public ReadOnly Property FL59BIS_Pip() As ObjectSet(Of FL59BIS_Pip)
        Get
            If _FL59BIS_Pip Is Nothing Then
                _FL59BIS_Pip = MyBase.CreateObjectSet(Of FL59BIS_Pip)("FL59BIS_Pip")
            End If
            Return _FL59BIS_Pip
        End Get
    End Property

    Public ReadOnly Property FL59BIS_Ricoveri() As ObjectSet(Of FL59BIS_Ricoveri)
        Get
            If _FL59BIS_Ricoveri Is Nothing Then
                _FL59BIS_Ricoveri = MyBase.CreateObjectSet(Of FL59BIS_Ricoveri)("FL59BIS_Ricoveri")
            End If
            Return _FL59BIS_Ricoveri
        End Get
    End Property

    ''' <summary>
    ''' This is the s-prefixed counterpart of FL59BIS_Accessi, with its own type, field and set
    ''' string.
    ''' </summary>
    Public ReadOnly Property FL59BIS_sAccessi() As ObjectSet(Of FL59BIS_sAccessi)
        Get
            If _FL59BIS_sAccessi Is Nothing Then
                _FL59BIS_sAccessi = MyBase.CreateObjectSet(Of FL59BIS_sAccessi)("FL59BIS_sAccessi")
            End If
            Return _FL59BIS_sAccessi
        End Get
    End Property

    Public ReadOnly Property FL59BIS_sDomiciliari() As ObjectSet(Of FL59BIS_sDomiciliari)
        Get
            If _FL59BIS_sDomiciliari Is Nothing Then
                _FL59BIS_sDomiciliari = MyBase.CreateObjectSet(Of FL59BIS_sDomiciliari)("FL59BIS_sDomiciliari")
            End If
            Return _FL59BIS_sDomiciliari
        End Get
    End Property

    Public ReadOnly Property FL59BIS_sPip() As ObjectSet(Of FL59BIS_sPip)
        Get
            If _FL59BIS_sPip Is Nothing Then
                _FL59BIS_sPip = MyBase.CreateObjectSet(Of FL59BIS_sPip)("FL59BIS_sPip")
            End If
            Return _FL59BIS_sPip
        End Get
    End Property

    Public ReadOnly Property FL59BIS_sVaccinazioni() As ObjectSet(Of FL59BIS_sVaccinazioni)
        Get
            If _FL59BIS_sVaccinazioni Is Nothing Then
                _FL59BIS_sVaccinazioni = MyBase.CreateObjectSet(Of FL59BIS_sVaccinazioni)("FL59BIS_sVaccinazioni")
            End If
            Return _FL59BIS_sVaccinazioni
        End Get
    End Property

    ''' <summary>
    ''' Vaccinazioni is the unprefixed partner of FL59BIS_sVaccinazioni just above; both have their
    ''' own cached set.
    ''' </summary>
    Public ReadOnly Property FL59BIS_Vaccinazioni() As ObjectSet(Of FL59BIS_Vaccinazioni)
        Get
            If _FL59BIS_Vaccinazioni Is Nothing Then
                _FL59BIS_Vaccinazioni = MyBase.CreateObjectSet(Of FL59BIS_Vaccinazioni)("FL59BIS_Vaccinazioni")
            End If
            Return _FL59BIS_Vaccinazioni
        End Get
    End Property

    ''' <summary>
    ''' The three Priorita_ sets are built and cached independently, like every other set here.
    ''' </summary>
    Public ReadOnly Property Priorita_Prestazioni() As ObjectSet(Of Priorita_Prestazioni)
        Get
            If _Priorita_Prestazioni Is Nothing Then
                _Priorita_Prestazioni = MyBase.CreateObjectSet(Of Priorita_Prestazioni)("Priorita_Prestazioni")
            End If
            Return _Priorita_Prestazioni
        End Get
    End Property

    Public ReadOnly Property Priorita_Profili() As ObjectSet(Of Priorita_Profili)
        Get
            If _Priorita_Profili Is Nothing Then
                _Priorita_Profili = MyBase.CreateObjectSet(Of Priorita_Profili)("Priorita_Profili")
            End If
            Return _Priorita_Profili
        End Get
    End Property

    Public ReadOnly Property Priorita_ProfiliRighe() As ObjectSet(Of Priorita_ProfiliRighe)
        Get
            If _Priorita_ProfiliRighe Is Nothing Then
                _Priorita_ProfiliRighe = MyBase.CreateObjectSet(Of Priorita_ProfiliRighe)("Priorita_ProfiliRighe")
            End If
            Return _Priorita_ProfiliRighe
        End Get
    End Property

    ''' <summary>
    ''' Svafra is the last set; its type, property and quoted set name are all Svafra.
    ''' </summary>
    Public ReadOnly Property Svafra() As ObjectSet(Of Svafra)
        Get
            If _Svafra Is Nothing Then
                _Svafra = MyBase.CreateObjectSet(Of Svafra)("Svafra")
            End If
            Return _Svafra
        End Get
    End Property

    ''' <summary>
    ''' AddObject marks the entity as Added in this context, and the INSERT is sent only when
    ''' SaveChanges runs. Related entities reachable from it that the context does not track yet are
    ''' added with it. The call goes to the base by set name and never touches _CertificatiINPS, so
    ''' it has the same effect as CertificatiINPS.AddObject on the cached set.
    ''' </summary>
    Public Sub AddToCertificatiINPS(ByVal certificatoINPS As CertificatoINPS)
        MyBase.AddObject("CertificatiINPS", certificatoINPS)
    End Sub

    ''' <summary>
    ''' The string must be the same set name used by the CertificatiINPSInvalidita property. If they
    ''' ever differed, queries and inserts would target different sets.
    ''' </summary>
    Public Sub AddToCertificatiINPSInvalidita(ByVal certificatoINPSInvalidita As CertificatoINPSInvalidita)
        MyBase.AddObject("CertificatiINPSInvalidita", certificatoINPSInvalidita)
    End Sub

    ''' <summary>
    ''' The set name ConfigMEFItems is resolved on every call, so a name missing from the model
    ''' throws here even when the ConfigMEFItems property has never been read.
    ''' </summary>
    Public Sub AddToConfigMEFItems(ByVal configMEF As ConfigMEF)
        MyBase.AddObject("ConfigMEFItems", configMEF)
    End Sub

    ''' <summary>
    ''' Uses the Items-suffixed set name, matching the CertificatiINPSLogErroriItems property.
    ''' </summary>
    Public Sub AddToCertificatiINPSLogErroriItems(ByVal certificatiINPSLogErrori As CertificatiINPSLogErrori)
        MyBase.AddObject("CertificatiINPSLogErroriItems", certificatiINPSLogErrori)
    End Sub

    Public Sub AddToPazientiMEF(ByVal pazienteMEF As PazienteMEF)
        MyBase.AddObject("PazientiMEF", pazienteMEF)
    End Sub

    ''' <summary>
    ''' Adds to the Flussi set only. FL59BIS_Flussi entities go through AddToFL59BIS_Flussi.
    ''' </summary>
    Public Sub AddToFlussi(ByVal flusso As Flusso)
        MyBase.AddObject("Flussi", flusso)
    End Sub

    ''' <summary>
    ''' Visual Basic names are not case-sensitive, so the parameter config hides the Config property
    ''' inside this method. Any use of the set here would need Me.Config.
    ''' </summary>
    Public Sub AddToConfig(ByVal config As Config)
        MyBase.AddObject("Config", config)
    End Sub

    Public Sub AddToConfigUlss8Items(ByVal configUlss8 As ConfigUlss8)
        MyBase.AddObject("ConfigUlss8Items", configUlss8)
    End Sub

    Public Sub AddToEsenzioniMEF(ByVal esenzioneMEF As EsenzioneMEF)
        MyBase.AddObject("EsenzioniMEF", esenzioneMEF)
    End Sub

    ''' <summary>
    ''' The parameter log is the entity being staged; the set it joins is named Logs.
    ''' </summary>
    Public Sub AddToLogs(ByVal log As Log)
        MyBase.AddObject("Logs", log)
    End Sub

    Public Sub AddToLottiNRE(ByVal lottoNRE As LottoNRE)
        MyBase.AddObject("LottiNRE", lottoNRE)
    End Sub

    Public Sub AddToRicetteCDA2(ByVal ricettaCDA2 As RicettaCDA2)
        MyBase.AddObject("RicetteCDA2", ricettaCDA2)
    End Sub

    Public Sub AddToRicetteMEF(ByVal ricettaMEF As RicettaMEF)
        MyBase.AddObject("RicetteMEF", ricettaMEF)
    End Sub

    ''' <summary>
    ''' The parameter has the same name as the dbDOGE_tblAnagrafiche property, so inside this method
    ''' that name means the argument and not the set.
    ''' </summary>
    Public Sub AddTodbDOGE_tblAnagrafiche(ByVal dbDOGE_tblAnagrafiche As dbDOGE_tblAnagrafiche)
        MyBase.AddObject("dbDOGE_tblAnagrafiche", dbDOGE_tblAnagrafiche)
    End Sub

    Public Sub AddTodbDOGE_tblAnagraficheAssociate(ByVal dbDOGE_tblAnagraficheAssociate As dbDOGE_tblAnagraficheAssociate)
        MyBase.AddObject("dbDOGE_tblAnagraficheAssociate", dbDOGE_tblAnagraficheAssociate)
    End Sub

    Public Sub AddTodbDOGE_tblASL(ByVal dbDOGE_tblASL As dbDOGE_tblASL)
        MyBase.AddObject("dbDOGE_tblASL", dbDOGE_tblASL)
    End Sub

    Public Sub AddTodbDOGE_tblConfigurazione(ByVal dbDOGE_tblConfigurazione As dbDOGE_tblConfigurazione)
        MyBase.AddObject("dbDOGE_tblConfigurazione", dbDOGE_tblConfigurazione)
    End Sub

    Public Sub AddTodbDOGE_tblDimmisioniImportate(ByVal dbDOGE_tblDimmisioniImportate As dbDOGE_tblDimmisioniImportate)
        MyBase.AddObject("dbDOGE_tblDimmisioniImportate", dbDOGE_tblDimmisioniImportate)
    End Sub

    Public Sub AddTodbDOGE_tblDocumentiReferti(ByVal dbDOGE_tblDocumentiReferti As dbDOGE_tblDocumentiReferti)
        MyBase.AddObject("dbDOGE_tblDocumentiReferti", dbDOGE_tblDocumentiReferti)
    End Sub

    Public Sub AddTodbDOGE_tblEsami(ByVal dbDOGE_tblEsami As dbDOGE_tblEsami)
        MyBase.AddObject("dbDOGE_tblEsami", dbDOGE_tblEsami)
    End Sub

    Public Sub AddTodbDOGE_tblEsamiComponenti(ByVal dbDOGE_tblEsamiComponenti As dbDOGE_tblEsamiComponenti)
        MyBase.AddObject("dbDOGE_tblEsamiComponenti", dbDOGE_tblEsamiComponenti)
    End Sub

    Public Sub AddTodbDOGE_tblNotifiche(ByVal dbDOGE_tblNotifiche As dbDOGE_tblNotifiche)
        MyBase.AddObject("dbDOGE_tblNotifiche", dbDOGE_tblNotifiche)
    End Sub

    Public Sub AddTodbDOGE_tblPrescrizioni(ByVal dbDOGE_tblPrescrizioni As dbDOGE_tblPrescrizioni)
        MyBase.AddObject("dbDOGE_tblPrescrizioni", dbDOGE_tblPrescrizioni)
    End Sub

    Public Sub AddTodbDOGE_tblReferti(ByVal dbDOGE_tblReferti As dbDOGE_tblReferti)
        MyBase.AddObject("dbDOGE_tblReferti", dbDOGE_tblReferti)
    End Sub

    Public Sub AddTodbDOGE_tblRicoveriDimissioni(ByVal dbDOGE_tblRicoveriDimissioni As dbDOGE_tblRicoveriDimissioni)
        MyBase.AddObject("dbDOGE_tblRicoveriDimissioni", dbDOGE_tblRicoveriDimissioni)
    End Sub

    Public Sub AddTodbDOGE_tblTempNotifiche(ByVal dbDOGE_tblTempNotifiche As dbDOGE_tblTempNotifiche)
        MyBase.AddObject("dbDOGE_tblTempNotifiche", dbDOGE_tblTempNotifiche)
    End Sub

    Public Sub AddTodbDOGE_tblTempReferti(ByVal dbDOGE_tblTempReferti As dbDOGE_tblTempReferti)
        MyBase.AddObject("dbDOGE_tblTempReferti", dbDOGE_tblTempReferti)
    End Sub

    Public Sub AddTodbDOGE_tblTempReportSain(ByVal dbDOGE_tblTempReportSain As dbDOGE_tblTempReportSain)
        MyBase.AddObject("dbDOGE_tblTempReportSain", dbDOGE_tblTempReportSain)
    End Sub

    Public Sub AddTodbDOGE_tblTempSAASN(ByVal dbDOGE_tblTempSAASN As dbDOGE_tblTempSAASN)
        MyBase.AddObject("dbDOGE_tblTempSAASN", dbDOGE_tblTempSAASN)
    End Sub

    Public Sub AddTodbDOGE_tblTempTopic(ByVal dbDOGE_tblTempTopic As dbDOGE_tblTempTopic)
        MyBase.AddObject("dbDOGE_tblTempTopic", dbDOGE_tblTempTopic)
    End Sub

    Public Sub AddTodbRefertiPdf_tblPdf(ByVal dbRefertiPdf_tblPdf As dbRefertiPdf_tblPdf)
        MyBase.AddObject("dbRefertiPdf_tblPdf", dbRefertiPdf_tblPdf)
    End Sub

    Public Sub AddTodbRefertiPdf_tblReferti(ByVal dbRefertiPdf_tblReferti As dbRefertiPdf_tblReferti)
        MyBase.AddObject("dbRefertiPdf_tblReferti", dbRefertiPdf_tblReferti)
    End Sub

    ''' <summary>
    ''' The parameter fL59BIS_Accessi differs from the FL59BIS_Accessi property only in letter case.
    ''' Visual Basic treats these as the same name, so the parameter hides the property within this
    ''' method.
    ''' </summary>
    Public Sub AddToFL59BIS_Accessi(ByVal fL59BIS_Accessi As FL59BIS_Accessi)
        MyBase.AddObject("FL59BIS_Accessi", fL59BIS_Accessi)
    End Sub

    Public Sub AddToFL59BIS_Domiciliari(ByVal fL59BIS_Domiciliari As FL59BIS_Domiciliari)
        MyBase.AddObject("FL59BIS_Domiciliari", fL59BIS_Domiciliari)
    End Sub

    Public Sub AddToFL59BIS_Flussi(ByVal fL59BIS_Flussi As FL59BIS_Flussi)
        MyBase.AddObject("FL59BIS_Flussi", fL59BIS_Flussi)
    End Sub

    Public Sub AddToFL59BIS_Pip(ByVal fL59BIS_Pip As FL59BIS_Pip)
        MyBase.AddObject("FL59BIS_Pip", fL59BIS_Pip)
    End Sub

    Public Sub AddToFL59BIS_Ricoveri(ByVal fL59BIS_Ricoveri As FL59BIS_Ricoveri)
        MyBase.AddObject("FL59BIS_Ricoveri", fL59BIS_Ricoveri)
    End Sub

    ''' <summary>
    ''' Stages into the s-prefixed set. An FL59BIS_Accessi entity cannot be passed here because the
    ''' parameter type is FL59BIS_sAccessi.
    ''' </summary>
    Public Sub AddToFL59BIS_sAccessi(ByVal fL59BIS_sAccessi As FL59BIS_sAccessi)
        MyBase.AddObject("FL59BIS_sAccessi", fL59BIS_sAccessi)
    End Sub

    Public Sub AddToFL59BIS_sDomiciliari(ByVal fL59BIS_sDomiciliari As FL59BIS_sDomiciliari)
        MyBase.AddObject("FL59BIS_sDomiciliari", fL59BIS_sDomiciliari)
    End Sub

    Public Sub AddToFL59BIS_sPip(ByVal fL59BIS_sPip As FL59BIS_sPip)
        MyBase.AddObject("FL59BIS_sPip", fL59BIS_sPip)
    End Sub

    Public Sub AddToFL59BIS_sVaccinazioni(ByVal fL59BIS_sVaccinazioni As FL59BIS_sVaccinazioni)
        MyBase.AddObject("FL59BIS_sVaccinazioni", fL59BIS_sVaccinazioni)
    End Sub

    Public Sub AddToFL59BIS_Vaccinazioni(ByVal fL59BIS_Vaccinazioni As FL59BIS_Vaccinazioni)
        MyBase.AddObject("FL59BIS_Vaccinazioni", fL59BIS_Vaccinazioni)
    End Sub

    ''' <summary>
    ''' The parameter priorita_Prestazioni hides the Priorita_Prestazioni property within this
    ''' method, as with every AddTo method whose parameter repeats the property name.
    ''' </summary>
    Public Sub AddToPriorita_Prestazioni(ByVal priorita_Prestazioni As Priorita_Prestazioni)
        MyBase.AddObject("Priorita_Prestazioni", priorita_Prestazioni)
    End Sub

    Public Sub AddToPriorita_Profili(ByVal priorita_Profili As Priorita_Profili)
        MyBase.AddObject("Priorita_Profili", priorita_Profili)
    End Sub

    Public Sub AddToPriorita_ProfiliRighe(ByVal priorita_ProfiliRighe As Priorita_ProfiliRighe)
        MyBase.AddObject("Priorita_ProfiliRighe", priorita_ProfiliRighe)
    End Sub

    ''' <summary>
    ''' As with AddToConfig, the parameter svafra hides the Svafra property here. The entity is only
    ''' marked Added until SaveChanges runs.
    ''' </summary>
    Public Sub AddToSvafra(ByVal svafra As Svafra)
        MyBase.AddObject("Svafra", svafra)
    End Sub

End Class
