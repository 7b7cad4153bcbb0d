' Defines Entity Framework entity classes for the ModelGarrinixBTR conceptual model, one class per
' entity type. Each has a single or composite key and several optional scalar columns. Every class
' follows one pattern: a shared Create factory fills only the key members, and each property
' setter brackets the store with ReportPropertyChanging and ReportPropertyChanged, so an
' ObjectContext tracking the object sees the edit. Key setters skip all work when the value
' compares equal to the current one, while non-key setters report on every assignment. The classes
' share no state; keys are normally set through the factory before an object is added or attached.
Imports System.Runtime.Serialization
Imports System.Data.Objects.DataClasses

#Region "Contained Entities"

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="GarrinixIni2")> _
Public Class GarrinixIni2
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new GarrinixIni2 object.
    '''</summary>
    '''<param name="key">Initial value of key.</param>
    Public Shared Function CreateGarrinixIni2(ByVal key As Int16) As GarrinixIni2
        ' A new instance starts with every field at its default, 0 for the Short key and Nothing
        ' for each string, until a property is set.
        Dim entity As New GarrinixIni2()
        ' The assignment goes through the key setter, not the field. For key 0 the setter sees 0
        ' <> 0 as False and reports nothing, leaving the default 0, which gives the same result.
        entity.key = key
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property key() As Short
        Get
            ' Returns the backing field directly; reads never touch the change tracker.
            Return _key
        End Get
        Set(ByVal value As Short)
            ' The equality guard means reassigning the current key raises no change events. Entity
            ' Framework refuses to modify key members of an entity it already tracks as unchanged
            ' or modified, so this lets code copy an identical key onto a tracked object without
            ' tripping that check.
            If _key <> value Then
                ' The changing report must come before the store so the tracker sees the old value
                ' still in place; ReportPropertyChanged after the store completes the pair the
                ' EntityObject base expects.
                ReportPropertyChanging("key")
                ' The Short overload of SetValidValue has no null to reject and passes the value
                ' through unchanged.
                _key = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("key")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key; writing it directly would skip both change reports and leave the
    ''' tracker unaware of the edit.
    ''' </summary>
    Private _key As Short

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Timbro() As String
        Get
            Return _Timbro
        End Get
        Set(ByVal value As String)
            ' There is no equality guard here, unlike the key, so every assignment raises both
            ' notifications, even when the new string equals the old one.
            ReportPropertyChanging("Timbro")
            ' The True argument lets Nothing through, matching IsNullable:=True on the attribute.
            ' With False, as on string keys, a Nothing value would raise a ConstraintException
            ' instead.
            _Timbro = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Timbro")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until assigned, since the factory never sets non-key columns.
    ''' </summary>
    Private _Timbro As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Spec() As String
        Get
            Return _Spec
        End Get
        Set(ByVal value As String)
            ' Same reporting order as Timbro; both notifications fire even if Spec is set to its
            ' current value.
            ReportPropertyChanging("Spec")
            _Spec = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Spec")
        End Set
    End Property
    Private _Spec As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Cert() As String
        Get
            Return _Cert
        End Get
        Set(ByVal value As String)
            ' Cert follows the same nullable-string rule: Nothing is stored as is and reported as
            ' a change.
            ReportPropertyChanging("Cert")
            _Cert = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Cert")
        End Set
    End Property
    Private _Cert As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Extra() As String
        Get
            Return _Extra
        End Get
        Set(ByVal value As String)
            ' Extra is reported as changed on each assignment, so a tracked entity marks it
            ' modified whenever any code writes it.
            ReportPropertyChanging("Extra")
            _Extra = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Extra")
        End Set
    End Property
    Private _Extra As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="id_arc01")> _
Public Class id_arc01
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new id_arc01 object.
    '''</summary>
    '''<param name="dyp_tpo">Initial value of dyp_tpo.</param>
    '''<param name="dyp_cod">Initial value of dyp_cod.</param>
    '''<param name="iat_tpo">Initial value of iat_tpo.</param>
    '''<param name="iat_cod">Initial value of iat_cod.</param>
    Public Shared Function Createid_arc01(ByVal dyp_tpo As String, ByVal dyp_cod As String, ByVal iat_tpo As String, ByVal iat_cod As String) As id_arc01
        ' The four key parts are assigned in parameter order and none is checked here, so all
        ' validation falls to the individual setters.
        Dim entity As New id_arc01()
        ' On a fresh entity _dyp_tpo is Nothing, and Visual Basic string comparison treats Nothing
        ' and "" as equal. Passing "" therefore skips the setter body and the field stays Nothing;
        ' passing Nothing is skipped the same way and raises no error.
        entity.dyp_tpo = dyp_tpo
        entity.dyp_cod = dyp_cod
        entity.iat_tpo = iat_tpo
        entity.iat_cod = iat_cod
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property dyp_tpo() As String
        Get
            ' Can return Nothing on an object created with New rather than the factory, because no
            ' setter has run yet.
            Return _dyp_tpo
        End Get
        Set(ByVal value As String)
            ' Once the field holds "A", assigning Nothing makes "A" <> Nothing True, so
            ' ReportPropertyChanging fires and then SetValidValue(Nothing, False) throws a
            ' ConstraintException before the field changes. The comparison also follows the
            ' project's Option Compare setting, so under Option Compare Text a value differing
            ' only in letter case is skipped.
            If _dyp_tpo <> value Then
                ReportPropertyChanging("dyp_tpo")
                ' False means a null key value is rejected, matching IsNullable:=False on the
                ' attribute.
                _dyp_tpo = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("dyp_tpo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' One of four string fields that together make the entity key; two objects differing in any
    ''' one of them are distinct entities.
    ''' </summary>
    Private _dyp_tpo As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property dyp_cod() As String
        Get
            Return _dyp_cod
        End Get
        Set(ByVal value As String)
            ' dyp_cod keeps the same guard, so an unchanged key part never reaches the tracker.
            If _dyp_cod <> value Then
                ReportPropertyChanging("dyp_cod")
                _dyp_cod = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("dyp_cod")
            End If
        End Set
    End Property
    Private _dyp_cod As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dyp_brc() As String
        Get
            Return _dyp_brc
        End Get
        Set(ByVal value As String)
            ' Non-key column: no guard, Nothing allowed, and both reports fire on every write.
            ReportPropertyChanging("dyp_brc")
            _dyp_brc = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dyp_brc")
        End Set
    End Property
    Private _dyp_brc As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dyp_des() As String
        Get
            Return _dyp_des
        End Get
        Set(ByVal value As String)
            ' dyp_des follows the non-key pattern; assigning the same description twice still
            ' reports two changes.
            ReportPropertyChanging("dyp_des")
            _dyp_des = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dyp_des")
        End Set
    End Property
    Private _dyp_des As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dyp_icd() As String
        Get
            Return _dyp_icd
        End Get
        Set(ByVal value As String)
            ' dyp_icd is nullable and unguarded like the other non-key strings.
            ReportPropertyChanging("dyp_icd")
            _dyp_icd = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dyp_icd")
        End Set
    End Property
    Private _dyp_icd As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property iat_tpo() As String
        Get
            Return _iat_tpo
        End Get
        Set(ByVal value As String)
            ' iat_tpo is the third key part; the same Nothing-equals-empty comparison applies to
            ' it.
            If _iat_tpo <> value Then
                ReportPropertyChanging("iat_tpo")
                _iat_tpo = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("iat_tpo")
            End If
        End Set
    End Property
    Private _iat_tpo As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property iat_cod() As String
        Get
            Return _iat_cod
        End Get
        Set(ByVal value As String)
            ' The last key part is guarded and checked the same way as the first three.
            If _iat_cod <> value Then
                ReportPropertyChanging("iat_cod")
                _iat_cod = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("iat_cod")
            End If
        End Set
    End Property
    Private _iat_cod As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler is stored and reported like any other nullable string; nothing here gives it
            ' special handling.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ii_arc01")> _
Public Class ii_arc01
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new ii_arc01 object.
    '''</summary>
    '''<param name="codINTESAN">Initial value of codINTESAN.</param>
    '''<param name="tpoGarrinix">Initial value of tpoGarrinix.</param>
    '''<param name="codGarrinix">Initial value of codGarrinix.</param>
    Public Shared Function Createii_arc01(ByVal codINTESAN As Int32, ByVal tpoGarrinix As String, ByVal codGarrinix As String) As ii_arc01
        ' The key mixes one Int32 and two strings. A row is identified by codINTESAN,
        ' tpoGarrinix and codGarrinix together, so the same codINTESAN can appear with different
        ' string pairs.
        Dim entity As New ii_arc01()
        ' On a fresh entity the Integer field is 0, so a codINTESAN of 0 is skipped by the guard
        ' and the field keeps 0 either way.
        entity.codINTESAN = codINTESAN
        ' The two string key parts follow, with the same Nothing and "" behaviour as every string
        ' key.
        entity.tpoGarrinix = tpoGarrinix
        entity.codGarrinix = codGarrinix
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codINTESAN() As Integer
        Get
            ' Returns 0 on an object created with New until a nonzero value is assigned.
            Return _codINTESAN
        End Get
        Set(ByVal value As Integer)
            ' Integer comparison is exact, so only a different number triggers the reports.
            If _codINTESAN <> value Then
                ReportPropertyChanging("codINTESAN")
                ' The Integer overload returns its argument unchanged, since a value type cannot
                ' be null.
                _codINTESAN = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codINTESAN")
            End If
        End Set
    End Property
    Private _codINTESAN As Integer

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property tpoGarrinix() As String
        Get
            Return _tpoGarrinix
        End Get
        Set(ByVal value As String)
            ' tpoGarrinix and codGarrinix follow the same rule as every string key: Nothing is
            ' refused by SetValidValue, but "" is accepted.
            If _tpoGarrinix <> value Then
                ReportPropertyChanging("tpoGarrinix")
                _tpoGarrinix = StructuralObject.SetValidValue(value, False)
                ' Reported after the store, so a listener reading tpoGarrinix on the changed event
                ' sees the new value.
                ReportPropertyChanged("tpoGarrinix")
            End If
        End Set
    End Property
    Private _tpoGarrinix As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codGarrinix() As String
        Get
            Return _codGarrinix
        End Get
        Set(ByVal value As String)
            ' codGarrinix completes the three-part key; changing it on a tracked entity is refused
            ' by the framework unless the guard skips the change.
            If _codGarrinix <> value Then
                ReportPropertyChanging("codGarrinix")
                _codGarrinix = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codGarrinix")
            End If
        End Set
    End Property
    Private _codGarrinix As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property capoGruppo() As String
        Get
            Return _capoGruppo
        End Get
        Set(ByVal value As String)
            ' capoGruppo is optional and unguarded; each write is reported even if the value is
            ' unchanged.
            ReportPropertyChanging("capoGruppo")
            _capoGruppo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("capoGruppo")
        End Set
    End Property
    Private _capoGruppo As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Filler() As String
        Get
            ' This property is spelled Filler with a capital F, unlike filler in the other
            ' classes.
            Return _Filler
        End Get
        Set(ByVal value As String)
            ' The strings passed to both reports use the same spelling as the property, and Entity
            ' Framework looks the member up by that name, so renaming the property means updating
            ' both strings with it.
            ReportPropertyChanging("Filler")
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="imgindx")> _
Public Class imgindx
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new imgindx object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="npresc">Initial value of npresc.</param>
    '''<param name="nprog">Initial value of nprog.</param>
    Public Shared Function Createimgindx(ByVal codcli As Int32, ByVal npresc As Int32, ByVal nprog As Int16) As imgindx
        ' The key is codcli, npresc and nprog; codes is declared between them but is not part of
        ' the key, since only members flagged EntityKeyProperty form it.
        Dim entity As New imgindx()
        ' Each numeric key part defaults to 0, so passing 0 here leaves the field unchanged and
        ' reports nothing.
        entity.codcli = codcli
        entity.npresc = npresc
        ' nprog is an Int16, so it holds -32768 to 32767; converting a larger Integer such as
        ' 40000 to pass here throws an OverflowException before the factory runs.
        entity.nprog = nprog
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return _codcli
        End Get
        Set(ByVal value As Int32)
            ' Same guard as the other numeric keys: an equal value produces no change events.
            If _codcli <> value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property npresc() As Int32
        Get
            Return _npresc
        End Get
        Set(ByVal value As Int32)
            ' npresc is guarded like codcli; a tracked entity keeps its key as long as callers
            ' assign the same number.
            If _npresc <> value Then
                ReportPropertyChanging("npresc")
                _npresc = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("npresc")
            End If
        End Set
    End Property
    Private _npresc As Int32

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property codes() As String
        Get
            Return _codes
        End Get
        Set(ByVal value As String)
            ' codes accepts Nothing and is not guarded, although it sits among the key members.
            ReportPropertyChanging("codes")
            _codes = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes")
        End Set
    End Property
    Private _codes As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property nprog() As Int16
        Get
            Return _nprog
        End Get
        Set(ByVal value As Int16)
            ' The Int16 comparison is exact; the value already fits the field type when it reaches
            ' here.
            If _nprog <> value Then
                ReportPropertyChanging("nprog")
                _nprog = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("nprog")
            End If
        End Set
    End Property
    Private _nprog As Int16

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data() As Nullable(Of Double)
        Get
            ' Returns Nothing when no value was ever stored, so callers must check HasValue before
            ' reading Value.
            Return _data
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("data")
            ' The Nullable overload of SetValidValue passes the value through, Nothing included,
            ' which matches IsNullable:=True.
            _data = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data")
        End Set
    End Property
    ''' <summary>
    ''' Double stores about 15 significant digits; any integral value up to 2^53 survives exactly.
    ''' </summary>
    Private _data As Nullable(Of Double)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property tpoimg() As String
        Get
            Return _tpoimg
        End Get
        Set(ByVal value As String)
            ' tpoimg is an optional string with the standard unguarded reporting.
            ReportPropertyChanging("tpoimg")
            _tpoimg = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("tpoimg")
        End Set
    End Property
    Private _tpoimg As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler here behaves exactly like dex and tpoimg: Nothing is allowed and every write
            ' is reported.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dex() As String
        Get
            Return _dex
        End Get
        Set(ByVal value As String)
            ' dex is optional; assigning Nothing clears it and still raises both notifications.
            ReportPropertyChanging("dex")
            _dex = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dex")
        End Set
    End Property
    Private _dex As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="infoTck")> _
