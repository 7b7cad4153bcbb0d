' Maps rows of the GARRINIXModel entity FL59BIS_sAccessi onto an Entity Framework EntityObject,
' with ID as the non-null string key and FlussoID through MotivoKo as nullable scalar columns.
' CreateFL59BIS_sAccessi builds a detached instance holding only the key, and callers assign the
' rest through the properties. Every setter wraps its field write in ReportPropertyChanging and
' ReportPropertyChanged, which is how an ObjectContext tracking the object learns which columns to
' send on SaveChanges. The serialization attributes let the same instance be serialized, and
' IsReference preserves shared references.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary> No Metadata Documentation available. </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_sAccessi"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class FL59BIS_sAccessi
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Returns a detached entity in which every column except ID stays Nothing, which their
    ''' IsNullable:=True mapping permits.
    ''' </summary>
    Public Shared Function CreateFL59BIS_sAccessi(id As String) As FL59BIS_sAccessi

        Dim accesso As New FL59BIS_sAccessi()
        accesso.ID = id

        Return accesso
    End Function


    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True makes ID the identity the ObjectContext matches against its row, so
    ''' a second instance with the same ID cannot be attached to the same context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set

            ' VB string comparison treats Nothing and an empty string as equal, so on a new entity
            ' assigning "" or Nothing is skipped and ID stays Nothing.
            If _ID <> value Then
                ReportPropertyChanging("ID")
                ' False rejects null, so assigning Nothing over an existing value such as "A1"
                ' passes the inequality test and SetValidValue throws a ConstraintException.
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

            ' Unlike ID, this setter has no equality check, so re-assigning the current value
            ' still reports a change to the tracker.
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
    Public Property DataAccesso As Nullable(Of Date)
        Get
            Return _DataAccesso
        End Get
        Set

            ' The single-argument overload accepts Nothing for Nullable(Of Date) and stores the
            ' date as passed, time part included.
            ReportPropertyChanging("DataAccesso")
            _DataAccesso = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("DataAccesso")
        End Set
    End Property
    Private _DataAccesso As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodAccesso As String
        Get
            Return _CodAccesso
        End Get
        Set

            ReportPropertyChanging("CodAccesso")
            _CodAccesso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodAccesso")
        End Set
    End Property
    Private _CodAccesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescAccesso As String
        Get
            Return _DescAccesso
        End Get
        Set

            ReportPropertyChanging("DescAccesso")
            _DescAccesso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescAccesso")
        End Set
    End Property
    Private _DescAccesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property OP As String
        Get
            Return _OP
        End Get
        Set

            ' The string passed must match the property name exactly, because the tracker resolves
            ' the member by it; renaming the property without updating these strings breaks change
            ' reporting.
            ReportPropertyChanging("OP")
            _OP = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("OP")
        End Set
    End Property
    Private _OP As String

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

            ReportPropertyChanging("KO")
            _KO = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("KO")
        End Set
    End Property
    Private _KO As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property MotivoKo As String
        Get
            Return _MotivoKo
        End Get
        Set

            ReportPropertyChanging("MotivoKo")
            _MotivoKo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("MotivoKo")
        End Set
    End Property
    Private _MotivoKo As String


    #End Region
End Class
