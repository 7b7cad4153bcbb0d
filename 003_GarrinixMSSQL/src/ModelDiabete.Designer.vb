Option Strict On
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="dypl_pie"), _
 DataContract(IsReference:=True)>
Public Class dypl_pie
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new dypl_pie object.
    ''' </summary>
    ''' <param name="lcodcli">Initial value of lcodcli.</param>
    ''' <param name="lcodvis">Initial value of lcodvis.</param>
    Public Shared Function Createdypl_pie(ByVal lcodcli As Global.System.Int32, ByVal lcodvis As Global.System.Int32) As dypl_pie
        Dim ddypl_pie As New dypl_pie()
        ddypl_pie.lcodcli = lcodcli
        ddypl_pie.lcodvis = lcodvis
        Return ddypl_pie
    End Function

#End Region
#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property lcodcli() As Global.System.Int32
        Get
            Return Me._lcodcli
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._lcodcli <> value) Then
                Me.ReportPropertyChanging("lcodcli")
                Me._lcodcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    Private _lcodcli As Global.System.Int32

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property lcodvis() As Global.System.Int32
        Get
            Return Me._lcodvis
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._lcodvis <> value) Then
                Me.ReportPropertyChanging("lcodvis")
                Me._lcodvis = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodvis")
            End If
        End Set
    End Property
    Private _lcodvis As Global.System.Int32

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda01() As Global.System.String
        Get
            Return Me._domanda01
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda01")
            Me._domanda01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda01")
        End Set
    End Property
    Private _domanda01 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda02() As Global.System.String
        Get
            Return Me._domanda02
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda02")
            Me._domanda02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda02")
        End Set
    End Property
    Private _domanda02 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda03() As Global.System.String
        Get
            Return Me._domanda03
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda03")
            Me._domanda03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda03")
        End Set
    End Property
    Private _domanda03 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda04() As Global.System.String
        Get
            Return Me._domanda04
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda04")
            Me._domanda04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda04")
        End Set
    End Property
    Private _domanda04 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda05() As Global.System.String
        Get
            Return Me._domanda05
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda05")
            Me._domanda05 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda05")
        End Set
    End Property
    Private _domanda05 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda06() As Global.System.String
        Get
            Return Me._domanda06
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda06")
            Me._domanda06 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda06")
        End Set
    End Property
    Private _domanda06 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda07() As Global.System.String
        Get
            Return Me._domanda07
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda07")
            Me._domanda07 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda07")
        End Set
    End Property
    Private _domanda07 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda08() As Global.System.String
        Get
            Return Me._domanda08
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda08")
            Me._domanda08 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda08")
        End Set
    End Property
    Private _domanda08 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda09() As Global.System.String
        Get
            Return Me._domanda09
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda09")
            Me._domanda09 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda09")
        End Set
    End Property
    Private _domanda09 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda10() As Global.System.String
        Get
            Return Me._domanda10
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda10")
            Me._domanda10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda10")
        End Set
    End Property
    Private _domanda10 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda11() As Global.System.String
        Get
            Return Me._domanda11
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda11")
            Me._domanda11 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda11")
        End Set
    End Property
    Private _domanda11 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda12() As Global.System.String
        Get
            Return Me._domanda12
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda12")
            Me._domanda12 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda12")
        End Set
    End Property
    Private _domanda12 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda13() As Global.System.String
        Get
            Return Me._domanda13
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda13")
            Me._domanda13 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda13")
        End Set
    End Property
    Private _domanda13 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda14() As Global.System.String
        Get
            Return Me._domanda14
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda14")
            Me._domanda14 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda14")
        End Set
    End Property
    Private _domanda14 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property domanda15() As Global.System.String
        Get
            Return Me._domanda15
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("domanda15")
            Me._domanda15 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domanda15")
        End Set
    End Property
    Private _domanda15 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property filler01() As Global.System.String
        Get
            Return Me._filler01
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("filler01")
            Me._filler01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler01")
        End Set
    End Property
    Private _filler01 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo01() As Global.System.String
        Get
            Return Me._combo01
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo01")
            Me._combo01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo01")
        End Set
    End Property
    Private _combo01 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo02() As Global.System.String
        Get
            Return Me._combo02
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo02")
            Me._combo02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo02")
        End Set
    End Property
    Private _combo02 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo03() As Global.System.String
        Get
            Return Me._combo03
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo03")
            Me._combo03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo03")
        End Set
    End Property
    Private _combo03 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo04() As Global.System.String
        Get
            Return Me._combo04
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo04")
            Me._combo04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo04")
        End Set
    End Property
    Private _combo04 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo05() As Global.System.String
        Get
            Return Me._combo05
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo05")
            Me._combo05 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo05")
        End Set
    End Property
    Private _combo05 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo06() As Global.System.String
        Get
            Return Me._combo06
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo06")
            Me._combo06 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo06")
        End Set
    End Property
    Private _combo06 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo07() As Global.System.String
        Get
            Return Me._combo07
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo07")
            Me._combo07 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo07")
        End Set
    End Property
    Private _combo07 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo08() As Global.System.String
        Get
            Return Me._combo08
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo08")
            Me._combo08 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo08")
        End Set
    End Property
    Private _combo08 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo09() As Global.System.String
        Get
            Return Me._combo09
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo09")
            Me._combo09 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo09")
        End Set
    End Property
    Private _combo09 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo10() As Global.System.String
        Get
            Return Me._combo10
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo10")
            Me._combo10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo10")
        End Set
    End Property
    Private _combo10 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo11() As Global.System.String
        Get
            Return Me._combo11
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo11")
            Me._combo11 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo11")
        End Set
    End Property
    Private _combo11 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo12() As Global.System.String
        Get
            Return Me._combo12
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo12")
            Me._combo12 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo12")
        End Set
    End Property
    Private _combo12 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo13() As Global.System.String
        Get
            Return Me._combo13
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo13")
            Me._combo13 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo13")
        End Set
    End Property
    Private _combo13 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo14() As Global.System.String
        Get
            Return Me._combo14
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo14")
            Me._combo14 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo14")
        End Set
    End Property
    Private _combo14 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo15() As Global.System.String
        Get
            Return Me._combo15
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo15")
            Me._combo15 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo15")
        End Set
    End Property
    Private _combo15 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo16() As Global.System.String
        Get
            Return Me._combo16
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo16")
            Me._combo16 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo16")
        End Set
    End Property
    Private _combo16 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo17() As Global.System.String
        Get
            Return Me._combo17
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo17")
            Me._combo17 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo17")
        End Set
    End Property
    Private _combo17 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo18() As Global.System.String
        Get
            Return Me._combo18
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo18")
            Me._combo18 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo18")
        End Set
    End Property
    Private _combo18 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo19() As Global.System.String
        Get
            Return Me._combo19
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo19")
            Me._combo19 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo19")
        End Set
    End Property
    Private _combo19 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property combo20() As Global.System.String
        Get
            Return Me._combo20
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("combo20")
            Me._combo20 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("combo20")
        End Set
    End Property
    Private _combo20 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore01() As Global.System.String
        Get
            Return Me._valore01
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore01")
            Me._valore01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore01")
        End Set
    End Property
    Private _valore01 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore02() As Global.System.String
        Get
            Return Me._valore02
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore02")
            Me._valore02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore02")
        End Set
    End Property
    Private _valore02 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore03() As Global.System.String
        Get
            Return Me._valore03
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore03")
            Me._valore03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore03")
        End Set
    End Property
    Private _valore03 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore04() As Global.System.String
        Get
            Return Me._valore04
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore04")
            Me._valore04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore04")
        End Set
    End Property
    Private _valore04 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore05() As Global.System.String
        Get
            Return Me._valore05
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore05")
            Me._valore05 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore05")
        End Set
    End Property
    Private _valore05 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore06() As Global.System.String
        Get
            Return Me._valore06
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore06")
            Me._valore06 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore06")
        End Set
    End Property
    Private _valore06 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore07() As Global.System.String
        Get
            Return Me._valore07
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore07")
            Me._valore07 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore07")
        End Set
    End Property
    Private _valore07 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore08() As Global.System.String
        Get
            Return Me._valore08
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore08")
            Me._valore08 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore08")
        End Set
    End Property
    Private _valore08 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore09() As Global.System.String
        Get
            Return Me._valore09
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore09")
            Me._valore09 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore09")
        End Set
    End Property
    Private _valore09 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property valore10() As Global.System.String
        Get
            Return Me._valore10
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("valore10")
            Me._valore10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valore10")
        End Set
    End Property
    Private _valore10 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property areaTema01() As Global.System.String
        Get
            Return Me._areaTema01
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("areaTema01")
            Me._areaTema01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("areaTema01")
        End Set
    End Property
    Private _areaTema01 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property areaTema02() As Global.System.String
        Get
            Return Me._areaTema02
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("areaTema02")
            Me._areaTema02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("areaTema02")
        End Set
    End Property
    Private _areaTema02 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property areaTema03() As Global.System.String
        Get
            Return Me._areaTema03
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("areaTema03")
            Me._areaTema03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("areaTema03")
        End Set
    End Property
    Private _areaTema03 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property areaTema04() As Global.System.String
        Get
            Return Me._areaTema04
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("areaTema04")
            Me._areaTema04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("areaTema04")
        End Set
    End Property
    Private _areaTema04 As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property filler02() As Global.System.String
        Get
            Return Me._filler02
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("filler02")
            Me._filler02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler02")
        End Set
    End Property
    Private _filler02 As Global.System.String

#End Region
End Class

<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="dypl_pre"), _
 DataContract(IsReference:=True)>
Public Class dypl_pre
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new dypl_pre object.
    ''' </summary>
    ''' <param name="lcodcli">Initial value of lcodcli.</param>
    ''' <param name="lcodvis">Initial value of lcodvis.</param>
    ''' <param name="lcodpre">Initial value of lcodpre.</param>
    ''' <param name="scodesa">Initial value of scodesa.</param>
    Public Shared Function Createdypl_pre(ByVal lcodcli As Global.System.Int32, ByVal lcodvis As Global.System.Int32, ByVal lcodpre As Global.System.Int32, ByVal scodesa As Global.System.String) As dypl_pre
        Dim ddypl_pre As New dypl_pre()
        ddypl_pre.lcodcli = lcodcli
        ddypl_pre.lcodvis = lcodvis
        ddypl_pre.lcodpre = lcodpre
        ddypl_pre.scodesa = scodesa
        Return ddypl_pre
    End Function

