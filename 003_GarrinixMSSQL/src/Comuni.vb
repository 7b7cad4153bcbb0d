' Maps one Comuni entity of the ModelGarrinixBTR model onto a class that Entity Framework object
' services can track and that can be serialized by data contract or as [Serializable].
' CreateComuni builds an instance by going through the codistat setter. Each setter passes its
' value through StructuralObject.SetValidValue and places the field write between
' ReportPropertyChanging and ReportPropertyChanged, so the change tracker sees both the old and
' the new value. codistat is the only key and the only property declared non-nullable; the other
' five string properties accept Nothing.
Option Strict Off
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The NamespaceName and Name strings bind this class to the model type, so they must keep matching
''' the model. IsReference:=True makes the data contract serializer write an instance that is
''' reached twice only once, and refer back to it.
''' </summary>
<DataContract(IsReference:=True), Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="Comuni")>
Public Class Comuni
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new Comuni object.
    ''' </summary>
    ''' <param name="codistat">Initial value of the codistat property.</param>
    Public Shared Function CreateComuni(ByVal codistat As String) As Comuni
        ' The returned object has only its key set; comune, pv, cap, sigla and filler stay Nothing
        ' until assigned.
        Dim comuni As New Comuni()
        ' Assigning through the property rather than the field means the non-nullable check in the
        ' codistat setter applies, but only when the equality test there lets the value through.
        comuni.codistat = codistat
        Return comuni
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property comune() As String
        Get
            Return Me._comune
        End Get
        Set(ByVal value As String)
            ' Changing must come before the write so the tracker can capture the value being
            ' replaced, and Changed must come after it. The string passed must equal the property
            ' name, because the member is looked up by that name.
            Me.ReportPropertyChanging("comune")
            Me._comune = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("comune")
        End Set
    End Property
    Private _comune As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property pv() As String
        Get
            Return Me._pv
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("pv")
            Me._pv = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pv")
        End Set
    End Property
    Private _pv As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property cap() As String
        Get
            Return Me._cap
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cap")
            Me._cap = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cap")
        End Set
    End Property
    Private _cap As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property codistat() As String
        Get
            Return Me._codistat
        End Get
        Set(ByVal value As String)
            ' VB string comparison treats Nothing and "" as equal. On a new object, where
            ' _codistat is Nothing, assigning Nothing or "" skips this block: no notification is
            ' raised, no SetValidValue check runs, and the field stays Nothing. So
            ' CreateComuni(Nothing) returns without a ConstraintException.
            If Me._codistat <> value Then
                Me.ReportPropertyChanging("codistat")
                ' False makes SetValidValue throw a ConstraintException for Nothing. That happens,
                ' for example, when a codistat of "X" is set to Nothing, because "X" <> Nothing is
                ' True.
                Me._codistat = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codistat")
            End If
        End Set
    End Property
    Private _codistat As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property sigla() As String
        Get
            Return Me._sigla
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("sigla")
            Me._sigla = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sigla")
        End Set
    End Property
    Private _sigla As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
