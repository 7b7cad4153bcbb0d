' Maps one dypl_sez row to an Entity Framework entity keyed by the string scodice, with four
' optional string columns. Each setter brackets its field write with change reports so the context
' sees the edit, and only the key setter compares the old and new values first. Createdypl_sez
' sets the key and leaves the rest Nothing.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Binds this class to the dypl_sez entity of ModelGarrinixBTR. Names must match the model, and
''' IsReference keeps shared references as one object when serialized.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_sez")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class dypl_sez
    Inherits EntityObject
    #Region "Factory method"
    
    '''<summary>
    '''Create a new dypl_sez object.
    '''</summary>
    '''<param name="scodice">Initial value of the scodice property.</param>
    Public Shared Function Createdypl_sez(scodice As String) As dypl_sez
        ' The scodice setter applies the non-null rule, except that Createdypl_sez(Nothing)
        ' matches the initial Nothing field and so stores nothing and raises nothing.
        Dim dypl_sez As New dypl_sez()
        dypl_sez.scodice = scodice
        Return dypl_sez
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sbranca() As String
        Get
            Return Me._sbranca
        End Get
        Set
            ' Passing true allows Nothing, so clearing sbranca is a valid edit that is reported
            ' like any other.
            Me.ReportPropertyChanging("sbranca")
            Me._sbranca = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sbranca")
        End Set
    End Property
    Private _sbranca As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property scodice() As String
        Get
            Return Me._scodice
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, so changing "a" to "A" counts as a
            ' difference and is reported as an edit to the key.
            If Not String.Equals(Me._scodice, value) Then
                Me.ReportPropertyChanging("scodice")
                ' Passing false forbids Nothing, so SetValidValue throws rather than storing a
                ' missing key.
                Me._scodice = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("scodice")
            End If
        End Set
    End Property
    Private _scodice As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sicdix() As String
        Get
            Return Me._sicdix
        End Get
        Set
            Me.ReportPropertyChanging("sicdix")
            Me._sicdix = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sicdix")
        End Set
    End Property
    Private _sicdix As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sfiller() As String
        Get
            Return Me._sfiller
        End Get
        Set
            Me.ReportPropertyChanging("sfiller")
            Me._sfiller = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sfiller")
        End Set
    End Property
    Private _sfiller As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sdescriz() As String
        Get
            Return Me._sdescriz
        End Get
        Set
            Me.ReportPropertyChanging("sdescriz")
            Me._sdescriz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sdescriz")
        End Set
    End Property
    Private _sdescriz As String
    
    #End Region

End Class
