' Maps a RicettaCDA2 row of the GARRINIXModel model, keyed by NumeroRicetta alone. The row stores
' XML message and metadata strings along with a send date, type, status, errors, creation date and
' author. Besides the key, TipoInvio and MessaggioXML are non-nullable, so the factory takes all
' three values. A null for either non-key value throws from SetValidValue, while the key goes
' through a guard first. All writes pass through ReportPropertyChanging and ReportPropertyChanged
' for the EntityObject change tracker, and only the key setter skips unchanged values.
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
 EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="RicettaCDA2")> _
Partial Public Class RicettaCDA2
    Inherits EntityObject
    ''' <summary>
    ''' Only NumeroRicetta is part of the entity key. Two instances with the same value therefore
    ''' collide when both are attached to one context.
    ''' </summary>
    Private _NumeroRicetta As String
    Private _CodiceFiscale As String
    Private _DataInvio As System.Nullable(Of Date)
    Private _TipoInvio As String
    Private _Stato As String
    Private _MessaggioXML As String
    Private _MetadatiXML As String
    Private _Errori As String
    Private _DataCreazione As System.Nullable(Of Date)
    Private _Autore As String

    '''<summary>
    ''' Factory method for creating new RicettaCDA2 objects.
    '''</summary>
    '''<param name="numeroRicetta">Initial value of the NumeroRicetta property.</param>
    '''<param name="tipoInvio">Initial value of the TipoInvio property.</param>
    Public Shared Function CreateRicettaCDA2(ByVal numeroRicetta As String, ByVal tipoInvio As String, ByVal messaggioXML As String) As RicettaCDA2
        ' The factory covers exactly the three values the model declares non-nullable. The rest
        ' start as Nothing and can be filled in afterwards.
        Dim ricetta As New RicettaCDA2()
        ricetta.NumeroRicetta = numeroRicetta
        ricetta.TipoInvio = tipoInvio
        ' The messaggioXML argument has no param documentation above but is required: a null
        ' throws here. An empty string passes, because it is not null.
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
            ' VB compares Nothing and "" as equal. On a fresh instance, NumeroRicetta = "" or
            ' Nothing is therefore skipped, and the key stays Nothing with no notification and no
            ' exception.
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
    Public Property CodiceFiscale() As String
        Get
            Return Me._CodiceFiscale
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodiceFiscale")
            Me._CodiceFiscale = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceFiscale")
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
            ' DataInvio and DataCreazione are independent nullable dates; nothing here orders one
            ' against the other or fills either automatically.
            Me.ReportPropertyChanging("DataInvio")
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property TipoInvio() As String
        Get
            Return Me._TipoInvio
        End Get
        Set(ByVal value As String)
            ' This is not a key, so there is no comparison and every assignment reports a change.
            ' The False flag in SetValidValue still makes a null assignment throw.
            Me.ReportPropertyChanging("TipoInvio")
            Me._TipoInvio = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("TipoInvio")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Stato() As String
        Get
            Return Me._Stato
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Stato")
            Me._Stato = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Stato")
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
            ' The string is stored as given; nothing here parses it or checks that it is
            ' well-formed XML.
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
    Public Property MetadatiXML() As String
        Get
            Return Me._MetadatiXML
        End Get
        Set(ByVal value As String)
            ' Nullable, unlike MessaggioXML, so a record can exist with a message and no metadata.
            Me.ReportPropertyChanging("MetadatiXML")
            Me._MetadatiXML = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MetadatiXML")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Errori() As String
        Get
            Return Me._Errori
        End Get
        Set(ByVal value As String)
            ' Errori and Stato are plain nullable strings. No code here ties one to the other, so
            ' setting an error does not change the status.
            Me.ReportPropertyChanging("Errori")
            Me._Errori = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Errori")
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
            ' DataCreazione is not set by the factory or by any other setter here; it stays
            ' Nothing until assigned.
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

End Class
