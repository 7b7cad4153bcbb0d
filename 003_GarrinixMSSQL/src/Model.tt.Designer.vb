Option Strict Off
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The object representing the 'certif' EntitySet
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="certif"), _
 Microsoft.VisualBasic.ComClass("3bab1513-9ada-45c7-8165-7f9f1f5b7fe5", "545ec85d-d307-4540-b9a9-507f36360f16", "5e045578-b46d-415c-804b-51a076daca91"), _
 DataContract(IsReference:=True)> _
Public Class certif
    Inherits EntityObject

    Public Const ClassId As String = "3bab1513-9ada-45c7-8165-7f9f1f5b7fe5"

    Public Const InterfaceId As String = "545ec85d-d307-4540-b9a9-507f36360f16"

    Public Const EventsId As String = "5e045578-b46d-415c-804b-51a076daca91"

#Region "Factory Method"

    ''' <summary>
    ''' Create a new certif object.
    ''' </summary>
    ''' <param name="codcli">Initial value of the codcli property.</param>
    ''' <param name="codcert">Initial value of the codcert property.</param>
    ''' <param name="data">Initial value of the data property.</param>
    Public Shared Function Createcertif(codcli As Int32, codcert As Int16, data As Double) As certif
        Dim certif As New certif()
        certif.codcli = codcli
        certif.codcert = codcert
        certif.data = data
        Return certif
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for codcli in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return _codcli
        End Get
        Set(value As Int32)
            If (_codcli <> value) Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    ''' <summary>
    ''' There are no comments for codcert in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcert() As Int16
        Get
            Return _codcert
        End Get
        Set(value As Int16)
            If (_codcert <> value) Then
                ReportPropertyChanging("codcert")
                _codcert = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcert")
            End If
        End Set
    End Property
    Private _codcert As Int16

    ''' <summary>
    ''' There are no comments for data in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property data() As [Double]
        Get
            Return _data
        End Get
        Set(value As [Double])
            If (_data <> value) Then
                ReportPropertyChanging("data")
                _data = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("data")
            End If
        End Set
    End Property
    Private _data As [Double]

    ''' <summary>
    ''' There are no comments for intest in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property intest() As String
        Get
            Return _intest
        End Get
        Set(value As String)
            ReportPropertyChanging("intest")
            _intest = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("intest")
        End Set
    End Property
    Private _intest As String

    ''' <summary>
    ''' There are no comments for costo in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property costo() As System.Nullable(Of Int32)
        Get
            Return _costo
        End Get
        Set(value As System.Nullable(Of Int32))
            ReportPropertyChanging("costo")
            _costo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("costo")
        End Set
    End Property
    Private _costo As System.Nullable(Of Int32)

    ''' <summary>
    ''' There are no comments for cValuta in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set(value As String)
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    ''' <summary>
    ''' There are no comments for FileDoc in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FileDoc() As String
        Get
            Return _FileDoc
        End Get
        Set(value As String)
            ReportPropertyChanging("FileDoc")
            _FileDoc = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("FileDoc")
        End Set
    End Property
    Private _FileDoc As String

    ''' <summary>
    ''' There are no comments for remota in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property remota() As String
        Get
            Return _remota
        End Get
        Set(value As String)
            ReportPropertyChanging("remota")
            _remota = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("remota")
        End Set
    End Property
    Private _remota As String

    ''' <summary>
    ''' There are no comments for utente in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property utente() As String
        Get
            Return _utente
        End Get
        Set(value As String)
            ReportPropertyChanging("utente")
            _utente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("utente")
        End Set
    End Property
    Private _utente As String

    ''' <summary>
    ''' There are no comments for filler in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' There are no comments for testo in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property testo() As String
        Get
            Return _testo
        End Get
        Set(value As String)
            ReportPropertyChanging("testo")
            _testo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("testo")
        End Set
    End Property
    Private _testo As String

#End Region

End Class
