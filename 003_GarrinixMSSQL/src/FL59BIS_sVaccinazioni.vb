' Binds the GARRINIXModel entity FL59BIS_sVaccinazioni to an Entity Framework EntityObject with
' the string key ID and nullable columns FlussoID through motivoKO, among them the integer Nprog,
' the date DataVacc and the string Completata. A new row starts from the factory, which stores
' only the key, and the caller fills the other properties before adding the object to an
' ObjectContext. Each setter reports to the change tracker before and after writing its field, and
' the tracker uses those reports to decide which columns SaveChanges updates. IsReference keeps a
' single serialized copy of a shared instance.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary> No Metadata Documentation available. </summary>
<DataContractAttribute(IsReference:=True), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_sVaccinazioni"), Serializable()> _
Public Class FL59BIS_sVaccinazioni
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary> Create a new FL59BIS_sVaccinazioni object. </summary>
    ''' <param name="id">Initial value of the ID property.</param>
    Public Shared Function CreateFL59BIS_sVaccinazioni(id As String) As FL59BIS_sVaccinazioni

        ' Creates the object outside any context, and nothing about it is saved until it is added
        ' to one.
        Dim vaccinazione As New FL59BIS_sVaccinazioni()
        ' Passing Nothing or "" leaves ID as Nothing, because the setter sees no difference from
        ' the initial value and returns without writing.
        vaccinazione.ID = id

        Return vaccinazione
    End Function


#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' As the key, ID is what the context matches against an existing row, so it must be unique
    ''' among the instances attached to one context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set

            ' Because of this guard, only a real change is reported: assigning "V1" when ID is
            ' already "V1" does nothing at all.
            If _ID <> value Then
                ' For an entity tracked in any state other than Added, the tracker throws
                ' InvalidOperationException here, since key values cannot change once tracked.
                ReportPropertyChanging("ID")
                ' False makes Nothing invalid, so SetValidValue throws ConstraintException and the
                ' field keeps its old value.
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
    Public Property DataVacc As Nullable(Of Date)
        Get
            Return _DataVacc
        End Get
        Set

            ReportPropertyChanging("DataVacc")
            _DataVacc = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("DataVacc")
        End Set
    End Property
    Private _DataVacc As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodVacc As String
        Get
            Return _CodVacc
        End Get
        Set

            ReportPropertyChanging("CodVacc")
            _CodVacc = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodVacc")
        End Set
    End Property
    Private _CodVacc As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Nprog As Nullable(Of Int32)
        Get
            Return _Nprog
        End Get
        Set

            ' Nprog takes any Int32 or Nothing, and zero or negative values are not rejected here.
            ReportPropertyChanging("Nprog")
            _Nprog = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Nprog")
        End Set
    End Property
    Private _Nprog As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodMotivo As String
        Get
            Return _CodMotivo
        End Get
        Set

            ' True permits Nothing, and SetValidValue only tests for null, so empty text is stored
            ' as empty.
            ReportPropertyChanging("CodMotivo")
            _CodMotivo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodMotivo")
        End Set
    End Property
    Private _CodMotivo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescMotivo As String
        Get
            Return _DescMotivo
        End Get
        Set

            ReportPropertyChanging("DescMotivo")
            _DescMotivo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescMotivo")
        End Set
    End Property
    Private _DescMotivo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Completata As String
        Get
            Return _Completata
        End Get
        Set

            ' Completata is text, not Boolean, so any string or Nothing is accepted, and no set of
            ' allowed values is checked here.
            ReportPropertyChanging("Completata")
            _Completata = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Completata")
        End Set
    End Property
    Private _Completata As String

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

            ' Nothing, True and False are all stored as given, and KO is independent of motivoKO
            ' in this class.
            ReportPropertyChanging("KO")
            _KO = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("KO")
        End Set
    End Property
    Private _KO As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property motivoKO As String
        Get
            Return _motivoKO
        End Get
        Set

            ' The reported name uses a lower-case m to match the property motivoKO exactly; the
            ' tracker resolves the member by this string, so both must change together on a
            ' rename.
            ReportPropertyChanging("motivoKO")
            _motivoKO = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("motivoKO")
        End Set
    End Property
    Private _motivoKO As String


#End Region


End Class
