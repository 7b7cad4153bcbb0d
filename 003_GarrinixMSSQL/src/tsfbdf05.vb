' Carries one tSFBDF05 row for an Entity Framework context, keyed on the string numnota. The other
' columns are optional strings, plus one Nullable(Of Integer), data_agg. CreatetSFBDF05 returns a
' detached instance with only the key filled. Each setter stores its value between
' ReportPropertyChanging and ReportPropertyChanged so the base EntityObject can forward the change
' to the tracker. Only the numnota setter compares the new value with the old one first.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The name and namespace given here tie the class to its type in the conceptual model. The context
''' relies on this mapping when it materializes rows into tSFBDF05.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF05")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF05
    Inherits EntityObject
    ''' <summary>
    ''' The argument goes through the numnota setter. On a fresh instance, Nothing or "" is skipped
    ''' by the setter's comparison, and the key stays Nothing.
    ''' </summary>
    Public Shared Function CreatetSFBDF05(ByVal numnota As String) As tSFBDF05
        Dim _tSFBDF05 As New tSFBDF05()
        _tSFBDF05.numnota = numnota
        Return _tSFBDF05
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property numnota() As String
        Get
            Return _numnota
        End Get
        Set(ByVal value As String)
            ' Comparing first means assigning the current key raises no events and leaves the
            ' tracker untouched.
            If (_numnota <> value) Then
                ReportPropertyChanging("numnota")
                ' Passing False makes SetValidValue throw a ConstraintException for Nothing,
                ' because numnota is not nullable.
                _numnota = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("numnota")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Binary serialization under &lt;Serializable()&gt; copies it directly and
    ''' skips the setter's validation.
    ''' </summary>
    Private _numnota As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property registrouls() As String
        Get
            Return _registrouls
        End Get
        Set(ByVal value As String)
            ' This is a nullable column, so True lets Nothing through. The value is stored exactly
            ' as given, without trimming or a length check.
            ReportPropertyChanging("registrouls")
            _registrouls = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("registrouls")
        End Set
    End Property
    Private _registrouls As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property classe() As String
        Get
            Return _classe
        End Get
        Set(ByVal value As String)
            ' classe, classe2 and classe3 are separate columns with their own setters. Writing one
            ' leaves the other two unchanged.
            ReportPropertyChanging("classe")
            _classe = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classe")
        End Set
    End Property
    Private _classe As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property classe2() As String
        Get
            Return _classe2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("classe2")
            _classe2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classe2")
        End Set
    End Property
    Private _classe2 As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property classe3() As String
        Get
            Return _classe3
        End Get
        Set(ByVal value As String)
            ' Without an equality test, the tracker is notified on every assignment, even when the
            ' same string is assigned again.
            ReportPropertyChanging("classe3")
            _classe3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classe3")
        End Set
    End Property
    Private _classe3 As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property notecuf() As String
        Get
            Return _notecuf
        End Get
        Set(ByVal value As String)
            ' The literal passed here must equal the property name, because the tracker resolves
            ' the member by it. Renaming the property means changing both strings as well.
            ReportPropertyChanging("notecuf")
            _notecuf = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("notecuf")
        End Set
    End Property
    Private _notecuf As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property pianoterapia() As String
        Get
            Return _pianoterapia
        End Get
        Set(ByVal value As String)
            ' The order matters. The Changing call lets the tracker note the value being replaced
            ' before the field is overwritten, and the Changed call then records the new one.
            ReportPropertyChanging("pianoterapia")
            _pianoterapia = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("pianoterapia")
        End Set
    End Property
    Private _pianoterapia As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property doppiaviasom() As String
        Get
            Return _doppiaviasom
        End Get
        Set(ByVal value As String)
            ' Data contract deserialization sets values through this property. Restored values
            ' therefore pass through the same SetValidValue call and raise the same notifications.
            ReportPropertyChanging("doppiaviasom")
            _doppiaviasom = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("doppiaviasom")
        End Set
    End Property
    Private _doppiaviasom As String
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
            ' Nothing and 0 are different stored values here. The integer overload of
            ' SetValidValue passes either one through unchecked.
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
            ' Returns the stored reference, which is Nothing until a value is assigned or loaded.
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
    Public Property nota() As String
        Get
            Return _nota
        End Get
        Set(ByVal value As String)
            ' nota is a separate column from the key numnota. Changing it never alters the
            ' entity's identity.
            ReportPropertyChanging("nota")
            _nota = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("nota")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for nota. Binary serialization copies it without calling the setter.
    ''' </summary>
    Private _nota As String
End Class
