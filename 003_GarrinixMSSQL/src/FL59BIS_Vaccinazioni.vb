' Defines an Entity Framework entity for FL59BIS_Vaccinazioni rows, keyed by the string ID. Every
' other column is nullable: the integers FlussoID, Codcli and Nprog, the date DataVacc, and
' strings such as CodVacc, codMotivo, Completata and Commento. Each setter writes its private
' field through StructuralObject.SetValidValue, between ReportPropertyChanging and
' ReportPropertyChanged, so an attached object context records both the old and the new value. The
' shared factory sets the key, which is the only non-nullable property.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps to the FL59BIS_Vaccinazioni entity of GARRINIXModel, and the Name must match the
''' conceptual model exactly. Serializable and the data contract let the entity be copied out of
''' the context, with IsReference keeping shared references as one object.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Vaccinazioni"), DataContract(IsReference:=True)> _
Public Class FL59BIS_Vaccinazioni
    Inherits EntityObject
#Region "Factory Method"
    ''' <summary>
    ''' ID is set through the property setter rather than the field, so the setter's guard and
    ''' notifications apply. If Nothing is passed, ID stays Nothing without any check, because the
    ''' guard compares it with the field's initial Nothing and skips the assignment.
    ''' </summary>
    Public Shared Function CreateFL59BIS_Vaccinazioni(id As String) As FL59BIS_Vaccinazioni
        Dim vaccinazione As New FL59BIS_Vaccinazioni()
        vaccinazione.ID = id
        Return vaccinazione
    End Function
#End Region
#Region "Primitive Properties"
    ''' <summary>
    ''' EntityKeyProperty marks ID as the entity key. IsNullable:=False must agree with the False
    ''' passed to SetValidValue in the setter, and DataMemberAttribute puts the property in the
    ''' serialized data contract.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(value As String)
            ' A value is assigned and reported only when it differs, so reassigning the current
            ' key raises no notifications. VB compares strings by value here, not by reference.
            If Me._ID <> value Then
                ' ReportPropertyChanging must come before the field write and
                ' ReportPropertyChanged after it, so listeners and the state manager can capture
                ' the original value before it is replaced.
                Me.ReportPropertyChanging("ID")
                ' With ID = "A1", assigning Nothing passes the guard, and SetValidValue(Nothing,
                ' False) throws a ConstraintException. "A1" stays in place, but
                ' ReportPropertyChanging has already fired by then.
                Me._ID = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _ID As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FlussoID() As Nullable(Of Integer)
        Get
            Return Me._FlussoID
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike ID, this setter has no equality check, so assigning the value it already
            ' holds still raises both notifications. The Nullable(Of Integer) overload of
            ' SetValidValue takes no flag and accepts Nothing, matching IsNullable:=True.
            Me.ReportPropertyChanging("FlussoID")
            Me._FlussoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _FlussoID As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Codcli() As Nullable(Of Integer)
        Get
            Return Me._Codcli
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Codcli")
            Me._Codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _Codcli As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DataVacc() As Nullable(Of Date)
        Get
            Return Me._DataVacc
        End Get
        Set(value As Nullable(Of Date))
            ' Nothing is a valid stored value here, since both the attribute and the Nullable(Of
            ' Date) type allow it.
            Me.ReportPropertyChanging("DataVacc")
            Me._DataVacc = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataVacc")
        End Set
    End Property
    Private _DataVacc As Nullable(Of Date)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodVacc() As String
        Get
            Return Me._CodVacc
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodVacc")
            ' The True flag lets SetValidValue store Nothing. DescVacc, codMotivo, DescMotivo,
            ' Completata, Op and Commento below follow the same pattern, each declared
            ' IsNullable:=True.
            Me._CodVacc = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodVacc")
        End Set
    End Property
    Private _CodVacc As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescVacc() As String
        Get
            Return Me._DescVacc
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("DescVacc")
            Me._DescVacc = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DescVacc")
        End Set
    End Property
    Private _DescVacc As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Nprog() As Nullable(Of Integer)
        Get
            Return Me._Nprog
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Nprog")
            Me._Nprog = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Nprog")
        End Set
    End Property
    Private _Nprog As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codMotivo() As String
        Get
            Return Me._codMotivo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codMotivo")
            Me._codMotivo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codMotivo")
        End Set
    End Property
    Private _codMotivo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescMotivo() As String
        Get
            Return Me._DescMotivo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("DescMotivo")
            Me._DescMotivo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DescMotivo")
        End Set
    End Property
    Private _DescMotivo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Completata() As String
        Get
            Return Me._Completata
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Completata")
            Me._Completata = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Completata")
        End Set
    End Property
    Private _Completata As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Op As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _Commento As String
#End Region

End Class
