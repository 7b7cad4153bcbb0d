' Represents one dypl_pro row as an Entity Framework entity with a string key, codice, and five
' optional columns. Each setter wraps its field write between ReportPropertyChanging and
' ReportPropertyChanged, so the context's change tracker records the edit for the next save.
' Createdypl_pro fills only the key, and the other columns stay Nothing until they are set. The
' attributes on each property bind it to a same-named model column and to the serialized contract,
' so renaming a property breaks both.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Binds this class to the dypl_pro entity of the ModelGarrinixBTR model. NamespaceName and Name
''' must match that model exactly, or Entity Framework cannot map the class. IsReference keeps an
''' object that is reached twice as one instance when it is serialized.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_pro")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class dypl_pro
    Inherits EntityObject
    #Region "Factory method"
    
    '''<summary>
    '''Create a new dypl_pro object.
    '''</summary>
    '''<param name="codice">Initial value of the codice property.</param>
    Public Shared Function Createdypl_pro(codice As String) As dypl_pro
        ' The value is assigned through the property rather than the field, so change reporting
        ' and the key's null rule still run. With codice Nothing, however, the guard sees Nothing
        ' equal to the initial Nothing and skips the setter, so no exception is raised and the key
        ' stays Nothing.
        Dim dypl_pro As New dypl_pro()
        dypl_pro.codice = codice
        Return dypl_pro
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property codice() As String
        Get
            Return Me._codice
        End Get
        Set
            ' The setter reports nothing when the value is unchanged, because Entity Framework
            ' refuses a reported change to a key member of an entity it already tracks.
            ' Reassigning the same code is therefore harmless, while a different code on an
            ' attached entity is refused.
            If Not String.Equals(Me._codice, value) Then
                Me.ReportPropertyChanging("codice")
                ' Passing false makes SetValidValue throw a ConstraintException for Nothing, while
                ' an empty string is still accepted.
                Me._codice = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codice")
            End If
        End Set
    End Property
    Private _codice As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return Me._descrizione
        End Get
        Set
            ' Unlike the key setter, this one reports a change even when the new value equals the
            ' old one, so assigning the current value still marks the property modified.
            Me.ReportPropertyChanging("descrizione")
            Me._descrizione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler01() As String
        Get
            Return Me._filler01
        End Get
        Set
            Me.ReportPropertyChanging("filler01")
            Me._filler01 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler01")
        End Set
    End Property
    Private _filler01 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property rotazione() As Nullable(Of Short)
        Get
            Return Me._rotazione
        End Get
        Set
            Me.ReportPropertyChanging("rotazione")
            ' For Nullable(Of Short), SetValidValue returns the value unchanged, so Nothing clears
            ' the column and any Short from -32768 to 32767 is stored as given.
            Me._rotazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rotazione")
        End Set
    End Property
    Private _rotazione As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property controllo() As Nullable(Of Short)
        Get
            Return Me._controllo
        End Get
        Set
            Me.ReportPropertyChanging("controllo")
            Me._controllo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("controllo")
        End Set
    End Property
    Private _controllo As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property periodo() As Nullable(Of Short)
        Get
            Return Me._periodo
        End Get
        Set
            Me.ReportPropertyChanging("periodo")
            Me._periodo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("periodo")
        End Set
    End Property
    Private _periodo As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler02() As String
        Get
            Return Me._filler02
        End Get
        Set
            Me.ReportPropertyChanging("filler02")
            Me._filler02 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler02")
        End Set
    End Property
    Private _filler02 As String
    
    #End Region

End Class
