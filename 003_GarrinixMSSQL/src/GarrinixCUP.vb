' Defines the GarrinixCUP entity of the ModelCatalogo model, keyed by the pair tpoiatros and
' codiatros, with three nullable columns: codiceCup, codattr and filler. Both key setters compare
' before reporting, so an unchanged key raises no notification, and both pass false to
' StructuralObject.SetValidValue, which rejects Nothing once a value is actually assigned. The
' nullable setters accept Nothing and always report. CreateGarrinixCUP supplies only the key pair;
' the class is serializable and exposed to COM.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<ComClass(GarrinixCUP.ClassId, GarrinixCUP.InterfaceId, GarrinixCUP.EventsId)>  _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
<System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="GarrinixCUP")>  _
Public Class GarrinixCUP
    Inherits System.Data.Objects.DataClasses.EntityObject

#Region "COM GUIDs"
    ''' <summary>
    ''' The ComClass attribute refers to these COM identities, and registered COM clients depend on
    ''' them staying fixed.
    ''' </summary>
    Public Const ClassId As String = "fedb27e3-7aba-4cec-bd8a-3aaed44c2e1c"
    Public Const InterfaceId As String = "8e4d6fec-0140-4525-9589-92e53fd15b03"
    Public Const EventsId As String = "6bd61077-e132-45f1-92a5-68621dc749ca"
#End Region

    ''' <summary>
    ''' This parameterless constructor is needed for COM creation and is used by the factory.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''Create a new GarrinixCUP object.
    '''</summary>
    '''<param name="tpoiatros">Initial value of the tpoiatros property.</param>
    '''<param name="codiatros">Initial value of the codiatros property.</param>
    Public Shared Function CreateGarrinixCUP(ByVal tpoiatros As String, ByVal codiatros As String) As GarrinixCUP
        ' Both key parts are set, tpoiatros first; since a fresh field is Nothing, passing Nothing
        ' for either part leaves it Nothing without an exception, because the equality check
        ' returns before validation.
        Dim entity As GarrinixCUP = New GarrinixCUP
        entity.tpoiatros = tpoiatros
        entity.codiatros = codiatros
        Return entity
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property tpoiatros() As String
        Get
            Return Me._tpoiatros
        End Get
        Set
            ' The framework rejects a key change on a tracked entity, so reassigning the same key
            ' must not report a change. String.Equals keeps Nothing and "" apart, so assigning "" to a
            ' fresh object sets the field and reports the change.
            If Not String.Equals(Me._tpoiatros, Value) Then
                Me.ReportPropertyChanging("tpoiatros")
                Me._tpoiatros = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("tpoiatros")
            End If
        End Set
    End Property
    Private _tpoiatros As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codiatros() As String
        Get
            Return Me._codiatros
        End Get
        Set
            ' This uses the same guard as tpoiatros: the entity key is the combination of both
            ' parts, so a change to either part is a key change and meets the same framework
            ' restriction on tracked entities.
            If Not String.Equals(Me._codiatros, Value) Then
                Me.ReportPropertyChanging("codiatros")
                Me._codiatros = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("codiatros")
            End If
        End Set
    End Property
    Private _codiatros As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codiceCup() As String
        Get
            Return Me._codiceCup
        End Get
        Set
            ' codiceCup, codattr and filler can be set to Nothing to clear the column, and each
            ' write is reported whether or not the value is identical.
            Me.ReportPropertyChanging("codiceCup")
            Me._codiceCup = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codiceCup")
        End Set
    End Property
    Private _codiceCup As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codattr() As String
        Get
            Return Me._codattr
        End Get
        Set
            Me.ReportPropertyChanging("codattr")
            Me._codattr = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codattr")
        End Set
    End Property
    Private _codattr As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class
