' Describes the FL59BIS_sDomiciliari entity of GARRINIXModel as an Entity Framework EntityObject
' whose string ID is the key and whose other columns, FlussoID through MotivoKO, are all nullable.
' Objects come either from the factory, which sets the key alone, or from queries that materialize
' rows into them. Each setter reports to the tracker before and after writing its backing field,
' so edits on an attached instance are picked up by SaveChanges. IsReference keeps a shared
' instance serialized once.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary> No Metadata Documentation available. </summary>
<DataContractAttribute(IsReference:=True), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_sDomiciliari"), Serializable()> _
Public Class FL59BIS_sDomiciliari
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary> Create a new FL59BIS_sDomiciliari object. </summary>
    ''' <param name="id">Initial value of the ID property.</param>
    Public Shared Function CreateFL59BIS_sDomiciliari(id As String) As FL59BIS_sDomiciliari

        ' New instances start detached from any ObjectContext and are persisted only after the
        ' caller adds them to one.
        Dim domiciliare As New FL59BIS_sDomiciliari()
        ' Goes through the ID setter, so a Nothing or empty id is skipped rather than rejected,
        ' since both compare equal to the initial Nothing.
        domiciliare.ID = id

        Return domiciliare
    End Function


#End Region
#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set

            ' Only a real change reaches the tracker, so re-assigning the same ID raises neither
            ' notification.
            If _ID <> value Then
                ' Once the entity is attached in any state but Added, the tracker throws
                ' InvalidOperationException from this call, because key values may not change.
                ReportPropertyChanging("ID")
                ' False marks the key as non-nullable, so SetValidValue throws ConstraintException
                ' for Nothing.
                _ID = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _ID As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FlussoID As Nullable(Of Int32)
        Get
            Return _FlussoID
        End Get
        Set

            ' The tracker expects Changing before the write and Changed after it; calling them out
            ' of order or unpaired makes it throw.
            ReportPropertyChanging("FlussoID")
            _FlussoID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _FlussoID As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Codcli As Nullable(Of Int32)
        Get
            Return _Codcli
        End Get
        Set

            ReportPropertyChanging("Codcli")
            _Codcli = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _Codcli As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodVisita As String
        Get
            Return _CodVisita
        End Get
        Set

            ' True permits Nothing, and SetValidValue checks only nullness, not length or content.
            ReportPropertyChanging("CodVisita")
            _CodVisita = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodVisita")
        End Set
    End Property
    Private _CodVisita As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescVisita As String
        Get
            Return _DescVisita
        End Get
        Set

            ReportPropertyChanging("DescVisita")
            _DescVisita = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescVisita")
        End Set
    End Property
    Private _DescVisita As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DataVisita As Nullable(Of Date)
        Get
            Return _DataVisita
        End Get
        Set

            ' Nothing clears the date, and a non-null value keeps its time part as assigned.
            ReportPropertyChanging("DataVisita")
            _DataVisita = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("DataVisita")
        End Set
    End Property
    Private _DataVisita As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Op As String
        Get
            Return _Op
        End Get
        Set

            ReportPropertyChanging("Op")
            _Op = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Op As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Commento As String
        Get
            Return _Commento
        End Get
        Set

            ReportPropertyChanging("Commento")
            _Commento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _Commento As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property KO As Nullable(Of Boolean)
        Get
            Return _KO
        End Get
        Set

            ' All three states, True, False and Nothing, are stored as given, with no default
            ' substituted.
            ReportPropertyChanging("KO")
            _KO = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("KO")
        End Set
    End Property
    Private _KO As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property MotivoKO As String
        Get
            Return _MotivoKO
        End Get
        Set

            ' Assigning the same text again still fires both notifications, so the column is
            ' reported as changed even though its value did not move.
            ReportPropertyChanging("MotivoKO")
            _MotivoKO = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("MotivoKO")
        End Set
    End Property
    Private _MotivoKO As String


#End Region


End Class
