' Declares an Entity Framework entity with a three-part key made of two Int32 values and a Double,
' plus optional string and Nullable(Of Int32) columns. Each setter places the write to its private
' field between ReportPropertyChanging and ReportPropertyChanged so the change tracker records it.
' The key setters skip both calls when the value is unchanged, while the other setters report
' every write. The shared factory fills the three key members on a detached instance through those
' same setters.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps to entity "ricette" in the conceptual model ModelGarrinixBTR. The Name and every property
''' name must match the model, or Entity Framework cannot map the type. The key is codcli, dataric
''' and npresc1 together, so two rows may share any two of them.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="ricette"), _
 DataContract(IsReference:=True)> _
Public Class ricette
    Inherits System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new ricette object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="dataric">Initial value of dataric.</param>
    '''<param name="npresc1">Initial value of npresc1.</param>
    Public Shared Function Createricette(codcli As Int32, dataric As Double, npresc1 As Int32) As ricette
        ' The fields start at 0 and 0.0, so passing zero for a key member makes its guard skip the
        ' assignment, and the result still holds the requested value. Unlike a string key, none of
        ' these parameters can be Nothing.
        Dim ricette As New ricette
        ricette.codcli = codcli
        ricette.dataric = dataric
        ricette.npresc1 = npresc1
        Return ricette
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
            ' The comparison stops a reassignment of the current codcli from reaching
            ' ReportPropertyChanging, which Entity Framework can refuse for key members of a
            ' tracked entity. A real change still reaches that call.
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                ' For Int32, SetValidValue has no null check and returns the value unchanged.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The field defaults to 0, and the key holds that value until the factory or the setter
    ''' assigns one.
    ''' </summary>
    Private _codcli As Int32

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
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property dataric() As Double
        Get
            Return Me._dataric
        End Get
        Set(value As Double)
            ' The Double comparison is exact: 45000.0 and 45000.0000001 differ and fire the
            ' events. NaN <> NaN is True, so assigning NaN reports a change even when the field
            ' already holds NaN.
            If (Me._dataric <> value) Then
                Me.ReportPropertyChanging("dataric")
                Me._dataric = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("dataric")
            End If
        End Set
    End Property
    Private _dataric As Double

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property npresc1() As Int32
        Get
            Return Me._npresc1
        End Get
        Set(value As Int32)
            If (Me._npresc1 <> value) Then
                Me.ReportPropertyChanging("npresc1")
                Me._npresc1 = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("npresc1")
            End If
        End Set
    End Property
    Private _npresc1 As Int32

    ''' <summary>
    ''' npresc2 is a Nullable(Of Int32) outside the key. It may be Nothing, has no equality guard,
    ''' and uses the SetValidValue overload without a flag.
    ''' </summary>
    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property npresc2() As Nullable(Of Int32)
        Get
            Return Me._npresc2
        End Get
        Set(value As Nullable(Of Int32))
            Me.ReportPropertyChanging("npresc2")
            Me._npresc2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("npresc2")
        End Set
    End Property
    Private _npresc2 As Nullable(Of Int32)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property nroRicetta() As String
        Get
            Return Me._nroRicetta
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("nroRicetta")
            ' True lets Nothing through, so this string is optional, unlike NumeroRicetta in
            ' RicetteCDA2.
            Me._nroRicetta = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nroRicetta")
        End Set
    End Property
    Private _nroRicetta As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property ticket() As String
        Get
            Return Me._ticket
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ticket")
            Me._ticket = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property umTicket() As String
        Get
            Return Me._umTicket
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("umTicket")
            Me._umTicket = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("umTicket")
        End Set
    End Property
    Private _umTicket As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property codunivoco() As String
        Get
            Return Me._codunivoco
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codunivoco")
            Me._codunivoco = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codunivoco")
        End Set
    End Property
    Private _codunivoco As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property cdtcktab() As String
        Get
            Return Me._cdtcktab
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("cdtcktab")
            Me._cdtcktab = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cdtcktab")
        End Set
    End Property
    Private _cdtcktab As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            ' As in the other non-key setters, each write raises both notifications even when the
            ' string is unchanged.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
