' Gives Entity Framework a typed object for rows of the GARRINIXModel entity FL59BIS_sPip: a
' required string key ID plus nullable columns such as the integer NPresc, the date DataPip and
' several strings. The factory sets the key and nothing else, and every other value arrives by
' property assignment or query materialization. All writes go through setters that notify the
' change tracker around the field assignment. Only the ID setter skips notification when the value
' is unchanged.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary> No Metadata Documentation available. </summary>
<DataContractAttribute(IsReference:=True), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_sPip"), Serializable()> _
Public Class FL59BIS_sPip
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary> Create a new FL59BIS_sPip object. </summary>
    ''' <param name="id">Initial value of the ID property.</param>
    Public Shared Function CreateFL59BIS_sPip(id As String) As FL59BIS_sPip

        ' The instance is not attached to any ObjectContext, so its key is not checked against
        ' other tracked objects until it is added to one.
        Dim pip As New FL59BIS_sPip()
        ' A non-empty id is stored, but an empty or Nothing id leaves ID as Nothing, because the
        ' setter's inequality test finds no difference from the initial value.
        pip.ID = id

        Return pip
    End Function


#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' The key attribute makes ID the value the context uses to match this object to its row.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set

            If _ID <> value Then
                ReportPropertyChanging("ID")
                ' This line is reached with Nothing only when ID already holds text such as "P1";
                ' SetValidValue(value, False) then throws ConstraintException, and ID keeps "P1".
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
    Public Property NPresc As Nullable(Of Int32)
        Get
            Return _NPresc
        End Get
        Set

            ' NPresc accepts Nothing as well as any Int32, zero and negatives included, and no
            ' range is checked here.
            ReportPropertyChanging("NPresc")
            _NPresc = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("NPresc")
        End Set
    End Property
    Private _NPresc As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DataPip As Nullable(Of Date)
        Get
            Return _DataPip
        End Get
        Set

            ReportPropertyChanging("DataPip")
            _DataPip = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("DataPip")
        End Set
    End Property
    Private _DataPip As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodPip As String
        Get
            Return _CodPip
        End Get
        Set

            ReportPropertyChanging("CodPip")
            ' True allows Nothing, and an empty string is stored as empty rather than turned into
            ' Nothing.
            _CodPip = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodPip")
        End Set
    End Property
    Private _CodPip As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescPip As String
        Get
            Return _DescPip
        End Get
        Set

            ReportPropertyChanging("DescPip")
            _DescPip = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescPip")
        End Set
    End Property
    Private _DescPip As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property OP As String
        Get
            Return _OP
        End Get
        Set

            ' The name passed here is upper-case OP, matching this property, and the tracker
            ' resolves members by this exact string.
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

            ' KO holds True, False or Nothing, and nothing here ties it to MotivoKO, so the two
            ' can be set independently.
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

            ' Like every setter except ID's, this one notifies even when the new text equals the
            ' old, so the tracker sees a change on every assignment.
            ReportPropertyChanging("MotivoKO")
            _MotivoKO = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("MotivoKO")
        End Set
    End Property
    Private _MotivoKO As String


#End Region


End Class
