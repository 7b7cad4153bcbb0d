' Declares an Entity Framework entity with a two-part Int32 key and optional datarichiamo, status
' and filler columns. The key setters call ReportPropertyChanging and ReportPropertyChanged only
' when the value differs. The factory assigns both key members through those setters on a new,
' detached object. The non-key setters report every write, whether or not the value changes.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity "ricvacin" of ModelGarrinixBTR with a composite key of codcli and nprogr. Both are Int32
''' and never null.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="ricvacin"), _
 DataContract(IsReference:=True)> _
Public Class ricvacin
    Inherits System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new ricvacin object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="nprogr">Initial value of nprogr.</param>
    Public Shared Function Createricvacin(codcli As Int32, nprogr As Int32) As ricvacin
        ' Both parameters are Int32, so creation cannot fail on Nothing. Nothing here checks
        ' whether another row already uses the same pair.
        Dim ricvacin As New ricvacin
        ricvacin.codcli = codcli
        ricvacin.nprogr = nprogr
        Return ricvacin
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
    Public Property nprogr() As Int32
        Get
            Return Me._nprogr
        End Get
        Set(value As Int32)
            ' Assigning the current nprogr raises nothing on a tracked entity, where Entity
            ' Framework can refuse a real key change.
            If (Me._nprogr <> value) Then
                Me.ReportPropertyChanging("nprogr")
                Me._nprogr = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("nprogr")
            End If
        End Set
    End Property
    Private _nprogr As Int32

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property datarichiamo() As Nullable(Of Double)
        Get
            Return Me._datarichiamo
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("datarichiamo")
            ' This is a Nullable(Of Double), so Nothing is stored as no value. SetValidValue for
            ' this type passes the value through.
            Me._datarichiamo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datarichiamo")
        End Set
    End Property
    Private _datarichiamo As Nullable(Of Double)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("status")
            Me._status = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            ' The True flag allows Nothing, and the notifications fire even for an unchanged
            ' value.
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
