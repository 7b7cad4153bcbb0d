Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' There are no comments for FL59BIS_Ricoveri in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Ricoveri"),
 Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class FL59BIS_Ricoveri
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new FL59BIS_Ricoveri object.
    '''</summary>
    '''<param name="id">Initial value of the ID property.</param>
    Public Shared Function CreateFL59BIS_Ricoveri(id As String) As FL59BIS_Ricoveri
        ' Only the key is set; every other column stays Nothing until assigned. An id of Nothing
        ' or "" leaves ID Nothing without an exception, because VB's string <> treats both as
        ' equal to the unset field, so the setter finds no change.
        Dim ricovero As New FL59BIS_Ricoveri()
        ricovero.ID = id
        Return ricovero
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    ''' There are no comments for Property ID in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property ID As String
        Get
            Return Me._ID
        End Get
        Set
            ' The equality guard keeps a re-assignment of the same key from reaching
            ' ReportPropertyChanging. Entity Framework throws there for a key property of an
            ' attached entity that is not newly added.
            If Me._ID <> value Then
                Me.ReportPropertyChanging("ID")
                ' False makes SetValidValue throw a ConstraintException for Nothing, matching
                ' IsNullable:=False on the key. Nothing only gets this far when the current ID is
                ' non-empty.
                Me._ID = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _ID As String

    '''<summary>
    ''' There are no comments for Property FlussoID in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FlussoID As Nullable(Of Int32)
        Get
            Return Me._FlussoID
        End Get
        Set
            ' Non-key setters have no equality check, so every assignment, including one of the
            ' same value, raises both notifications. Changing must come before the field write so
            ' the tracker sees the old value, and an unpaired Changed call throws on an attached
            ' entity.
            Me.ReportPropertyChanging("FlussoID")
            Me._FlussoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _FlussoID As Nullable(Of Int32)

    '''<summary>
    ''' There are no comments for Property Codcli in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Codcli As Nullable(Of Int32)
        Get
            Return Me._Codcli
        End Get
        Set
            Me.ReportPropertyChanging("Codcli")
            Me._Codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _Codcli As Nullable(Of Int32)

    '''<summary>
    ''' There are no comments for Property DataRichiesta in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property DataRichiesta As Nullable(Of Date)
        Get
            Return Me._DataRichiesta
        End Get
        Set
            Me.ReportPropertyChanging("DataRichiesta")
            Me._DataRichiesta = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataRichiesta")
        End Set
    End Property
    Private _DataRichiesta As Nullable(Of Date)

    '''<summary>
    ''' There are no comments for Property Tipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tipo As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            ' True lets the column hold Nothing, so clearing Tipo never throws, unlike clearing
            ' the key.
            Me._Tipo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

    '''<summary>
    ''' There are no comments for Property Ipotesi in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Ipotesi As String
        Get
            Return Me._Ipotesi
        End Get
        Set
            Me.ReportPropertyChanging("Ipotesi")
            Me._Ipotesi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Ipotesi")
        End Set
    End Property
    Private _Ipotesi As String

    '''<summary>
    ''' There are no comments for Property codIcpc2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property codIcpc2 As String
        Get
            Return Me._codIcpc2
        End Get
        Set
            Me.ReportPropertyChanging("codIcpc2")
            Me._codIcpc2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codIcpc2")
        End Set
    End Property
    Private _codIcpc2 As String

    '''<summary>
    ''' There are no comments for Property codiceIcd9 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property codiceIcd9 As String
        Get
            Return Me._codiceIcd9
        End Get
        Set
            Me.ReportPropertyChanging("codiceIcd9")
            Me._codiceIcd9 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codiceIcd9")
        End Set
    End Property
    Private _codiceIcd9 As String

    '''<summary>
    ''' There are no comments for Property Op in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Op As String
        Get
            Return Me._Op
        End Get
        Set
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Op As String

    '''<summary>
    ''' There are no comments for Property KO in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property KO As Nullable(Of Boolean)
        Get
            Return Me._KO
        End Get
        Set
            ' KO has three states. VB's If treats Nothing like False, so an unset flag and False
            ' take the same branch unless HasValue is tested first.
            Me.ReportPropertyChanging("KO")
            Me._KO = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("KO")
        End Set
    End Property
    Private _KO As Nullable(Of Boolean)

    '''<summary>
    ''' There are no comments for Property MotivoKO in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MotivoKO As String
        Get
            Return Me._MotivoKO
        End Get
        Set
            Me.ReportPropertyChanging("MotivoKO")
            Me._MotivoKO = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MotivoKO")
        End Set
    End Property
    Private _MotivoKO As String

    '''<summary>
    ''' There are no comments for Property Commento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Commento As String
        Get
            Return Me._Commento
        End Get
        Set
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _Commento As String

#End Region
End Class
