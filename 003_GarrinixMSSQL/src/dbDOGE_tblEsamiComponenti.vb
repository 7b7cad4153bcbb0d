' Maps one row of dbDOGE_tblEsamiComponenti to a change-tracked EntityObject, using the same
' setter pattern as dbDOGE_tblEsami: report changing, pass the value through
' StructuralObject.SetValidValue, then report changed. The key is composite, IDComponente together
' with IDEsame, and these two are the only non-nullable columns. The factory takes both, so a new
' instance starts with a complete key. Results, reference ranges and units are all free text.
' EsitoTestuale, Processato, CodicePaziente and CodicePrestazione are nullable numbers.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable allows runtime serialization of the fields. The data contract with
''' IsReference:=True keeps object identity when a graph is written. The EDM attribute binds the
''' class to the GARRINIXModel entity type of the same name.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblEsamiComponenti"), DataContractAttribute(IsReference:=True)> _
Public Class dbDOGE_tblEsamiComponenti
    Inherits EntityObject
    ''' <summary>
    ''' First half of the composite key; neither half alone identifies a row. For example,
    ''' (IDComponente 1, IDEsame 10) and (IDComponente 1, IDEsame 11) are two distinct entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property IDComponente() As Integer
        Get
            Return Me._IDComponente
        End Get
        Set(ByVal value As Integer)
            ' Only the key setters compare before writing, so assigning the current value raises
            ' nothing. A real change on an entity already tracked by a context is refused by the
            ' change tracker.
            If (Me._IDComponente <> value) Then
                Me.ReportPropertyChanging("IDComponente")
                Me._IDComponente = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("IDComponente")
            End If
        End Set
    End Property
    Private _IDComponente As Integer
    ''' <summary>
    ''' Second half of the key. On this class IDEsame is only part of the key, whereas on
    ''' dbDOGE_tblEsami it is the entire key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property IDEsame() As Integer
        Get
            Return Me._IDEsame
        End Get
        Set(ByVal value As Integer)
            ' Same guard as IDComponente: the notifications fire only when the value actually
            ' differs, so the factory's assignment of 0 is silent.
            If (Me._IDEsame <> value) Then
                Me.ReportPropertyChanging("IDEsame")
                Me._IDEsame = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("IDEsame")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, as does _IDComponente, so an instance built with New and never assigned
    ''' carries the key (0, 0).
    ''' </summary>
    Private _IDEsame As Integer
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodiceEsameBase() As String
        Get
            Return Me._CodiceEsameBase
        End Get
        Set(ByVal value As String)
            ' Non-key setters report unconditionally, so rewriting an identical string still
            ' raises both notifications.
            Me.ReportPropertyChanging("CodiceEsameBase")
            ' True marks the column nullable, so Nothing is accepted; with False, SetValidValue
            ' would throw on Nothing.
            Me._CodiceEsameBase = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceEsameBase")
        End Set
    End Property
    Private _CodiceEsameBase As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodiceEsameAttributo() As String
        Get
            Return Me._CodiceEsameAttributo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodiceEsameAttributo")
            Me._CodiceEsameAttributo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceEsameAttributo")
        End Set
    End Property
    Private _CodiceEsameAttributo As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property EsameComposto() As String
        Get
            Return Me._EsameComposto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("EsameComposto")
            Me._EsameComposto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("EsameComposto")
        End Set
    End Property
    Private _EsameComposto As String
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
    Public Property Esito() As String
        Get
            Return Me._Esito
        End Get
        Set(ByVal value As String)
            ' The result and its type (TipoEsito) are both strings, so a numeric result keeps
            ' whatever text and formatting the caller supplied; nothing is parsed or normalised.
            Me.ReportPropertyChanging("Esito")
            Me._Esito = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Esito")
        End Set
    End Property
    Private _Esito As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property TipoEsito() As String
        Get
            Return Me._TipoEsito
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TipoEsito")
            Me._TipoEsito = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoEsito")
        End Set
    End Property
    Private _TipoEsito As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Patologico() As String
        Get
            Return Me._Patologico
        End Get
        Set(ByVal value As String)
            ' Stored as a String, not a Boolean, so any text is accepted, and the setter does not
            ' restrict the values.
            Me.ReportPropertyChanging("Patologico")
            Me._Patologico = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Patologico")
        End Set
    End Property
    Private _Patologico As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property UnitaMisura() As String
        Get
            Return Me._UnitaMisura
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("UnitaMisura")
            Me._UnitaMisura = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("UnitaMisura")
        End Set
    End Property
    Private _UnitaMisura As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property RangeRiferimento() As String
        Get
            Return Me._RangeRiferimento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RangeRiferimento")
            Me._RangeRiferimento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RangeRiferimento")
        End Set
    End Property
    Private _RangeRiferimento As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property RangeRiferimentoLowValue() As String
        Get
            Return Me._RangeRiferimentoLowValue
        End Get
        Set(ByVal value As String)
            ' Bounds are text, so no numeric check happens. A low of "10" and a high of "5" are
            ' both accepted, and comparing them as strings would not order them numerically.
            Me.ReportPropertyChanging("RangeRiferimentoLowValue")
            Me._RangeRiferimentoLowValue = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RangeRiferimentoLowValue")
        End Set
    End Property
    Private _RangeRiferimentoLowValue As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property RangeRiferimentoLowUnit() As String
        Get
            Return Me._RangeRiferimentoLowUnit
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RangeRiferimentoLowUnit")
            Me._RangeRiferimentoLowUnit = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RangeRiferimentoLowUnit")
        End Set
    End Property
    Private _RangeRiferimentoLowUnit As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property RangeRiferimentoHighValue() As String
        Get
            Return Me._RangeRiferimentoHighValue
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RangeRiferimentoHighValue")
            Me._RangeRiferimentoHighValue = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RangeRiferimentoHighValue")
        End Set
    End Property
    Private _RangeRiferimentoHighValue As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property RangeRiferimentoHighUnit() As String
        Get
            Return Me._RangeRiferimentoHighUnit
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RangeRiferimentoHighUnit")
            Me._RangeRiferimentoHighUnit = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RangeRiferimentoHighUnit")
        End Set
    End Property
    Private _RangeRiferimentoHighUnit As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property Metodo() As String
        Get
            Return Me._Metodo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Metodo")
            Me._Metodo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Metodo")
        End Set
    End Property
    Private _Metodo As String
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property EsitoTestuale() As Nullable(Of Byte)
        Get
            ' Nothing or a whole number from 0 to 255, the same type as EsitoTestuale on
            ' dbDOGE_tblEsami.
            Return Me._EsitoTestuale
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.ReportPropertyChanging("EsitoTestuale")
            Me._EsitoTestuale = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EsitoTestuale")
        End Set
    End Property
    Private _EsitoTestuale As Nullable(Of Byte)
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodicePaziente() As Nullable(Of Integer)
        Get
            Return Me._CodicePaziente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("CodicePaziente")
            Me._CodicePaziente = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CodicePaziente")
        End Set
    End Property
    Private _CodicePaziente As Nullable(Of Integer)
    ''' <summary>
    ''' Here CodicePrestazione is a nullable Integer, while dbDOGE_tblEsami holds a column of the
    ''' same name as a String. Copying between the two needs a conversion, and a code such as "A12"
    ''' has no representation here.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), DataMemberAttribute()> _
    Public Property CodicePrestazione() As Nullable(Of Integer)
        Get
            Return Me._CodicePrestazione
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("CodicePrestazione")
            ' The nullable overload stores Nothing as is, so "not set" stays distinct from 0.
            Me._CodicePrestazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CodicePrestazione")
        End Set
    End Property
    Private _CodicePrestazione As Nullable(Of Integer)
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
            ' Nullable Byte: Nothing, 0, or another value up to 255; the setter imposes no meaning
            ' on the values.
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
    '''Create a new dbDOGE_tblEsamiComponenti object.
    '''</summary>
    '''<param name="iDComponente">Initial value of the IDComponente property.</param>
    '''<param name="iDEsame">Initial value of the IDEsame property.</param>
    Public Shared Function CreatedbDOGE_tblEsamiComponenti(ByVal iDComponente As Integer, ByVal iDEsame As Integer) As dbDOGE_tblEsamiComponenti
        ' Both key halves are set through their properties, so the equality guards apply. For (5,
        ' 42), both setters fire their notifications. For (0, 0), neither does, because the fields
        ' already hold 0.
        Dim dbDOGE_tblEsamiComponenti As New dbDOGE_tblEsamiComponenti()
        dbDOGE_tblEsamiComponenti.IDComponente = iDComponente
        ' IDEsame is set after IDComponente; the order does not matter here because each setter
        ' touches only its own field.
        dbDOGE_tblEsamiComponenti.IDEsame = iDEsame
        ' The returned instance is detached, and every non-key field holds Nothing until a setter
        ' runs.
        Return dbDOGE_tblEsamiComponenti
    End Function

#End Region
 
End Class
