' Maps the tSFBDF02 entity type, keyed by the string casafarm, onto a tracked Entity Framework
' object with nullable string columns and one nullable Int32. The factory builds an instance and
' sets the key through its setter; every other setter brackets the field write with the
' change-reporting pair so the context records original and new values. The key setter skips that
' pair when the value is unchanged and, unlike the rest, passes false to SetValidValue so a
' Nothing key is rejected.
Option Strict On
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity bound to type tSFBDF02 in model ModelGarrinixBDF and keyed by the string casafarm. The
''' same name-matching and reference-preserving serialization rules apply as for tSFBDF01.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF02"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDF02
    Inherits EntityObject
    #Region "Factory Method"
    '''<summary>
    '''Create a new tSFBDF02 object.
    '''</summary>
    '''<param name="casafarm">Initial value of the casafarm property.</param>
    Public Shared Function CreatetSFBDF02(casafarm As String) As tSFBDF02
        ' A new instance starts with _casafarm as Nothing, the state the key guard compares
        ' against on the first assignment.
        Dim tSFBDF02 As New tSFBDF02
        ' Passing Nothing or an empty string here leaves the key Nothing with no events, because
        ' the guard finds either equal to the starting Nothing and the SetValidValue check below
        ' is not reached; a value such as "A1" differs, so it is checked and stored.
        tSFBDF02.casafarm = casafarm
        Return tSFBDF02
    End Function
    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property casafarm() As String
        Get
            Return Me._casafarm
        End Get
        Set
            ' VB's <> on strings treats Nothing and an empty string as equal, which is what makes
            ' the factory case above a no-op; any other pair of differing strings enters the
            ' block.
            If (Me._casafarm <> value) Then
                Me.ReportPropertyChanging("casafarm")
                ' With false, SetValidValue throws a ConstraintException on Nothing;
                ' ReportPropertyChanging has already run by then, so listeners were told a change
                ' was coming while the old key stays in the field.
                Me._casafarm = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("casafarm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key; within this class only the setter above writes it, though a
    ''' field-based formatter can fill it directly because the class is Serializable.
    ''' </summary>
    Private _casafarm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ragsoc() As String
        Get
            Return _ragsoc
        End Get
        Set
            ' Non-key setters here have no equality guard, so re-assigning the same ragsoc still
            ' reports both events.
            Me.ReportPropertyChanging("ragsoc")
            Me._ragsoc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ragsoc")
        End Set
    End Property
    Private _ragsoc As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomecasa() As String
        Get
            Return _nomecasa
        End Get
        Set
            Me.ReportPropertyChanging("nomecasa")
            Me._nomecasa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nomecasa")
        End Set
    End Property
    Private _nomecasa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property via() As String
        Get
            Return _via
        End Get
        Set
            Me.ReportPropertyChanging("via")
            Me._via = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("via")
        End Set
    End Property
    Private _via As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property citta() As String
        Get
            Return _citta
        End Get
        Set
            Me.ReportPropertyChanging("citta")
            Me._citta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("citta")
        End Set
    End Property
    Private _citta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tel() As String
        Get
            Return _tel
        End Get
        Set
            Me.ReportPropertyChanging("tel")
            Me._tel = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tel")
        End Set
    End Property
    Private _tel As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set
            Me.ReportPropertyChanging("fax")
            Me._fax = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("fax")
        End Set
    End Property
    Private _fax As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property infor01() As String
        Get
            Return _infor01
        End Get
        Set
            ' infor01 through infor05 are five independent nullable strings; each report call must
            ' use its own property name, since a copied literal would attribute the change to a
            ' different member.
            Me.ReportPropertyChanging("infor01")
            Me._infor01 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("infor01")
        End Set
    End Property
    Private _infor01 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property infor02() As String
        Get
            Return _infor02
        End Get
        Set
            Me.ReportPropertyChanging("infor02")
            Me._infor02 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("infor02")
        End Set
    End Property
    Private _infor02 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property infor03() As String
        Get
            Return _infor03
        End Get
        Set
            Me.ReportPropertyChanging("infor03")
            Me._infor03 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("infor03")
        End Set
    End Property
    Private _infor03 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property infor04() As String
        Get
            Return _infor04
        End Get
        Set
            Me.ReportPropertyChanging("infor04")
            Me._infor04 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("infor04")
        End Set
    End Property
    Private _infor04 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property infor05() As String
        Get
            Return _infor05
        End Get
        Set
            Me.ReportPropertyChanging("infor05")
            Me._infor05 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("infor05")
        End Set
    End Property
    Private _infor05 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            Return _data_agg
        End Get
        Set
            ' data_agg matches the property of the same name on tSFBDF01 in type and nullability,
            ' but the two classes do not reference each other.
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    ''' <summary>
    ''' Nothing until loaded or set; callers test HasValue before reading Value.
    ''' </summary>
    Private _data_agg As Nullable(Of Int32)

    #End Region

End Class
