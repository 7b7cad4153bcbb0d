Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps one row of the GARRINIXModel entity Svafra for an Entity Framework object context, and can
''' be serialized by data contract. The key has three parts: codcli, dataValutazione and ID. The
''' export date, update date and valutazione text are optional. Each setter stores its value between
''' ReportPropertyChanging and ReportPropertyChanged so the context can track the change. The three
''' key setters do this only when the value actually differs.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Svafra")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class Svafra
    Inherits EntityObject
    '''<summary>
    ''' Create a new Svafra object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="dataValutazione">Initial value of the dataValutazione property.</param>
    '''<param name="id">Initial value of the ID property.</param>
    Public Shared Function CreateSvafra(ByVal codcli As Global.System.Int32, ByVal dataValutazione As Global.System.DateTime, ByVal id As Global.System.Int32) As Svafra
        ' Builds an entity with only the three key members set; the nullable dates and valutazione
        ' stay Nothing until assigned.
        Dim nuovoSvafra As Svafra = New Svafra()
        nuovoSvafra.codcli = codcli
        nuovoSvafra.dataValutazione = dataValutazione
        nuovoSvafra.ID = id
        Return nuovoSvafra
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value does nothing, so that assignment never marks a key as
            ' modified; on an entity already attached to a context, the change report rejects a
            ' different key value.
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                ' For a value type SetValidValue returns the value unchanged; the call keeps the
                ' same pattern as the other setters.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property dataValutazione() As Date
        Get
            Return Me._dataValutazione
        End Get
        Set(ByVal value As Date)
            If (Me._dataValutazione <> value) Then
                Me.ReportPropertyChanging("dataValutazione")
                Me._dataValutazione = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("dataValutazione")
            End If
        End Set
    End Property
    Private _dataValutazione As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If Me._ID <> value Then
                Me.ReportPropertyChanging("ID")
                Me._ID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dataEsportazione() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataEsportazione
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' Unlike the key setters, this one reports a change even when the same value is
            ' assigned again, so any assignment can mark the property as modified.
            Me.ReportPropertyChanging("dataEsportazione")
            Me._dataEsportazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataEsportazione")
        End Set
    End Property
    Private _dataEsportazione As Global.System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dataUpdate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataUpdate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("dataUpdate")
            Me._dataUpdate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataUpdate")
        End Set
    End Property
    Private _dataUpdate As Global.System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property valutazione() As String
        Get
            Return Me._valutazione
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("valutazione")
            ' The True argument accepts Nothing, matching IsNullable on the attribute; with False,
            ' SetValidValue would throw on a null string.
            Me._valutazione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("valutazione")
        End Set
    End Property
    Private _valutazione As String

End Class
