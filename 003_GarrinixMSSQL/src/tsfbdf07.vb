' Maps the tSFBDF07 entity as an Entity Framework EntityObject, keyed on the integer keyfarm, with
' an optional integer codicefoglio and a string filler. CreatetSFBDF07 sets the key on a new
' instance. Each setter reports its write to the change tracker before and after storing it.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF07")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF07
    Inherits EntityObject
    ''' <summary>
    ''' The key is a plain Integer, so it can never be Nothing. A new instance already holds 0
    ''' before this assignment runs.
    ''' </summary>
    Public Shared Function CreatetSFBDF07(ByVal keyfarm As Integer) As tSFBDF07
        Dim _tSFBDF07 As New tSFBDF07()
        _tSFBDF07.keyfarm = keyfarm
        Return _tSFBDF07
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property keyfarm() As Integer
        Get
            Return _keyfarm
        End Get
        Set(ByVal value As Integer)
            ' On a fresh instance, CreatetSFBDF07(0) finds 0 equal to 0 and skips the
            ' notifications. CreatetSFBDF07(5) passes through them and stores 5.
            If (_keyfarm <> value) Then
                ReportPropertyChanging("keyfarm")
                ' The Integer overload of SetValidValue has no null case to check and returns the
                ' value unchanged.
                _keyfarm = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field, which defaults to 0. Binary serialization copies it directly.
    ''' </summary>
    Private _keyfarm As Integer
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codicefoglio() As Nullable(Of Integer)
        Get
            Return _codicefoglio
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike keyfarm, this setter has no equality test, so assigning the current
            ' codicefoglio still notifies the tracker.
            ReportPropertyChanging("codicefoglio")
            _codicefoglio = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codicefoglio")
        End Set
    End Property
    Private _codicefoglio As Nullable(Of Integer)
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
            ' Passing True lets Nothing through, and any string length is stored as given.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class
