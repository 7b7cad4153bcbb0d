' Defines the Branca entity of the ModelCatalogo model, keyed by the Short BrancaID and carrying a
' nullable description. It is serializable, but unlike its sibling entities it has no COM
' registration and only the implicit constructor. CreateBranca sets the key through its property,
' so the setter's change check and notifications apply.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
<System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="Branca")>  _
Public Class Branca
    Inherits System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new Branca object.
    '''</summary>
    '''<param name="brancaID">Initial value of the BrancaID property.</param>
    Public Shared Function CreateBranca(ByVal brancaID As Short) As Branca
        Dim entity As Branca = New Branca
        entity.BrancaID = brancaID
        Return entity
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BrancaID() As Short
        Get
            Return Me._BrancaID
        End Get
        Set
            ' A new Branca already holds 0, so CreateBranca(0) skips the notifications and leaves
            ' the field untouched, while CreateBranca(7) reports 0 changing to 7.
            If (Me._BrancaID <> Value) Then
                Me.ReportPropertyChanging("BrancaID")
                Me._BrancaID = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("BrancaID")
            End If
        End Set
    End Property
    Private _BrancaID As Short
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescrizioneBranca() As String
        Get
            Return Me._DescrizioneBranca
        End Get
        Set
            ' The column is nullable, so Nothing is stored as is, and the change is reported even
            ' when the text is identical.
            Me.ReportPropertyChanging("DescrizioneBranca")
            Me._DescrizioneBranca = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DescrizioneBranca")
        End Set
    End Property
    Private _DescrizioneBranca As String
End Class
