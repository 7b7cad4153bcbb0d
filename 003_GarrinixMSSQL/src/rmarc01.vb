Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity "rmarc01" of ModelGarrinixBTR with the single key id_garrinix, so there is at most one row
''' per id_garrinix value.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="rmarc01"), _
 DataContract(IsReference:=True)> _
Public Class rmarc01
    Inherits System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new rmarc01 object.
    '''</summary>
    '''<param name="id_garrinix">Initial value of id_garrinix.</param>
    Public Shared Function Creatermarc01(id_garrinix As Int32) As rmarc01
        ' Only the key is set here. id_retemista and both Double fields start as Nothing.
        Dim rmarc01 As New rmarc01
        rmarc01.id_garrinix = id_garrinix
        Return rmarc01
    End Function

#End Region
#Region "Scalar Properties"

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property id_garrinix() As Int32
        Get
            Return Me._id_garrinix
        End Get
        Set(value As Int32)
            ' Change events fire only for a new id_garrinix, so giving a tracked object its current
            ' key again is not a key change.
            If (Me._id_garrinix <> value) Then
                Me.ReportPropertyChanging("id_garrinix")
                Me._id_garrinix = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("id_garrinix")
            End If
        End Set
    End Property
    Private _id_garrinix As Int32

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property id_retemista() As String
        Get
            Return Me._id_retemista
        End Get
        Set(value As String)
            ' id_retemista is a string and may hold Nothing, unlike the Int32 key id_garrinix.
            Me.ReportPropertyChanging("id_retemista")
            Me._id_retemista = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("id_retemista")
        End Set
    End Property
    Private _id_retemista As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property rm_dtsca() As Nullable(Of Double)
        Get
            Return Me._rm_dtsca
        End Get
        Set(value As Nullable(Of Double))
            ' rm_dtsca and rm_dtinv are Nullable(Of Double). The setters neither compare them nor
            ' require one to be set before the other.
            Me.ReportPropertyChanging("rm_dtsca")
            Me._rm_dtsca = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rm_dtsca")
        End Set
    End Property
    Private _rm_dtsca As Nullable(Of Double)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property rm_dtinv() As Nullable(Of Double)
        Get
            Return Me._rm_dtinv
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("rm_dtinv")
            Me._rm_dtinv = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rm_dtinv")
        End Set
    End Property
    Private _rm_dtinv As Nullable(Of Double)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
