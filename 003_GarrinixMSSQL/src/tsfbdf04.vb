' Maps the tSFBDF04 entity onto an Entity Framework EntityObject, keyed on the string codatc, with
' optional string and Nullable(Of Integer) columns. CreatetSFBDF04 gives an instance with the
' required key set. Each setter reports its write to the change tracker through the base class,
' once before and once after storing the value.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Binds the class to the conceptual type tSFBDF04 in ModelGarrinixBDF. The context materializes
''' query results into this class through that name.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF04")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF04
    Inherits EntityObject
    ''' <summary>
    ''' Only the key is assigned, so the new instance is detached and its other columns are Nothing.
    ''' </summary>
    Public Shared Function CreatetSFBDF04(ByVal codatc As String) As tSFBDF04
        Dim _tSFBDF04 As New tSFBDF04()
        _tSFBDF04.codatc = codatc
        Return _tSFBDF04
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codatc() As String
        Get
            Return _codatc
        End Get
        Set(ByVal value As String)
            ' This check means re-setting the current key raises no events. Because Nothing and ""
            ' compare equal in VB, assigning either to a fresh instance leaves the field at
            ' Nothing.
            If (_codatc <> value) Then
                ' Called before the write so the tracker can record the value being replaced. The
                ' Changed call afterwards marks the property as changed.
                ReportPropertyChanging("codatc")
                _codatc = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codatc")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Binary serialization copies it without going through the setter.
    ''' </summary>
    Private _codatc As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property livello() As String
        Get
            Return _livello
        End Get
        Set(ByVal value As String)
            ' The string must match the mapped property name exactly, because the tracker looks up
            ' the member by this name.
            ReportPropertyChanging("livello")
            _livello = StructuralObject.SetValidValue(value, True)
            ' Passing True lets SetValidValue accept Nothing, which matches the nullable column.
            ' No length check is made.
            ReportPropertyChanged("livello")
        End Set
    End Property
    Private _livello As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            ' Integer overload: there is no range or null check, so any Integer value or Nothing
            ' is stored as given.
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dexatc() As String
        Get
            Return _dexatc
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexatc")
            _dexatc = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexatc")
        End Set
    End Property
    Private _dexatc As String
End Class
