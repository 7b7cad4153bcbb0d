' Holds one tSFBDF03 row for an Entity Framework context, with the string key codsost and four
' optional columns. CreatetSFBDF03 returns a detached instance with only the key filled. Each
' setter stores its value between ReportPropertyChanging and ReportPropertyChanged, so the base
' EntityObject can pass the change to the tracker. Only the key setter compares before writing;
' the other setters notify on every assignment.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the ModelGarrinixBDF type tSFBDF03, keyed on codsost. IsReference makes the data
''' contract serializer write a shared instance once and refer back to it, so it is not
''' duplicated.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF03")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF03
    Inherits EntityObject
    ''' <summary>
    ''' Only the required key is set. The other columns stay Nothing until they are assigned or
    ''' loaded, and the instance belongs to no context until it is added or attached.
    ''' </summary>
    Public Shared Function CreatetSFBDF03(ByVal codsost As String) As tSFBDF03
        Dim _tSFBDF03 As New tSFBDF03()
        _tSFBDF03.codsost = codsost
        Return _tSFBDF03
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codsost() As String
        Get
            Return _codsost
        End Get
        Set(ByVal value As String)
            ' VB string comparison treats Nothing and "" as equal. On a fresh instance, assigning
            ' either one skips this block, so the field stays Nothing and never reaches the
            ' non-null check.
            If (_codsost <> value) Then
                ReportPropertyChanging("codsost")
                ' Passing False makes SetValidValue throw a ConstraintException for Nothing,
                ' because the key column is not nullable.
                _codsost = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codsost")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Binary serialization under &lt;Serializable()&gt; copies it directly and does
    ''' not run the setter's checks.
    ''' </summary>
    Private _codsost As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property chiave() As String
        Get
            Return _chiave
        End Get
        Set(ByVal value As String)
            ' There is no equality test here, so reassigning the same string still raises both
            ' notifications.
            ReportPropertyChanging("chiave")
            _chiave = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("chiave")
        End Set
    End Property
    Private _chiave As String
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
            ' The Nullable(Of Integer) overload of SetValidValue does no null check, so Nothing is
            ' stored as a null column value, distinct from 0.
            ReportPropertyChanging("data_agg")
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
    Public Property dexsost() As String
        Get
            Return _dexsost
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexsost")
            _dexsost = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexsost")
        End Set
    End Property
    Private _dexsost As String
End Class
