' Carries one certrtf row between the database and application code through Entity Framework
' object services. Createcertrtf sets the two key properties. The remaining string and Nullable(Of
' Short) properties start as Nothing and are filled by callers, or by the framework when it builds
' an object from a row. Every setter validates through StructuralObject.SetValidValue and reports
' the change around the field write, but only codcli and dataora compare with the old value first.
' Because the DataMember attributes are on the properties, data contract deserialization also goes
' through these setters and their notifications.
Option Strict Off
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the certrtf type of the ModelGarrinixBTR model, matched to the model by the
''' NamespaceName and Name strings. Its key is codcli and dataora together, so one codcli can
''' have several rows that differ only in dataora. Unlike certif_MalatTELE it has no ComClass
''' attribute and so is not exposed to COM.
''' </summary>
<DataContract(IsReference:=True), Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="certrtf")>
Public Class certrtf
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new certrtf object.
    ''' </summary>
    ''' <param name="codcli">Initial value of the codcli property.</param>
    ''' <param name="dataora">Initial value of the dataora property.</param>
    Public Shared Function Createcertrtf(ByVal codcli As Integer, ByVal dataora As Double) As certrtf
        ' The returned object has only its two keys set, and every other property is Nothing.
        Dim certrtf As New certrtf()
        ' Neither key setter reads the other key, so the order of these two assignments does not
        ' matter. Both fields start at 0 on a new object, so passing codcli 0 or dataora 0.0
        ' leaves that field as it is and raises no notification.
        certrtf.codcli = codcli
        certrtf.dataora = dataora
        Return certrtf
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property codcli() As Integer
        Get
            ' Getters return the backing field and raise no events, so reading a property does not
            ' affect change tracking.
            Return Me._codcli
        End Get
        Set(ByVal value As Integer)
            ' Only a different codcli raises notifications. Object Services does not allow a
            ' tracked entity's key to change, so reassigning the same value stays clear of that
            ' rule.
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                ' SetValidValue on a non-nullable Integer has no null to reject and returns value
                ' as it is.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property dataora() As Double
        Get
            Return Me._dataora
        End Get
        Set(ByVal value As Double)
            ' dataora is a Double compared exactly. For example, 45000.25 and 45000.2500001 are
            ' two different keys for the same codcli, so a value that is rounded on its way
            ' through the program will not match the stored row.
            If Me._dataora <> value Then
                Me.ReportPropertyChanging("dataora")
                Me._dataora = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("dataora")
            End If
        End Set
    End Property
    Private _dataora As Double

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(ByVal value As String)
            ' True lets SetValidValue accept Nothing; a non-null string is stored as given.
            Me.ReportPropertyChanging("nome")
            Me._nome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property categoria() As String
        Get
            Return Me._categoria
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("categoria")
            Me._categoria = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("categoria")
        End Set
    End Property
    Private _categoria As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property formato() As String
        Get
            Return Me._formato
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("formato")
            Me._formato = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("formato")
        End Set
    End Property
    Private _formato As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property mmmsx() As Nullable(Of Short)
        Get
            Return Me._mmmsx
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' With no equality test, setting mmmsx to 5 when it already holds 5 still raises
            ' ReportPropertyChanging and ReportPropertyChanged.
            Me.ReportPropertyChanging("mmmsx")
            ' Nothing is stored as an empty Nullable(Of Short). Under Option Strict Off, a larger
            ' Integer is narrowed to Short at the caller's assignment, before this line.
            Me._mmmsx = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mmmsx")
        End Set
    End Property
    Private _mmmsx As Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property mmmdx() As Nullable(Of Short)
        Get
            Return Me._mmmdx
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("mmmdx")
            Me._mmmdx = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mmmdx")
        End Set
    End Property
    Private _mmmdx As Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property mmmsu() As Nullable(Of Short)
        Get
            Return Me._mmmsu
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("mmmsu")
            Me._mmmsu = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mmmsu")
        End Set
    End Property
    Private _mmmsu As Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property mmmin() As Nullable(Of Short)
        Get
            Return Me._mmmin
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' mmmsx, mmmdx, mmmsu and mmmin are four independent nullable Shorts; the class
            ' enforces no relation between them, and any of them can be Nothing while the others
            ' hold values.
            Me.ReportPropertyChanging("mmmin")
            Me._mmmin = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mmmin")
        End Set
    End Property
    Private _mmmin As Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property bordo() As String
        Get
            Return Me._bordo
        End Get
        Set(ByVal value As String)
            ' bordo and timbrointero are stored as free text; the setters impose no set of allowed
            ' values.
            Me.ReportPropertyChanging("bordo")
            Me._bordo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("bordo")
        End Set
    End Property
    Private _bordo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property timbrointero() As String
        Get
            Return Me._timbrointero
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("timbrointero")
            Me._timbrointero = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("timbrointero")
        End Set
    End Property
    Private _timbrointero As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property remoto() As String
        Get
            Return Me._remoto
        End Get
        Set(ByVal value As String)
            ' remoto and utente share names and types with the properties in certif_MalatTELE, but
            ' each class has its own backing field, and nothing here keeps the two in step.
            Me.ReportPropertyChanging("remoto")
            Me._remoto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("remoto")
        End Set
    End Property
    Private _remoto As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property utente() As String
        Get
            Return Me._utente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("utente")
            Me._utente = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("utente")
        End Set
    End Property
    Private _utente As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            ' filler follows the same nullable-string pattern and raises both notifications on
            ' every assignment.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property testo() As String
        Get
            Return Me._testo
        End Get
        Set(ByVal value As String)
            ' SetValidValue with True checks only for Nothing, so this setter places no length
            ' limit on testo and stores whatever text it is given.
            Me.ReportPropertyChanging("testo")
            Me._testo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("testo")
        End Set
    End Property
    Private _testo As String

#End Region

End Class