#End Region
#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property lcodcli() As Global.System.Int32
        Get
            Return Me._lcodcli
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._lcodcli <> value) Then
                Me.ReportPropertyChanging("lcodcli")
                Me._lcodcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    Private _lcodcli As Global.System.Int32

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property lcodvis() As Global.System.Int32
        Get
            Return Me._lcodvis
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._lcodvis <> value) Then
                Me.ReportPropertyChanging("lcodvis")
                Me._lcodvis = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodvis")
            End If
        End Set
    End Property
    Private _lcodvis As Global.System.Int32

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property lcodpre() As Global.System.Int32
        Get
            Return Me._lcodpre
        End Get
        Set(ByVal value As Global.System.Int32)
            If (Me._lcodpre <> value) Then
                Me.ReportPropertyChanging("lcodpre")
                Me._lcodpre = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodpre")
            End If
        End Set
    End Property
    Private _lcodpre As Global.System.Int32

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property scodesa() As Global.System.String
        Get
            Return Me._scodesa
        End Get
        Set(ByVal value As Global.System.String)
            If (Me._scodesa <> value) Then
                Me.ReportPropertyChanging("scodesa")
                Me._scodesa = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("scodesa")
            End If
        End Set
    End Property
    Private _scodesa As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property filler() As Global.System.String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As Global.System.String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property note() As Global.System.String
        Get
            Return Me._note
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As Global.System.String

#End Region
End Class
