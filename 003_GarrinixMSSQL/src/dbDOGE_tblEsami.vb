' Maps one row of the GARRINIXModel entity dbDOGE_tblEsami to a change-tracked object. Each public
' property wraps a private backing field. Every write is bracketed by ReportPropertyChanging and
' ReportPropertyChanged, which is how the EntityObject base learns of edits. IDEsame is the sole
' entity key and the only column declared non-nullable; every other property accepts Nothing. The
' shared factory returns an instance with only the key assigned, and every other field stays at
' its default until a setter runs.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the conceptual type dbDOGE_tblEsami in GARRINIXModel, tracked through EntityObject
''' change notifications. IsReference:=True makes the data contract serializer keep object identity,
''' so one instance reached twice is written once and referenced after that.
''' </summary>
<Serializable(), DataContractAttribute(IsReference:=True), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblEsami")> _
Public Class dbDOGE_tblEsami
    Inherits EntityObject
    ''' <summary>
    ''' The entity key. Changing it on an instance already tracked by an object context is rejected
    ''' by the change tracker, so it must be set before the entity is attached or added.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property IDEsame() As Integer
        Get
            Return Me._IDEsame
        End Get
        Set(ByVal value As Integer)
            ' This guard exists only on the key. Assigning the value it already holds raises no
            ' notifications, so re-setting the key on a tracked entity with the same value is
            ' harmless.
            If (Me._IDEsame <> value) Then
                ' The order is required: the changing notice must reach the tracker while the old
                ' value is still in the field, and the changed notice only after the new value is
                ' stored.
                Me.ReportPropertyChanging("IDEsame")
                ' For a non-nullable Integer, SetValidValue returns the value as given, so nothing
                ' is rejected here; the call keeps every setter the same shape.
                Me._IDEsame = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("IDEsame")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, the Integer default, until the setter or the factory assigns it.
    ''' </summary>
    Private _IDEsame As Integer
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Divisione() As String
        Get
            Return Me._Divisione
        End Get
        Set(ByVal value As String)
            ' Non-key setters have no equality check, so writing the same string again still
            ' raises both notifications.
            Me.ReportPropertyChanging("Divisione")
            ' The True argument declares the column nullable, so Nothing is stored as is; passing
            ' False would make SetValidValue throw on Nothing.
            Me._Divisione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Divisione")
        End Set
    End Property
    Private _Divisione As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property IDReferto() As String
        Get
            Return Me._IDReferto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("IDReferto")
            Me._IDReferto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("IDReferto")
        End Set
    End Property
    Private _IDReferto As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodiceReferto() As String
        Get
            Return Me._CodiceReferto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodiceReferto")
            Me._CodiceReferto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceReferto")
        End Set
    End Property
    Private _CodiceReferto As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property TipoReferto() As String
        Get
            Return Me._TipoReferto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TipoReferto")
            Me._TipoReferto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoReferto")
        End Set
    End Property
    Private _TipoReferto As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property DataReferto() As String
        Get
            Return Me._DataReferto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DataReferto")
            ' Held as text, not as a date, so any string is accepted and no parsing or format
            ' check happens on assignment.
            Me._DataReferto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataReferto")
        End Set
    End Property
    Private _DataReferto As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Codice() As String
        Get
            Return Me._Codice
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codice")
            Me._Codice = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Codice")
        End Set
    End Property
    Private _Codice As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Esame() As String
        Get
            Return Me._Esame
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Esame")
            Me._Esame = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Esame")
        End Set
    End Property
    Private _Esame As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property EsitoTestuale() As Nullable(Of Byte)
        Get
            ' Holds Nothing or a whole number from 0 to 255.
            Return Me._EsitoTestuale
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.ReportPropertyChanging("EsitoTestuale")
            ' The nullable overload of SetValidValue passes Nothing through, since the column is
            ' declared nullable.
            Me._EsitoTestuale = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EsitoTestuale")
        End Set
    End Property
    Private _EsitoTestuale As Nullable(Of Byte)
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodicePaziente() As Nullable(Of Integer)
        Get
            ' Nullable Integer: Nothing means no value, which is distinct from 0.
            Return Me._CodicePaziente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("CodicePaziente")
            Me._CodicePaziente = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CodicePaziente")
        End Set
    End Property
    Private _CodicePaziente As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodicePrestazione() As String
        Get
            ' In this entity the code is a String, so leading zeros or letters are kept exactly as
            ' written.
            Return Me._CodicePrestazione
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodicePrestazione")
            Me._CodicePrestazione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodicePrestazione")
        End Set
    End Property
    Private _CodicePrestazione As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodiceEsameGarrinix() As String
        Get
            Return Me._CodiceEsameGarrinix
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodiceEsameGarrinix")
            Me._CodiceEsameGarrinix = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceEsameGarrinix")
        End Set
    End Property
    Private _CodiceEsameGarrinix As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property TranslationCode() As String
        Get
            Return Me._TranslationCode
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TranslationCode")
            Me._TranslationCode = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TranslationCode")
        End Set
    End Property
    Private _TranslationCode As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property TranslationCodeSystemName() As String
        Get
            Return Me._TranslationCodeSystemName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TranslationCodeSystemName")
            Me._TranslationCodeSystemName = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TranslationCodeSystemName")
        End Set
    End Property
    Private _TranslationCodeSystemName As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Processato() As Nullable(Of Byte)
        Get
            ' Nullable Byte like EsitoTestuale, so it has three states: Nothing, 0, or another
            ' value up to 255.
            Return Me._Processato
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.ReportPropertyChanging("Processato")
            Me._Processato = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Processato")
        End Set
    End Property
    Private _Processato As Nullable(Of Byte)

#Region "Factory Method"

    '''<summary>
    '''Create a new dbDOGE_tblEsami object.
    '''</summary>
    '''<param name="iDEsame">Initial value of the IDEsame property.</param>
    Public Shared Function CreatedbDOGE_tblEsami(ByVal iDEsame As Integer) As dbDOGE_tblEsami
        ' The key is assigned through the property rather than the field, so the key setter runs.
        ' For iDEsame = 0, the equality check finds the default 0 already there and raises
        ' nothing. For 42, both notifications fire on the still-detached object.
        Dim dbDOGE_tblEsami As New dbDOGE_tblEsami()
        dbDOGE_tblEsami.IDEsame = iDEsame
        Return dbDOGE_tblEsami
    End Function

#End Region
 
End Class
