' Declares an Entity Framework entity keyed by codcli and the Double DataCalc, with optional Int16
' and string columns. Every setter calls ReportPropertyChanging before and ReportPropertyChanged
' after writing its private field, so the change tracker records the edit. The two key setters
' first compare with the current value and do nothing when it is equal. The factory assigns both
' key members through those setters on a new, detached instance, so the guards and SetValidValue
' run there as well. DataMember on each property and the Serializable attribute let the object go
' through DataContract and binary serialization.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity "rischioCV" of ModelGarrinixBTR with one row per codcli and DataCalc. A second row for the
''' same codcli needs a different DataCalc, or saving produces a duplicate key.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="rischioCV"), _
 DataContract(IsReference:=True)> _
Public Class rischioCV
    Inherits System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new rischioCV object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="dataCalc">Initial value of DataCalc.</param>
    Public Shared Function CreaterischioCV(codcli As Int32, dataCalc As Double) As rischioCV
        ' codcli starts at 0 and DataCalc at 0.0, so CreaterischioCV(0, 0.0) runs no setter body
        ' yet returns a row with key (0, 0.0). Any other pair goes through both notifications
        ' while the object is still detached.
        Dim rischioCV As New rischioCV
        rischioCV.codcli = codcli
        rischioCV.DataCalc = dataCalc
        Return rischioCV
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
            ' Skipping equal values matters once the object is tracked, because Entity Framework
            ' can refuse a changed key there. Assigning the same codcli is then a no-op.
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
    Public Property DataCalc() As Double
        Get
            Return Me._DataCalc
        End Get
        Set(value As Double)
            ' The Double comparison is exact. A DataCalc recomputed by arithmetic can differ in
            ' the last bit, count as a new value and, on a tracked row, meet the key-change rule.
            ' NaN never equals itself, so a field holding NaN takes this branch on every
            ' assignment.
            If (Me._DataCalc <> value) Then
                Me.ReportPropertyChanging("DataCalc")
                ' SetValidValue returns a Double unchanged. The key column is not nullable, so
                ' there is no Nothing case.
                Me._DataCalc = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("DataCalc")
            End If
        End Set
    End Property
    Private _DataCalc As Double

    ''' <summary>
    ''' Int16 limits this and the other Nullable(Of Int16) columns to 32767, and Nothing means no
    ''' value. Each write reports a change even when it equals the stored value.
    ''' </summary>
    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property EtaPaz() As Nullable(Of Int16)
        Get
            Return Me._EtaPaz
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("EtaPaz")
            Me._EtaPaz = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EtaPaz")
        End Set
    End Property
    Private _EtaPaz As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Fumo() As String
        Get
            Return Me._Fumo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Fumo")
            Me._Fumo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Fumo")
        End Set
    End Property
    Private _Fumo As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Diabete() As String
        Get
            Return Me._Diabete
        End Get
        Set(value As String)
            ' Fumo, Diabete and IVS are free strings: SetValidValue with True stores any value,
            ' including Nothing and "", as given.
            Me.ReportPropertyChanging("Diabete")
            Me._Diabete = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Diabete")
        End Set
    End Property
    Private _Diabete As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property IVS() As String
        Get
            Return Me._IVS
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("IVS")
            Me._IVS = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("IVS")
        End Set
    End Property
    Private _IVS As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property PAMAX() As Nullable(Of Int16)
        Get
            Return Me._PAMAX
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("PAMAX")
            Me._PAMAX = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PAMAX")
        End Set
    End Property
    Private _PAMAX As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property ColTOT() As Nullable(Of Int16)
        Get
            Return Me._ColTOT
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("ColTOT")
            Me._ColTOT = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ColTOT")
        End Set
    End Property
    Private _ColTOT As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property ColHDL() As Nullable(Of Int16)
        Get
            Return Me._ColHDL
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("ColHDL")
            Me._ColHDL = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ColHDL")
        End Set
    End Property
    Private _ColHDL As Nullable(Of Int16)

    ''' <summary>
    ''' ValMatrix and IdxMatrix are set independently, and nothing in this class keeps them
    ''' consistent with each other.
    ''' </summary>
    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property ValMatrix() As String
        Get
            Return Me._ValMatrix
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValMatrix")
            Me._ValMatrix = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ValMatrix")
        End Set
    End Property
    Private _ValMatrix As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property IdxMatrix() As Nullable(Of Int16)
        Get
            Return Me._IdxMatrix
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("IdxMatrix")
            Me._IdxMatrix = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("IdxMatrix")
        End Set
    End Property
    Private _IdxMatrix As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property FrmgPunti() As Nullable(Of Int16)
        Get
            Return Me._FrmgPunti
        End Get
        Set(value As Nullable(Of Int16))
            ' FrmgPunti, Frmg5aa and Frmg10aa are separate stored columns. This class computes
            ' none of them from the others or from the inputs above.
            Me.ReportPropertyChanging("FrmgPunti")
            Me._FrmgPunti = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FrmgPunti")
        End Set
    End Property
    Private _FrmgPunti As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Frmg5aa() As Nullable(Of Int16)
        Get
            Return Me._Frmg5aa
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("Frmg5aa")
            Me._Frmg5aa = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Frmg5aa")
        End Set
    End Property
    Private _Frmg5aa As Nullable(Of Int16)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Frmg10aa() As Nullable(Of Int16)
        Get
            Return Me._Frmg10aa
        End Get
        Set(value As Nullable(Of Int16))
            Me.ReportPropertyChanging("Frmg10aa")
            Me._Frmg10aa = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Frmg10aa")
        End Set
    End Property
    Private _Frmg10aa As Nullable(Of Int16)

    ''' <summary>
    ''' The capital F differs from filler in the other entities. The CLR name must match this
    ''' entity's model property for the EdmScalarProperty mapping.
    ''' </summary>
    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Filler")
            Me._Filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(value As String)
            ' True lets Nothing through, and like the other optional setters this one raises both
            ' notifications on every assignment.
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _Commento As String

#End Region

End Class
