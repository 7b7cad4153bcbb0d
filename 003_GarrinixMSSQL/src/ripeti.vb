' Declares an Entity Framework entity keyed by two Int32 members, with optional Double, Int16 and
' string columns. Each setter places the field write between ReportPropertyChanging and
' ReportPropertyChanged for the change tracker. Only codcli and npresc compare against the current
' value first. The factory sets the two key members on a detached instance through their setters
' and leaves every optional column at Nothing.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity "ripeti" of ModelGarrinixBTR, keyed by codcli and npresc together. It has the same key
''' layout as ricvacin, with more optional fields.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="ripeti"), _
 DataContract(IsReference:=True)> _
Public Class ripeti
    Inherits System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new ripeti object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="npresc">Initial value of npresc.</param>
    Public Shared Function Createripeti(codcli As Int32, npresc As Int32) As ripeti
        ' The optional columns are not parameters, so callers set data, periodo and the strings
        ' afterwards. On an attached object, each of those assignments raises the change
        ' notifications.
        Dim ripeti As New ripeti
        ripeti.codcli = codcli
        ripeti.npresc = npresc
        Return ripeti
    End Function

#End Region
#Region "Scalar Properties"

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property codcli() As Int32
        Get
            Return Me._codcli
        End Get
        Set(value As Int32)
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property npresc() As Int32
        Get
            Return Me._npresc
        End Get
        Set(value As Int32)
            ' An equal value exits early: setting npresc to 3 when it already holds 3 raises
            ' nothing. Setting it to 4 makes both calls, and on a tracked entity Entity Framework
            ' can refuse that key change.
            If (Me._npresc <> value) Then
                Me.ReportPropertyChanging("npresc")
                Me._npresc = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("npresc")
            End If
        End Set
    End Property
    Private _npresc As Int32

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property data() As Nullable(Of Double)
        Get
            Return Me._data
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("data")
            ' Nullable(Of Double) has no null restriction, so SetValidValue takes no flag and
            ' Nothing clears the value.
            Me._data = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data")
        End Set
    End Property
    Private _data As Nullable(Of Double)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property periodo() As Nullable(Of Int16)
        Get
            Return Me._periodo
        End Get
        Set(value As Nullable(Of Int16))
            ' The property holds only -32768 to 32767. An Integer such as 40000 fails with
            ' OverflowException when it is converted to Int16, before this setter runs.
            Me.ReportPropertyChanging("periodo")
            Me._periodo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("periodo")
        End Set
    End Property
    Private _periodo As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipo")
            Me._tipo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property codprest() As String
        Get
            Return Me._codprest
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codprest")
            ' There is no comparison here, and True accepts anything, so Nothing and "" are both
            ' stored exactly as given.
            Me._codprest = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codprest")
        End Set
    End Property
    Private _codprest As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property prest() As String
        Get
            Return Me._prest
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("prest")
            Me._prest = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("prest")
        End Set
    End Property
    Private _prest As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            ' Each write, even of the current value, raises both notifications.
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
