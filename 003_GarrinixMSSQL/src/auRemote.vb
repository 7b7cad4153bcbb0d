' Maps an auRemote entity whose composite key pairs the text utente with the integer codcli, so
' the table holds at most one row per pairing. It also carries a nullable Integer aut_mod plus
' aut_gen and filler texts. CreateauRemote fills both key parts on an instance not yet tracked.
' Each setter reports the change to the context around the write, and only the two key setters
' skip the report when the value is unchanged.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="auRemote")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class auRemote
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new auRemote object.
    ''' </summary>
    Public Shared Function CreateauRemote(utente As String, codcli As Int32) As auRemote
        ' Both key parts are set before the object is attached. Once the context tracks it as
        ' existing, neither part can change.
        Dim auRemote As New auRemote()
        auRemote.utente = utente
        auRemote.codcli = codcli
        Return auRemote
    End Function

#End Region
#Region "Primitive Properties"


    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property utente() As String
        Get
            Return Me._utente
        End Get
        Set(value As String)
            ' utente is compared case-sensitively. A change in letter case alone counts as a key
            ' change and is refused on an entity already tracked as existing.
            If Me._utente <> value Then
                Me.ReportPropertyChanging("utente")
                ' False makes Nothing throw a ConstraintException, enforcing the non-null key
                ' column.
                Me._utente = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("utente")
            End If
        End Set
    End Property
    Private _utente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return Me._codcli
        End Get
        Set(value As Int32)
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property aut_mod() As Nullable(Of Int32)
        Get
            Return Me._aut_mod
        End Get
        Set(value As Nullable(Of Int32))
            ' aut_mod is a Nullable(Of Int32), so Nothing maps to NULL. No range check applies
            ' beyond the limits of Int32.
            Me.ReportPropertyChanging("aut_mod")
            Me._aut_mod = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("aut_mod")
        End Set
    End Property
    Private _aut_mod As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property aut_gen() As String
        Get
            Return Me._aut_gen
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("aut_gen")
            Me._aut_gen = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("aut_gen")
        End Set
    End Property
    Private _aut_gen As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            ' This setter has no equality guard. Reassigning filler still marks it modified for
            ' the next save.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
