' Defines the CatalogoInfo entity of the ModelCatalogo model, keyed by nome. It carries a type, a
' code system with its name and version, the same three values for a translation code system, an
' author, and a date kept as a string. All ten columns are non-nullable, so every setter passes
' false to StructuralObject.SetValidValue, and a Nothing value raises an exception before the
' field changes. CreateCatalogoInfo assigns all ten properties in one call, which makes it the way
' to build a complete instance; the class is also serializable and exposed to COM.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<ComClass(CatalogoInfo.ClassId, CatalogoInfo.InterfaceId, CatalogoInfo.EventsId)>  _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
<System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="CatalogoInfo")>  _
Public Class CatalogoInfo
    Inherits System.Data.Objects.DataClasses.EntityObject

#Region "COM GUIDs"
    ''' <summary>
    ''' The ComClass attribute names these as the fixed COM identities of the class, its interface
    ''' and its events, and COM clients registered against them break if they change.
    ''' </summary>
    Public Const ClassId As String = "95dd6361-da46-438e-b541-adc110f797d0"
    Public Const InterfaceId As String = "82f85873-e29d-4c8d-b476-8327a6617aeb"
    Public Const EventsId As String = "0e1ea082-6baa-4e6c-8826-99defa7d0ffd"
#End Region

    ''' <summary>
    ''' This public parameterless constructor is required for COM creation and is also used by
    ''' CreateCatalogoInfo.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''Create a new CatalogoInfo object.
    '''</summary>
    '''<param name="nome">Initial value of the nome property.</param>
    '''<param name="tipo">Initial value of the tipo property.</param>
    '''<param name="codeSystem">Initial value of the codeSystem property.</param>
    '''<param name="codeSystemName">Initial value of the codeSystemName property.</param>
    '''<param name="codeSystemVersion">Initial value of the codeSystemVersion property.</param>
    '''<param name="translation_codeSystem">Initial value of the translation_codeSystem property.</param>
    '''<param name="translation_codeSystemName">Initial value of the translation_codeSystemName property.</param>
    '''<param name="translation_codeSystemVersion">Initial value of the translation_codeSystemVersion property.</param>
    '''<param name="autore">Initial value of the autore property.</param>
    '''<param name="data">Initial value of the data property.</param>
    Public Shared Function CreateCatalogoInfo(ByVal nome As String, ByVal tipo As String, ByVal codeSystem As String, ByVal codeSystemName As String, ByVal codeSystemVersion As String, ByVal translation_codeSystem As String, ByVal translation_codeSystemName As String, ByVal translation_codeSystemVersion As String, ByVal autore As String, ByVal data As String) As CatalogoInfo
        ' The properties are assigned in declaration order and each non-key assignment validates
        ' immediately, so a Nothing argument throws at its own assignment and the partly built
        ' entity is never returned.
        Dim entity As CatalogoInfo = New CatalogoInfo
        ' A Nothing nome is the only argument that does not throw, because it equals the fresh
        ' field and the key setter returns before SetValidValue runs.
        entity.nome = nome
        entity.tipo = tipo
        entity.codeSystem = codeSystem
        entity.codeSystemName = codeSystemName
        entity.codeSystemVersion = codeSystemVersion
        entity.translation_codeSystem = translation_codeSystem
        entity.translation_codeSystemName = translation_codeSystemName
        entity.translation_codeSystemVersion = translation_codeSystemVersion
        entity.autore = autore
        entity.data = data
        Return entity
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set
            ' Only the key property compares first, because the framework does not let a tracked
            ' entity's key change, so reassigning the same nome must do nothing. The comparison is
            ' ordinal, so a change in letter case still counts as a new key.
            If Not String.Equals(Me._nome, Value) Then
                ' ReportPropertyChanging must run before the field is overwritten so the tracker
                ' can record the original value, and ReportPropertyChanged must run after it;
                ' together they mark the property modified on an attached entity.
                Me.ReportPropertyChanging("nome")
                Me._nome = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("nome")
            End If
        End Set
    End Property
    Private _nome As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set
            ' Non-key setters skip the equality check, so writing the same tipo again still marks
            ' it modified on an attached entity.
            Me.ReportPropertyChanging("tipo")
            Me._tipo = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codeSystem() As String
        Get
            Return Me._codeSystem
        End Get
        Set
            Me.ReportPropertyChanging("codeSystem")
            Me._codeSystem = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("codeSystem")
        End Set
    End Property
    Private _codeSystem As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codeSystemName() As String
        Get
            Return Me._codeSystemName
        End Get
        Set
            Me.ReportPropertyChanging("codeSystemName")
            Me._codeSystemName = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("codeSystemName")
        End Set
    End Property
    Private _codeSystemName As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codeSystemVersion() As String
        Get
            Return Me._codeSystemVersion
        End Get
        Set
            Me.ReportPropertyChanging("codeSystemVersion")
            Me._codeSystemVersion = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("codeSystemVersion")
        End Set
    End Property
    Private _codeSystemVersion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property translation_codeSystem() As String
        Get
            Return Me._translation_codeSystem
        End Get
        Set
            Me.ReportPropertyChanging("translation_codeSystem")
            ' The translation_ properties follow the same non-nullable rule as their untranslated
            ' counterparts, so SetValidValue throws on Nothing.
            Me._translation_codeSystem = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("translation_codeSystem")
        End Set
    End Property
    Private _translation_codeSystem As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property translation_codeSystemName() As String
        Get
            Return Me._translation_codeSystemName
        End Get
        Set
            Me.ReportPropertyChanging("translation_codeSystemName")
            Me._translation_codeSystemName = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("translation_codeSystemName")
        End Set
    End Property
    Private _translation_codeSystemName As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property translation_codeSystemVersion() As String
        Get
            Return Me._translation_codeSystemVersion
        End Get
        Set
            Me.ReportPropertyChanging("translation_codeSystemVersion")
            Me._translation_codeSystemVersion = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("translation_codeSystemVersion")
        End Set
    End Property
    Private _translation_codeSystemVersion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property autore() As String
        Get
            Return Me._autore
        End Get
        Set
            Me.ReportPropertyChanging("autore")
            Me._autore = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("autore")
        End Set
    End Property
    Private _autore As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property data() As String
        Get
            Return Me._data
        End Get
        Set
            ' data follows the same rule, and the value is never parsed or checked as a date, so
            ' any non-Nothing string is accepted.
            Me.ReportPropertyChanging("data")
            Me._data = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("data")
        End Set
    End Property
    Private _data As String
End Class
