' Holds one family-history row as an Entity Framework object. It has the integer key codcli, the
' free-text columns componenti, fratelli and sorelle, and p- and m-prefixed Vivente, EtaDecesso,
' CausaDecesso and CodMorte texts. It also carries a nullable Double dataUltMod and a filler
' column. Createapftesta sets only the key, so every other property starts as Nothing and maps to
' a nullable column. Each setter brackets its write with ReportPropertyChanging and
' ReportPropertyChanged, which lets the owning ObjectContext detect edits and include them in
' SaveChanges.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Family-history record for one patient. codcli is the only key, so each patient has at most one
''' row. The Name here, not the class name, links this type to the entity in ModelGarrinixBTR, so
''' renaming one without the other breaks the mapping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="apftesta")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class apftesta
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new apftesta object.
    ''' </summary>
    Public Shared Function Createapftesta(codcli As Int32) As apftesta
        ' Only the key is needed to build a valid instance. Assigning it before attach avoids the
        ' rule that forbids editing the key of an entity tracked as existing.
        Dim apftesta As New apftesta()
        apftesta.codcli = codcli
        Return apftesta
    End Function

#End Region
#Region "Primitive Properties"


    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return Me._codcli
        End Get
        Set(value As Int32)
            ' Equal values skip the notifications, so reassigning the current id on a tracked
            ' entity does nothing. A different id on an entity tracked as Unchanged or Modified
            ' makes ReportPropertyChanging throw, because codcli is a key.
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                ' For value types SetValidValue returns its argument as is. An Int32 can never be
                ' Nothing, so IsNullable=False needs no runtime check here.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property componenti() As String
        Get
            Return Me._componenti
        End Get
        Set(value As String)
            ' Non-key setters have no equality guard. Assigning the same text still raises both
            ' notifications and marks the property modified, which puts the column into the next
            ' update.
            Me.ReportPropertyChanging("componenti")
            ' True allows Nothing, matching IsNullable=True on the attribute, so an unset value is
            ' stored as NULL. Change the flag and the attribute together.
            Me._componenti = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("componenti")
        End Set
    End Property
    Private _componenti As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property fratelli() As String
        Get
            Return Me._fratelli
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("fratelli")
            Me._fratelli = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fratelli")
        End Set
    End Property
    Private _fratelli As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property sorelle() As String
        Get
            Return Me._sorelle
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("sorelle")
            Me._sorelle = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sorelle")
        End Set
    End Property
    Private _sorelle As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property pVivente() As String
        Get
            Return Me._pVivente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pVivente")
            Me._pVivente = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pVivente")
        End Set
    End Property
    Private _pVivente As String

    ''' <summary>
    ''' The age is kept as a String rather than a number. Any text is accepted and no numeric range
    ''' is checked anywhere in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property pEtaDecesso() As String
        Get
            Return Me._pEtaDecesso
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pEtaDecesso")
            Me._pEtaDecesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pEtaDecesso")
        End Set
    End Property
    Private _pEtaDecesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property pCausaDecesso() As String
        Get
            Return Me._pCausaDecesso
        End Get
        Set(value As String)
            ' ReportPropertyChanging must come before the field write so the tracker can capture
            ' the original value. Reversing the order would record the new value as the original.
            Me.ReportPropertyChanging("pCausaDecesso")
            Me._pCausaDecesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pCausaDecesso")
        End Set
    End Property
    Private _pCausaDecesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property mVivente() As String
        Get
            Return Me._mVivente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("mVivente")
            Me._mVivente = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mVivente")
        End Set
    End Property
    Private _mVivente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property mEtaDecesso() As String
        Get
            Return Me._mEtaDecesso
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("mEtaDecesso")
            Me._mEtaDecesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mEtaDecesso")
        End Set
    End Property
    Private _mEtaDecesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property mCausaDecesso() As String
        Get
            Return Me._mCausaDecesso
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("mCausaDecesso")
            Me._mCausaDecesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mCausaDecesso")
        End Set
    End Property
    Private _mCausaDecesso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property pCodMorte() As String
        Get
            Return Me._pCodMorte
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pCodMorte")
            Me._pCodMorte = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pCodMorte")
        End Set
    End Property
    Private _pCodMorte As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property mCodMorte() As String
        Get
            Return Me._mCodMorte
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("mCodMorte")
            Me._mCodMorte = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mCodMorte")
        End Set
    End Property
    Private _mCodMorte As String

    ''' <summary>
    ''' This is a Nullable(Of Double), so Nothing maps to NULL. The class stores the number exactly
    ''' as given and does no conversion or range check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property dataUltMod() As Nullable(Of Double)
        Get
            Return Me._dataUltMod
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("dataUltMod")
            ' The Nullable overload of SetValidValue passes the value through unchanged, Nothing
            ' included.
            Me._dataUltMod = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataUltMod")
        End Set
    End Property
    Private _dataUltMod As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            ' Like every other nullable text setter here, this checks neither value nor length. It
            ' only reports the change around the write.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
