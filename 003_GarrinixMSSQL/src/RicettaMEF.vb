' Maps a RicettaMEF row of the GARRINIXModel model with a composite key of NumeroRicetta and Op.
' The row holds a required XML message plus an optional protocol string, send and creation dates
' and an author. The class is also exposed to COM through ComClass, which takes the three
' identifier constants and relies on the public parameterless constructor at the end. As in the
' sibling entity types, each setter brackets its write with ReportPropertyChanging and
' ReportPropertyChanged, and only the key setters skip unchanged values. The factory fills the two
' key parts and the non-nullable message.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="RicettaMEF"), _
 ComClass(RicettaMEF.ClassId, RicettaMEF.InterfaceId, RicettaMEF.EventsId)> _
Partial Public Class RicettaMEF
    Inherits EntityObject
    Private _NumeroRicetta As String
    Private _ProtocolloSAC As String
    Private _DataInvio As System.Nullable(Of Date)
    Private _Op As String
    Private _MessaggioXML As String
    Private _DataCreazione As System.Nullable(Of Date)
    Private _Autore As String

    ''' <summary>
    ''' ClassId, InterfaceId and EventsId feed the ComClass attribute. Changing any of them gives
    ''' the COM class, its interface or its event interface a new identity, so existing
    ''' registrations no longer match.
    ''' </summary>
    Public Const ClassId As String = "2ce852f2-2ac0-44eb-8229-0e30898e1ada"

    Public Const InterfaceId As String = "6f294164-02dc-48f9-9337-c4649cf2e186"

    Public Const EventsId As String = "93ac43e4-03ae-468b-94ea-9104eaa8fe39"

    '''<summary>
    ''' Factory method for creating new RicettaMEF objects.
    '''</summary>
    '''<param name="numeroRicetta">Initial value of the NumeroRicetta property.</param>
    '''<param name="op">Initial value of the Op property.</param>
    Public Shared Function CreateRicettaMEF(ByVal numeroRicetta As String, ByVal op As String, ByVal messaggioXML As String) As RicettaMEF
        ' Because Op is part of the key, the same NumeroRicetta can appear in several rows as long
        ' as Op differs.
        Dim ricetta As New RicettaMEF()
        ricetta.NumeroRicetta = numeroRicetta
        ricetta.Op = op
        ' A null message throws from SetValidValue. MessaggioXML is not a key, so there is no
        ' equality guard and the assignment is always reported.
        ricetta.MessaggioXML = messaggioXML
        Return ricetta
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property NumeroRicetta() As String
        Get
            Return Me._NumeroRicetta
        End Get
        Set(ByVal value As String)
            If Me._NumeroRicetta <> value Then
                Me.ReportPropertyChanging("NumeroRicetta")
                Me._NumeroRicetta = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("NumeroRicetta")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ProtocolloSAC() As String
        Get
            Return Me._ProtocolloSAC
        End Get
        Set(ByVal value As String)
            ' Nullable and not set by the factory, so it stays Nothing until assigned; no format
            ' is checked.
            Me.ReportPropertyChanging("ProtocolloSAC")
            Me._ProtocolloSAC = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ProtocolloSAC")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DataInvio() As System.Nullable(Of Date)
        Get
            Return Me._DataInvio
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.ReportPropertyChanging("DataInvio")
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(ByVal value As String)
            ' Guarded like NumeroRicetta. On a fresh instance, Op = "" or Nothing is treated as
            ' equal to the Nothing field, so the key part stays Nothing without an exception.
            If Me._Op <> value Then
                Me.ReportPropertyChanging("Op")
                Me._Op = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("Op")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property MessaggioXML() As String
        Get
            Return Me._MessaggioXML
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MessaggioXML")
            Me._MessaggioXML = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("MessaggioXML")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DataCreazione() As System.Nullable(Of Date)
        Get
            Return Me._DataCreazione
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Assigning the same date again still reports a change, as with every non-key setter.
            Me.ReportPropertyChanging("DataCreazione")
            Me._DataCreazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataCreazione")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Autore() As String
        Get
            Return Me._Autore
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Autore")
            Me._Autore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Autore")
        End Set
    End Property

    ''' <summary>
    ''' ComClass needs a public parameterless constructor. This one only calls the EntityObject base
    ''' constructor, and the factory above uses it as well.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class