Public Class infoTck
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new infoTck object.
    '''</summary>
    '''<param name="tcktpo">Initial value of tcktpo.</param>
    '''<param name="tckkey">Initial value of tckkey.</param>
    Public Shared Function CreateinfoTck(ByVal tcktpo As String, ByVal tckkey As String) As infoTck
        ' Only the two string key parts are set; filler and info stay Nothing until assigned.
        Dim entity As New infoTck()
        ' Passing "" or Nothing on a fresh object leaves the field Nothing, because the guard sees
        ' no difference from the initial value.
        entity.tcktpo = tcktpo
        entity.tckkey = tckkey
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property tcktpo() As String
        Get
            Return _tcktpo
        End Get
        Set(ByVal value As String)
            ' Once tcktpo holds a value, a later Nothing passes the guard and then fails the
            ' non-null check in SetValidValue.
            If _tcktpo <> value Then
                ReportPropertyChanging("tcktpo")
                _tcktpo = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("tcktpo")
            End If
        End Set
    End Property
    Private _tcktpo As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property tckkey() As String
        Get
            Return _tckkey
        End Get
        Set(ByVal value As String)
            ' tckkey is the second key part and is guarded the same way as tcktpo.
            If _tckkey <> value Then
                ReportPropertyChanging("tckkey")
                _tckkey = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("tckkey")
            End If
        End Set
    End Property
    Private _tckkey As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler is not a key part, so it accepts Nothing and reports on every assignment.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property info() As String
        Get
            Return _info
        End Get
        Set(ByVal value As String)
            ' info may be Nothing; the setter never compares it with the old value before
            ' reporting.
            ReportPropertyChanging("info")
            _info = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("info")
        End Set
    End Property
    Private _info As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="intPF")> _
Public Class intPF
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new intPF object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="codpriatt01">Initial value of codpriatt01.</param>
    '''<param name="codpriatt02">Initial value of codpriatt02.</param>
    Public Shared Function CreateintPF(ByVal codcli As Int32, ByVal codpriatt01 As String, ByVal codpriatt02 As String) As intPF
        ' The key mixes one Int32 with two strings, so the same codcli can appear with different
        ' codpriatt01 and codpriatt02 pairs.
        Dim entity As New intPF()
        ' A codcli of 0 is skipped by the guard on a fresh object and stays 0.
        entity.codcli = codcli
        entity.codpriatt01 = codpriatt01
        entity.codpriatt02 = codpriatt02
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return _codcli
        End Get
        Set(ByVal value As Int32)
            ' Integer key guard; only a different number reaches the tracker.
            If _codcli <> value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codpriatt01() As String
        Get
            Return _codpriatt01
        End Get
        Set(ByVal value As String)
            ' String key guard; a Nothing value passes it only when the field already holds a
            ' non-empty string, and SetValidValue then rejects it.
            If _codpriatt01 <> value Then
                ReportPropertyChanging("codpriatt01")
                _codpriatt01 = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codpriatt01")
            End If
        End Set
    End Property
    Private _codpriatt01 As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codpriatt02() As String
        Get
            Return _codpriatt02
        End Get
        Set(ByVal value As String)
            ' codpriatt02 completes the key and follows the same rules as codpriatt01.
            If _codpriatt02 <> value Then
                ReportPropertyChanging("codpriatt02")
                _codpriatt02 = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codpriatt02")
            End If
        End Set
    End Property
    Private _codpriatt02 As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property attiva() As String
        Get
            Return _attiva
        End Get
        Set(ByVal value As String)
            ' attiva is nullable and unguarded; it is not validated beyond allowing Nothing.
            ReportPropertyChanging("attiva")
            _attiva = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("attiva")
        End Set
    End Property
    Private _attiva As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            ' A Nullable(Of Int32); reading Value while HasValue is False throws an
            ' InvalidOperationException.
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Assigning Nothing clears the value and is still reported as a change.
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Int32)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler accepts Nothing and raises both events even when unchanged.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc01")> _
Public Class ioarc01
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new ioarc01 object.
    '''</summary>
    '''<param name="codbase">Initial value of codbase.</param>
    '''<param name="codattr">Initial value of codattr.</param>
    Public Shared Function Createioarc01(ByVal codbase As String, ByVal codattr As String) As ioarc01
        ' Only codbase and codattr are set; the other nine columns stay at Nothing.
        Dim entity As New ioarc01()
        ' Passing "" or Nothing on a fresh object is skipped by the guard, so the field stays
        ' Nothing.
        entity.codbase = codbase
        entity.codattr = codattr
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codbase() As String
        Get
            Return _codbase
        End Get
        Set(ByVal value As String)
            ' The two-part key uses the same guard and non-null check as every string key in this
            ' document.
            If _codbase <> value Then
                ReportPropertyChanging("codbase")
                _codbase = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codbase")
            End If
        End Set
    End Property
    Private _codbase As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codattr() As String
        Get
            Return _codattr
        End Get
        Set(ByVal value As String)
            ' codattr is a key part here, unlike in ioarc02, where it is an optional column.
            If _codattr <> value Then
                ReportPropertyChanging("codattr")
                _codattr = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codattr")
            End If
        End Set
    End Property
    Private _codattr As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            ' descrizione is optional and reported on every write.
            ReportPropertyChanging("descrizione")
            _descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dmr() As String
        Get
            Return _dmr
        End Get
        Set(ByVal value As String)
            ' dmr follows the non-key string pattern.
            ReportPropertyChanging("dmr")
            _dmr = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dmr")
        End Set
    End Property
    Private _dmr As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property visualizzazione() As String
        Get
            Return _visualizzazione
        End Get
        Set(ByVal value As String)
            ' visualizzazione may be Nothing; the setter does not compare it with the old value.
            ReportPropertyChanging("visualizzazione")
            _visualizzazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("visualizzazione")
        End Set
    End Property
    Private _visualizzazione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data_inizio() As Nullable(Of Int32)
        Get
            ' Each of the three nullable Integer columns starts as Nothing and stays so until
            ' assigned.
            Return _data_inizio
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' data_inizio and data_fine are stored independently; nothing here checks one against
            ' the other.
            ReportPropertyChanging("data_inizio")
            _data_inizio = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_inizio")
        End Set
    End Property
    Private _data_inizio As Nullable(Of Int32)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data_fine() As Nullable(Of Int32)
        Get
            Return _data_fine
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("data_fine")
            _data_fine = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_fine")
        End Set
    End Property
    Private _data_fine As Nullable(Of Int32)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Same nullable Integer handling as data_inizio.
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Int32)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property branca() As String
        Get
            Return _branca
        End Get
        Set(ByVal value As String)
            ' branca is an optional string with unguarded reporting.
            ReportPropertyChanging("branca")
            _branca = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("branca")
        End Set
    End Property
    Private _branca As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property importo() As Nullable(Of Single)
        Get
            ' Nullable(Of Single) keeps about seven significant digits, so values with more digits
            ' come back rounded.
            Return _importo
        End Get
        Set(ByVal value As Nullable(Of Single))
            ' The Single overload passes the value through, Nothing included.
            ReportPropertyChanging("importo")
            _importo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("importo")
        End Set
    End Property
    Private _importo As Nullable(Of Single)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property lineasparta() As String
        Get
            Return _lineasparta
        End Get
        Set(ByVal value As String)
            ' lineasparta is optional and reported on each assignment.
            ReportPropertyChanging("lineasparta")
            _lineasparta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("lineasparta")
        End Set
    End Property
    Private _lineasparta As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler accepts Nothing like the other optional strings of this class.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc02")> _
Public Class ioarc02
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new ioarc02 object.
    '''</summary>
    '''<param name="tpoiatros">Initial value of tpoiatros.</param>
    '''<param name="codiatros">Initial value of codiatros.</param>
    '''<param name="codbase">Initial value of codbase.</param>
    Public Shared Function Createioarc02(ByVal tpoiatros As String, ByVal codiatros As String, ByVal codbase As String) As ioarc02
        ' The key has three strings; codattr is left Nothing because it is not part of this key.
        Dim entity As New ioarc02()
        ' On a fresh object "" or Nothing is skipped by the guard, so the field stays Nothing.
        entity.tpoiatros = tpoiatros
        entity.codiatros = codiatros
        entity.codbase = codbase
        Return entity
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property tpoiatros() As String
        Get
            Return _tpoiatros
        End Get
        Set(ByVal value As String)
            ' tpoiatros is guarded; once it holds a value, assigning Nothing passes the guard and
            ' is then rejected by SetValidValue.
            If _tpoiatros <> value Then
                ReportPropertyChanging("tpoiatros")
                _tpoiatros = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("tpoiatros")
            End If
        End Set
    End Property
    Private _tpoiatros As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codiatros() As String
        Get
            Return _codiatros
        End Get
        Set(ByVal value As String)
            ' codiatros follows the same key rule as tpoiatros.
            If _codiatros <> value Then
                ReportPropertyChanging("codiatros")
                _codiatros = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codiatros")
            End If
        End Set
    End Property
    Private _codiatros As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codbase() As String
        Get
            Return _codbase
        End Get
        Set(ByVal value As String)
            ' codbase is a key part here as in ioarc01, but no navigation property joins the two
            ' types in these classes.
            If _codbase <> value Then
                ReportPropertyChanging("codbase")
                _codbase = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codbase")
            End If
        End Set
    End Property
    Private _codbase As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property codattr() As String
        Get
            Return _codattr
        End Get
        Set(ByVal value As String)
            ' codattr is optional here: Nothing is allowed and every write is reported.
            ReportPropertyChanging("codattr")
            _codattr = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codattr")
        End Set
    End Property
    Private _codattr As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler follows the optional string pattern used by every class in this document.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

#End Region
