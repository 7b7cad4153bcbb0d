' Gives typed access, through Entity Framework's ObjectContext, to six entity sets of a catalogue
' database under the container "EntitiesCatalogo". Each set property builds its ObjectSet on first
' read and caches it in a private field, so later reads on the same context return the same
' object. The AddTo methods add an entity to a set chosen by a string literal, which must match
' the set name used by the matching property. Every constructor enables lazy loading, so related
' entities are fetched when first navigated.
Imports System.Data.Objects

'========================================================================================
''' <summary>
''' Catalogo Entity
''' </summary>
Public Class EntitiesCatalogo
    Inherits ObjectContext

    ''' <summary>
    ''' Each backing field starts as Nothing and is filled only by its property getter; nothing in
    ''' the class resets it.
    ''' </summary>
    Private _GarrinixCUPs As ObjectSet(Of GarrinixCUP)
    Private _Branche As ObjectSet(Of Branca)
    Private _NomenclatoreCUPs As ObjectSet(Of NomenclatoreCUP)
    Private _CatalogoInfos As ObjectSet(Of CatalogoInfo)
    Private _AnalitaLaboratorioGarrinix As ObjectSet(Of AnalitaLaboratorioGarrinix)
    Private _LaboratorioCUP As ObjectSet(Of LaboratorioCUP)

    ''' <summary>
    ''' Takes the connection from the "EntitiesCatalogo" named entry in the application
    ''' configuration; the second argument is the default container name that set names are resolved
    ''' against.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=EntitiesCatalogo", "EntitiesCatalogo")
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Accepts a full entity connection string from the caller instead of the configuration entry.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "EntitiesCatalogo")
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Builds the context over an already created EntityConnection, with the same container and
    ''' lazy loading as the other constructors.
    ''' </summary>
    Public Sub New(ByVal connection As EntityClient.EntityConnection)
        MyBase.New(connection, "EntitiesCatalogo")
        MyBase.ContextOptions.LazyLoadingEnabled = True
    End Sub

#Region "Universale"
    Public ReadOnly Property CatalogoInfos As ObjectSet(Of CatalogoInfo)
        Get
            ' The null check means CreateObjectSet runs at most once per context instance for this
            ' set.
            If _CatalogoInfos Is Nothing Then
                _CatalogoInfos = MyBase.CreateObjectSet(Of CatalogoInfo)("CatalogoInfos")
            End If
            Return _CatalogoInfos
        End Get
    End Property
#End Region

#Region "CUP"
    Public ReadOnly Property GarrinixCUPs As ObjectSet(Of GarrinixCUP)
        Get
            If _GarrinixCUPs Is Nothing Then
                _GarrinixCUPs = MyBase.CreateObjectSet(Of GarrinixCUP)("GarrinixCUPs")
            End If
            Return _GarrinixCUPs
        End Get
    End Property

    Public ReadOnly Property Branche As ObjectSet(Of Branca)
        Get
            If _Branche Is Nothing Then
                _Branche = MyBase.CreateObjectSet(Of Branca)("Branche")
            End If
            Return _Branche
        End Get
    End Property

    Public ReadOnly Property NomenclatoreCUPs As ObjectSet(Of NomenclatoreCUP)
        Get
            If _NomenclatoreCUPs Is Nothing Then
                _NomenclatoreCUPs = MyBase.CreateObjectSet(Of NomenclatoreCUP)("NomenclatoreCUPs")
            End If
            Return _NomenclatoreCUPs
        End Get
    End Property

    Public ReadOnly Property LaboratorioCUP As ObjectSet(Of LaboratorioCUP)
        Get
            If _LaboratorioCUP Is Nothing Then
                ' "LaboratorioCUP" and "AnalitaLaboratorioGarrinix" are singular set names, unlike
                ' the others. CreateObjectSet and AddObject must use exactly the names in the
                ' model.
                _LaboratorioCUP = MyBase.CreateObjectSet(Of LaboratorioCUP)("LaboratorioCUP")
            End If
            Return _LaboratorioCUP
        End Get
    End Property

    Public ReadOnly Property AnalitaLaboratorioGarrinix As ObjectSet(Of AnalitaLaboratorioGarrinix)
        Get
            If _AnalitaLaboratorioGarrinix Is Nothing Then
                _AnalitaLaboratorioGarrinix = MyBase.CreateObjectSet(Of AnalitaLaboratorioGarrinix)("AnalitaLaboratorioGarrinix")
            End If
            Return _AnalitaLaboratorioGarrinix
        End Get
    End Property
#End Region

#Region "AddTo"
    ''' <summary>
    ''' AddObject only marks the entity as Added in the context; it reaches the database when
    ''' SaveChanges runs, which returns the number of objects written.
    ''' </summary>
    Public Sub AddToGarrinixCUPs(ByVal garrinixCUP As GarrinixCUP)
        MyBase.AddObject("GarrinixCUPs", garrinixCUP)
    End Sub

    Public Sub AddToBranche(ByVal branca As Branca)
        MyBase.AddObject("Branche", branca)
    End Sub

    Public Sub AddToNomenclatoreCUPs(ByVal nomenclatoreCUP As NomenclatoreCUP)
        MyBase.AddObject("NomenclatoreCUPs", nomenclatoreCUP)
    End Sub

    Public Sub AddToCatalogoInfos(ByVal catalogoInfo As CatalogoInfo)
        MyBase.AddObject("CatalogoInfos", catalogoInfo)
    End Sub

    Public Sub AddToAnalitaLaboratorioGarrinix(ByVal analitaLaboratorioGarrinix As AnalitaLaboratorioGarrinix)
        MyBase.AddObject("AnalitaLaboratorioGarrinix", analitaLaboratorioGarrinix)
    End Sub

    Public Sub AddToLaboratorioCUP(ByVal laboratorioCUP As LaboratorioCUP)
        MyBase.AddObject("LaboratorioCUP", laboratorioCUP)
    End Sub
#End Region

End Class
'================================================================================================
