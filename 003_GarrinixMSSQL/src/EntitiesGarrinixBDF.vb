Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

Public Class EntitiesGarrinixBDF
    Inherits System.Data.Objects.ObjectContext
    
    '''<summary>
    '''Initializes a new EntitiesGarrinixBDF object using the connection string found in the 'EntitiesGarrinixBDF' section of the application configuration file.
    '''</summary>
    Public Sub New()
        ' The name= form makes Entity Framework read the connection string with that key from the
        ' configuration file, and the constructor throws if the key is missing. The second
        ' argument is the default container name. It must match the entity container in the model,
        ' because every set name below is resolved against it.
        MyBase.New("name=EntitiesGarrinixBDF", "EntitiesGarrinixBDF")
        ' Lazy loading means that reading a navigation property on a tracked entity sends its own
        ' query. That query needs this context still undisposed, and reading related data inside a
        ' loop can send one query per row.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub
    
    '''<summary>
    '''Initialize a new EntitiesGarrinixBDF object.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        ' The string must be an entity connection string with metadata, provider and provider
        ' connection string parts, or a name= reference. A plain SQL Server connection string is
        ' not accepted here.
        MyBase.New(connectionString, "EntitiesGarrinixBDF")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub
    
    '''<summary>
    '''Initialize a new EntitiesGarrinixBDF object.
    '''</summary>
    Public Sub New(ByVal connection As EntityConnection)
        ' Lazy loading is set in this constructor as well, so all three ways of building the
        ' context behave the same.
        MyBase.New(connection, "EntitiesGarrinixBDF")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    Public ReadOnly Property tSFBDF01s() As ObjectSet(Of tSFBDF01)
        Get
            ' The set is created on first access and reused for the life of this context. The
            ' check has no lock, which fits because an ObjectContext is meant to be used from one
            ' thread at a time.
            If (Me._tSFBDF01s Is Nothing) Then
                ' The name must match an entity set for tSFBDF01 in the model. If it does not,
                ' CreateObjectSet throws on the first read of this property, not when the context
                ' is built. The same rule holds for every set property below.
                Me._tSFBDF01s = MyBase.CreateObjectSet(Of tSFBDF01)("tSFBDF01s")
            End If
            Return Me._tSFBDF01s
        End Get
    End Property
    ''' <summary>
    ''' This field stays Nothing until the property is read, so no set is built for a table the
    ''' caller never touches.
    ''' </summary>
    Private _tSFBDF01s As ObjectSet(Of tSFBDF01)

    Public ReadOnly Property tSFBDF02s() As ObjectSet(Of tSFBDF02)
        Get
            If (Me._tSFBDF02s Is Nothing) Then
                Me._tSFBDF02s = MyBase.CreateObjectSet(Of tSFBDF02)("tSFBDF02s")
            End If
            Return Me._tSFBDF02s
        End Get
    End Property
    Private _tSFBDF02s As ObjectSet(Of tSFBDF02)

    Public ReadOnly Property tSFBDF03s() As ObjectSet(Of tSFBDF03)
        Get
            If (Me._tSFBDF03s Is Nothing) Then
                Me._tSFBDF03s = MyBase.CreateObjectSet(Of tSFBDF03)("tSFBDF03s")
            End If
            Return Me._tSFBDF03s
        End Get
    End Property
    Private _tSFBDF03s As ObjectSet(Of tSFBDF03)

    Public ReadOnly Property tSFBDF04s() As ObjectSet(Of tSFBDF04)
        Get
            If (Me._tSFBDF04s Is Nothing) Then
                Me._tSFBDF04s = MyBase.CreateObjectSet(Of tSFBDF04)("tSFBDF04s")
            End If
            Return Me._tSFBDF04s
        End Get
    End Property
    Private _tSFBDF04s As ObjectSet(Of tSFBDF04)

    Public ReadOnly Property tSFBDF05s() As ObjectSet(Of tSFBDF05)
        Get
            If (Me._tSFBDF05s Is Nothing) Then
                Me._tSFBDF05s = MyBase.CreateObjectSet(Of tSFBDF05)("tSFBDF05s")
            End If
            Return Me._tSFBDF05s
        End Get
    End Property
    Private _tSFBDF05s As ObjectSet(Of tSFBDF05)

    Public ReadOnly Property tSFBDF06s() As ObjectSet(Of tSFBDF06)
        Get
            If (Me._tSFBDF06s Is Nothing) Then
                Me._tSFBDF06s = MyBase.CreateObjectSet(Of tSFBDF06)("tSFBDF06s")
            End If
            Return Me._tSFBDF06s
        End Get
    End Property
    Private _tSFBDF06s As ObjectSet(Of tSFBDF06)

    Public ReadOnly Property tSFBDF07s() As ObjectSet(Of tSFBDF07)
        Get
            If (Me._tSFBDF07s Is Nothing) Then
                Me._tSFBDF07s = MyBase.CreateObjectSet(Of tSFBDF07)("tSFBDF07s")
            End If
            Return Me._tSFBDF07s
        End Get
    End Property
    Private _tSFBDF07s As ObjectSet(Of tSFBDF07)

    Public ReadOnly Property tSFBDF08s() As ObjectSet(Of tSFBDF08)
        Get
            If (Me._tSFBDF08s Is Nothing) Then
                Me._tSFBDF08s = MyBase.CreateObjectSet(Of tSFBDF08)("tSFBDF08s")
            End If
            Return Me._tSFBDF08s
        End Get
    End Property
    Private _tSFBDF08s As ObjectSet(Of tSFBDF08)

    Public ReadOnly Property tSFBDF09s() As ObjectSet(Of tSFBDF09)
        Get
            If (Me._tSFBDF09s Is Nothing) Then
                Me._tSFBDF09s = MyBase.CreateObjectSet(Of tSFBDF09)("tSFBDF09s")
            End If
            Return Me._tSFBDF09s
        End Get
    End Property
    Private _tSFBDF09s As ObjectSet(Of tSFBDF09)

    Public ReadOnly Property tSFBDF10s() As ObjectSet(Of tSFBDF10)
        Get
            If (Me._tSFBDF10s Is Nothing) Then
                Me._tSFBDF10s = MyBase.CreateObjectSet(Of tSFBDF10)("tSFBDF10s")
            End If
            Return Me._tSFBDF10s
        End Get
    End Property
    Private _tSFBDF10s As ObjectSet(Of tSFBDF10)

    Public ReadOnly Property tSFBDF12s() As ObjectSet(Of tSFBDF12)
        Get
            If (Me._tSFBDF12s Is Nothing) Then
                Me._tSFBDF12s = MyBase.CreateObjectSet(Of tSFBDF12)("tSFBDF12s")
            End If
            Return Me._tSFBDF12s
        End Get
    End Property
    Private _tSFBDF12s As ObjectSet(Of tSFBDF12)

    Public ReadOnly Property tSFBDF13s() As ObjectSet(Of tSFBDF13)
        Get
            If (Me._tSFBDF13s Is Nothing) Then
                Me._tSFBDF13s = MyBase.CreateObjectSet(Of tSFBDF13)("tSFBDF13s")
            End If
            Return Me._tSFBDF13s
        End Get
    End Property
    Private _tSFBDF13s As ObjectSet(Of tSFBDF13)

    Public ReadOnly Property tSFBDF14s() As ObjectSet(Of tSFBDF14)
        Get
            If (Me._tSFBDF14s Is Nothing) Then
                Me._tSFBDF14s = MyBase.CreateObjectSet(Of tSFBDF14)("tSFBDF14s")
            End If
            Return Me._tSFBDF14s
        End Get
    End Property
    Private _tSFBDF14s As ObjectSet(Of tSFBDF14)

    Public ReadOnly Property tSFBDF18s() As ObjectSet(Of tSFBDF18)
        Get
            If (Me._tSFBDF18s Is Nothing) Then
                Me._tSFBDF18s = MyBase.CreateObjectSet(Of tSFBDF18)("tSFBDF18s")
            End If
            Return Me._tSFBDF18s
        End Get
    End Property
    Private _tSFBDF18s As ObjectSet(Of tSFBDF18)

    Public ReadOnly Property tSFBDF19s() As ObjectSet(Of tSFBDF19)
        Get
            If (Me._tSFBDF19s Is Nothing) Then
                Me._tSFBDF19s = MyBase.CreateObjectSet(Of tSFBDF19)("tSFBDF19s")
            End If
            Return Me._tSFBDF19s
        End Get
    End Property
    Private _tSFBDF19s As ObjectSet(Of tSFBDF19)

    Public ReadOnly Property tSFBDF20s() As ObjectSet(Of tSFBDF20)
        Get
            If (Me._tSFBDF20s Is Nothing) Then
                Me._tSFBDF20s = MyBase.CreateObjectSet(Of tSFBDF20)("tSFBDF20s")
            End If
            Return Me._tSFBDF20s
        End Get
    End Property
    Private _tSFBDF20s As ObjectSet(Of tSFBDF20)

    Public ReadOnly Property tSFBDF21s() As ObjectSet(Of tSFBDF21)
        Get
            If (Me._tSFBDF21s Is Nothing) Then
                Me._tSFBDF21s = MyBase.CreateObjectSet(Of tSFBDF21)("tSFBDF21s")
            End If
            Return Me._tSFBDF21s
        End Get
    End Property
    Private _tSFBDF21s As ObjectSet(Of tSFBDF21)

    Public ReadOnly Property tSFBDF15s() As ObjectSet(Of tSFBDF15)
        Get
            If (Me._tSFBDF15s Is Nothing) Then
                Me._tSFBDF15s = MyBase.CreateObjectSet(Of tSFBDF15)("tSFBDF15s")
            End If
            Return Me._tSFBDF15s
        End Get
    End Property
    Private _tSFBDF15s As ObjectSet(Of tSFBDF15)

    Public ReadOnly Property tSFBDF11s() As ObjectSet(Of tSFBDF11)
        Get
            If (Me._tSFBDF11s Is Nothing) Then
                Me._tSFBDF11s = MyBase.CreateObjectSet(Of tSFBDF11)("tSFBDF11s")
            End If
            Return Me._tSFBDF11s
        End Get
    End Property
    Private _tSFBDF11s As ObjectSet(Of tSFBDF11)

    Public ReadOnly Property tSFBDFGEs() As ObjectSet(Of tSFBDFGE)
        Get
            If (Me._tSFBDFGEs Is Nothing) Then
                Me._tSFBDFGEs = MyBase.CreateObjectSet(Of tSFBDFGE)("tSFBDFGEs")
            End If
            Return Me._tSFBDFGEs
        End Get
    End Property
    Private _tSFBDFGEs As ObjectSet(Of tSFBDFGE)

    Public ReadOnly Property tSFBDFXXs() As ObjectSet(Of tSFBDFXX)
        Get
            If (Me._tSFBDFXXs Is Nothing) Then
                Me._tSFBDFXXs = MyBase.CreateObjectSet(Of tSFBDFXX)("tSFBDFXXs")
            End If
            Return Me._tSFBDFXXs
        End Get
    End Property
    Private _tSFBDFXXs As ObjectSet(Of tSFBDFXX)

    '''<summary>
    '''There are no comments for tSFBDF01s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF01s(ByVal tSFBDF01 As tSFBDF01)
        ' AddObject only puts the entity into the Added state in this context, and no row is
        ' inserted until SaveChanges is called. The set name has to stay identical to the one used
        ' by the tSFBDF01s property, and the same pairing applies to every AddTo method below.
        MyBase.AddObject("tSFBDF01s", tSFBDF01)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF02s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF02s(ByVal tSFBDF02 As tSFBDF02)
        MyBase.AddObject("tSFBDF02s", tSFBDF02)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF03s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF03s(ByVal tSFBDF03 As tSFBDF03)
        MyBase.AddObject("tSFBDF03s", tSFBDF03)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF04s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF04s(ByVal tSFBDF04 As tSFBDF04)
        MyBase.AddObject("tSFBDF04s", tSFBDF04)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF05s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF05s(ByVal tSFBDF05 As tSFBDF05)
        MyBase.AddObject("tSFBDF05s", tSFBDF05)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF06s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF06s(ByVal tSFBDF06 As tSFBDF06)
        MyBase.AddObject("tSFBDF06s", tSFBDF06)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF07s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF07s(ByVal tSFBDF07 As tSFBDF07)
        MyBase.AddObject("tSFBDF07s", tSFBDF07)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF08s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF08s(ByVal tSFBDF08 As tSFBDF08)
        MyBase.AddObject("tSFBDF08s", tSFBDF08)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF09s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF09s(ByVal tSFBDF09 As tSFBDF09)
        MyBase.AddObject("tSFBDF09s", tSFBDF09)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF10s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF10s(ByVal tSFBDF10 As tSFBDF10)
        MyBase.AddObject("tSFBDF10s", tSFBDF10)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF12s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF12s(ByVal tSFBDF12 As tSFBDF12)
        MyBase.AddObject("tSFBDF12s", tSFBDF12)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF13s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF13s(ByVal tSFBDF13 As tSFBDF13)
        MyBase.AddObject("tSFBDF13s", tSFBDF13)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF14s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF14s(ByVal tSFBDF14 As tSFBDF14)
        MyBase.AddObject("tSFBDF14s", tSFBDF14)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF18s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF18s(ByVal tSFBDF18 As tSFBDF18)
        MyBase.AddObject("tSFBDF18s", tSFBDF18)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF19s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF19s(ByVal tSFBDF19 As tSFBDF19)
        MyBase.AddObject("tSFBDF19s", tSFBDF19)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF20s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF20s(ByVal tSFBDF20 As tSFBDF20)
        MyBase.AddObject("tSFBDF20s", tSFBDF20)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF21s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF21s(ByVal tSFBDF21 As tSFBDF21)
        MyBase.AddObject("tSFBDF21s", tSFBDF21)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF15s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF15s(ByVal tSFBDF15 As tSFBDF15)
        MyBase.AddObject("tSFBDF15s", tSFBDF15)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDF11s in the schema.
    '''</summary>
    Public Sub AddTotSFBDF11s(ByVal tSFBDF11 As tSFBDF11)
        MyBase.AddObject("tSFBDF11s", tSFBDF11)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDFGEs in the schema.
    '''</summary>
    Public Sub AddTotSFBDFGEs(ByVal tSFBDFGE As tSFBDFGE)
        MyBase.AddObject("tSFBDFGEs", tSFBDFGE)
    End Sub

    '''<summary>
    '''There are no comments for tSFBDFXXs in the schema.
    '''</summary>
    Public Sub AddTotSFBDFXXs(ByVal tSFBDFXX As tSFBDFXX)
        MyBase.AddObject("tSFBDFXXs", tSFBDFXX)
    End Sub

End Class
