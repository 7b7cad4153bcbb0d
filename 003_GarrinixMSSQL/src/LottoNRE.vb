' Defines an Entity Framework entity for LottoNRE rows keyed by a Guid id. It carries the optional
' strings codRegione, codRagLotto, identificativoLotto, codLotto, codEsito and esito, the required
' Boolean lottoEsaurito, and the optional dates dataRichiesta and dataEsaurimento. Every setter
' reports the change before and after writing through StructuralObject.SetValidValue.
' CreateLottoNRE fills the two properties declared non-nullable.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Binds to the LottoNRE entity of GARRINIXModel. NamespaceName and Name must match the
''' conceptual model exactly, or Entity Framework cannot map this class. IsReference on the data
''' contract makes the serializer keep shared references as one object.
''' </summary>
<Serializable(),  _
EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="LottoNRE")>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class LottoNRE
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new LottoNRE object.
    ''' </summary>
    ''' <param name="id">Initial value of the id property.</param>
    ''' <param name="lottoEsaurito">Initial value of the lottoEsaurito property.</param>
    Public Shared Function CreateLottoNRE(id As Global.System.Guid, lottoEsaurito As Boolean) As LottoNRE
        ' Both values go through the property setters and their notifications. Guid and Boolean
        ' are structures, so neither argument can be Nothing and this factory has no null case to
        ' reject.
        Dim lotto As New LottoNRE()
        lotto.id = id
        lotto.lottoEsaurito = lottoEsaurito
        Return lotto
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' id is the entity key. Because the setter compares by value, assigning the Guid it already
    ''' holds raises no notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()>  _
    Public Property id() As Global.System.Guid
        Get
            Return Me._id
        End Get
        Set
            ' This Set declares no parameter, so the body uses the implicit Value. The lowercase
            ' value on the following lines names the same variable, because VB identifiers are
            ' case-insensitive.
            If (Me._id <> Value) Then
                Me.ReportPropertyChanging("id")
                ' The Guid overload of SetValidValue takes no nullable flag, since the type cannot
                ' hold Nothing.
                Me._id = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _id As Global.System.Guid

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property codRegione() As Global.System.String
        Get
            Return Me._codRegione
        End Get
        Set
            Me.ReportPropertyChanging("codRegione")
            ' The True flag accepts Nothing. The same holds for the other five string properties
            ' of this class, each declared IsNullable:=True.
            Me._codRegione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codRegione")
        End Set
    End Property
    Private _codRegione As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property codRagLotto() As Global.System.String
        Get
            Return Me._codRagLotto
        End Get
        Set
            Me.ReportPropertyChanging("codRagLotto")
            Me._codRagLotto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codRagLotto")
        End Set
    End Property
    Private _codRagLotto As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property identificativoLotto() As Global.System.String
        Get
            Return Me._identificativoLotto
        End Get
        Set
            Me.ReportPropertyChanging("identificativoLotto")
            Me._identificativoLotto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("identificativoLotto")
        End Set
    End Property
    Private _identificativoLotto As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property codLotto() As Global.System.String
        Get
            Return Me._codLotto
        End Get
        Set
            Me.ReportPropertyChanging("codLotto")
            Me._codLotto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codLotto")
        End Set
    End Property
    Private _codLotto As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property codEsito() As Global.System.String
        Get
            Return Me._codEsito
        End Get
        Set
            Me.ReportPropertyChanging("codEsito")
            Me._codEsito = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codEsito")
        End Set
    End Property
    Private _codEsito As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property esito() As Global.System.String
        Get
            Return Me._esito
        End Get
        Set
            Me.ReportPropertyChanging("esito")
            Me._esito = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("esito")
        End Set
    End Property
    Private _esito As Global.System.String

    ''' <summary>
    ''' lottoEsaurito is the only non-key property declared non-nullable. As a Boolean it defaults
    ''' to False on an instance built with New, so the factory argument is what sets it explicitly.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()>  _
    Public Property lottoEsaurito() As Global.System.Boolean
        Get
            Return Me._lottoEsaurito
        End Get
        Set
            ' There is no equality guard, so writing False over False still raises both
            ' notifications.
            Me.ReportPropertyChanging("lottoEsaurito")
            Me._lottoEsaurito = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("lottoEsaurito")
        End Set
    End Property
    Private _lottoEsaurito As Global.System.Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property dataRichiesta() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataRichiesta
        End Get
        Set
            Me.ReportPropertyChanging("dataRichiesta")
            ' dataRichiesta and dataEsaurimento are independent Nullable(Of Date) values. Nothing
            ' here ties one to the other or to lottoEsaurito, so callers must keep them
            ' consistent.
            Me._dataRichiesta = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataRichiesta")
        End Set
    End Property
    Private _dataRichiesta As Global.System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property dataEsaurimento() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataEsaurimento
        End Get
        Set
            Me.ReportPropertyChanging("dataEsaurimento")
            Me._dataEsaurimento = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataEsaurimento")
        End Set
    End Property
    Private _dataEsaurimento As Global.System.Nullable(Of Date)

    #End Region
End Class
