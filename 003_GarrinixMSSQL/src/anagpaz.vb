' Maps one row of the conceptual entity type anagpaz to a change-tracked Entity Framework object.
' Its single key is the Integer codcli, and every other column is a nullable String, Double or
' Short. Objects come either from Createanagpaz, which fills in only the key, or from an object
' context materializing query results, and each property value lives in its own private backing
' field. Every setter wraps the field write between ReportPropertyChanging and
' ReportPropertyChanged, so an attached context records the edit and subscribers receive change
' events. Only the key setter skips both calls when the value is unchanged. Option Strict Off
' permits implicit narrowing in this file, though the members shown do not depend on it.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' EdmEntityTypeAttribute ties this class to the model entity anagpaz in ModelGarrinixBTR, so the
''' model's type name and namespace must keep matching these strings. IsReference:=true makes
''' DataContractSerializer write each instance once and refer back to it by id, which preserves
''' shared references and cycles in an object graph.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="anagpaz"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class anagpaz
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new anagpaz object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    Public Shared Function Createanagpaz(ByVal codcli As Integer) As anagpaz
        ' The new instance is detached: no context tracks it, so the property writes below only
        ' raise change events and change no tracked state.
        Dim anagpaz As anagpaz = New anagpaz
        ' The assignment runs through the codcli setter and its equality guard. For example,
        ' Createanagpaz(0) finds _codcli already 0 and reports nothing, while Createanagpaz(42)
        ' reports a change from 0 to 42.
        anagpaz.codcli = codcli
        ' Every other property is still Nothing or an empty Nullable here, because only the key
        ' has been set. The caller must attach or add the object to a context before it can be
        ' saved.
        Return anagpaz
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            ' Reading the key touches only the field and involves no tracker, so it works the same
            ' on attached and detached instances.
            Return Me._codcli
        End Get
        Set
            ' The key setter is the only one with an equality guard, so writing 7 over 7 does
            ' nothing, while writing 8 over 7 goes through both notifications. Because the guard
            ' sits in front of ReportPropertyChanging, assigning the unchanged key to an attached,
            ' unchanged entity cannot trip the context's key check.
            If (Me._codcli <> value) Then
                ' This must run before the field changes so the tracker can still read the old
                ' value. On an attached entity that is already unchanged or modified, the context
                ' rejects a key edit at this point with an InvalidOperationException, and the
                ' field is never written.
                Me.ReportPropertyChanging("codcli")
                ' The Integer overload of SetValidValue returns its argument as is, so this line
                ' performs no range or nullability check. Any Integer, including 0 and negatives,
                ' is stored.
                Me._codcli = StructuralObject.SetValidValue(value)
                ' Runs only after the field holds the new value. On an attached entity this marks
                ' codcli modified and raises PropertyChanged with that name.
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until Createanagpaz, a materialization or a direct assignment sets it. Because
    ''' fields are what the Serializable attribute captures, a binary round trip restores this value
    ''' without going through the setter.
    ''' </summary>
    Private _codcli As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property status() As String
        Get
            ' String getters return the stored reference itself, which is Nothing when the column
            ' was null or was never set.
            Return Me._status
        End Get
        Set
            ' Unlike codcli, this setter has no equality check. Assigning the same text again
            ' still sends both notifications, so on an attached, unchanged entity it flags status
            ' as modified and moves the entity to the Modified state.
            Me.ReportPropertyChanging("status")
            ' The second argument true lets Nothing through unchanged. It matches IsNullable:=true
            ' in the attribute above, and if either is switched to false the other must follow,
            ' because SetValidValue(value, False) throws a ConstraintException on Nothing.
            Me._status = StructuralObject.SetValidValue(value, true)
            ' The literal "status" must equal the property's name exactly, because the tracker
            ' resolves the member by that string. A mismatch fails at run time rather than at
            ' compile time.
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until it is assigned. Every string field in this class starts the same way,
    ''' because none has an initializer.
    ''' </summary>
    Private _status As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cognome() As String
        Get
            Return Me._cognome
        End Get
        Set
            ' Subscribers to PropertyChanging receive "cognome" here while the property still
            ' returns the old text, so a handler can capture the value before it is replaced.
            Me.ReportPropertyChanging("cognome")
            Me._cognome = StructuralObject.SetValidValue(value, true)
            ' PropertyChanged fires after the write, so a bound control that re-reads cognome in
            ' its handler sees the new value.
            Me.ReportPropertyChanged("cognome")
        End Set
    End Property
    Private _cognome As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set
            ' The literal keeps the capital N of the property Nome. Name matching is
            ' case-sensitive, so writing "nome" would not identify this member.
            Me.ReportPropertyChanging("Nome")
            Me._Nome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Nome")
        End Set
    End Property
    Private _Nome As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property sesso() As String
        Get
            Return Me._sesso
        End Get
        Set
            ' On a detached object, such as one returned by Createanagpaz, these calls have no
            ' context to update and only raise the change events.
            Me.ReportPropertyChanging("sesso")
            Me._sesso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sesso")
        End Set
    End Property
    Private _sesso As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datan() As System.Nullable(Of Double)
        Get
            Return Me._datan
        End Get
        Set
            Me.ReportPropertyChanging("datan")
            ' The Nullable(Of Double) overload of SetValidValue returns its argument unchanged.
            ' Nothing and any Double, including NaN or infinity, reach the field as given.
            Me._datan = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan")
        End Set
    End Property
    ''' <summary>
    ''' Starts with HasValue = False, so callers must test HasValue, or use GetValueOrDefault,
    ''' before reading Value. Otherwise an unset datan throws InvalidOperationException.
    ''' </summary>
    Private _datan As System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property luogon() As String
        Get
            Return Me._luogon
        End Get
        Set
            ' DataMemberAttribute makes DataContractSerializer fill this property through its
            ' setter during deserialization. The notifications therefore run for each restored
            ' member, on an object that no context tracks yet.
            Me.ReportPropertyChanging("luogon")
            Me._luogon = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("luogon")
        End Set
    End Property
    Private _luogon As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property vianum() As String
        Get
            Return Me._vianum
        End Get
        Set
            Me.ReportPropertyChanging("vianum")
            ' The tracker keeps only the value read before this write as the original. Several
            ' assignments before a save still leave one pending change, based on the value first
            ' read.
            Me._vianum = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vianum")
        End Set
    End Property
    Private _vianum As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property citta() As String
        Get
            Return Me._citta
        End Get
        Set
            Me.ReportPropertyChanging("citta")
            Me._citta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("citta")
        End Set
    End Property
    Private _citta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property pv() As String
        Get
            Return Me._pv
        End Get
        Set
            Me.ReportPropertyChanging("pv")
            ' pv follows the same nullable-string contract as the other text columns. Neither this
            ' setter nor SetValidValue enforces a length or format, so any limit exists only in
            ' the store or in code that uses this entity.
            Me._pv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pv")
        End Set
    End Property
    Private _pv As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cap() As String
        Get
            Return Me._cap
        End Get
        Set
            Me.ReportPropertyChanging("cap")
            ' cap is a String, so leading zeros or spaces in a value are kept exactly as assigned.
            Me._cap = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cap")
        End Set
    End Property
    Private _cap As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codfis() As String
        Get
            Return Me._codfis
        End Get
        Set
            Me.ReportPropertyChanging("codfis")
            ' SetValidValue neither trims nor changes case, so "abc" and "ABC" are stored as
            ' different values.
            Me._codfis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codfis")
        End Set
    End Property
    Private _codfis As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property npi() As String
        Get
            Return Me._npi
        End Get
        Set
            Me.ReportPropertyChanging("npi")
            Me._npi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("npi")
        End Set
    End Property
    Private _npi As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tel1() As String
        Get
            Return Me._tel1
        End Get
        Set
            Me.ReportPropertyChanging("tel1")
            Me._tel1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tel1")
        End Set
    End Property
    Private _tel1 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tel2() As String
        Get
            Return Me._tel2
        End Get
        Set
            Me.ReportPropertyChanging("tel2")
            ' tel2 works independently of tel1: setting one never reads, clears or copies the
            ' other.
            Me._tel2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tel2")
        End Set
    End Property
    Private _tel2 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property smil() As String
        Get
            Return Me._smil
        End Get
        Set
            Me.ReportPropertyChanging("smil")
            Me._smil = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("smil")
        End Set
    End Property
    Private _smil As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stciv() As String
        Get
            Return Me._stciv
        End Get
        Set
            Me.ReportPropertyChanging("stciv")
            Me._stciv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stciv")
        End Set
    End Property
    Private _stciv As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Prof() As String
        Get
            Return Me._Prof
        End Get
        Set
            ' The literal keeps the capital P of the property Prof and must be changed together
            ' with the property name if that is ever renamed.
            Me.ReportPropertyChanging("Prof")
            Me._Prof = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Prof")
        End Set
    End Property
    Private _Prof As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TitStud() As String
        Get
            Return Me._TitStud
        End Get
        Set
            Me.ReportPropertyChanging("TitStud")
            ' Mixed-case names such as TitStud rely on the literal matching character for
            ' character, like every other setter here.
            Me._TitStud = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("TitStud")
        End Set
    End Property
    Private _TitStud As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Rel() As String
        Get
            Return Me._Rel
        End Get
        Set
            Me.ReportPropertyChanging("Rel")
            Me._Rel = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Rel")
        End Set
    End Property
    Private _Rel As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Cittad() As String
        Get
            Return Me._Cittad
        End Get
        Set
            Me.ReportPropertyChanging("Cittad")
            Me._Cittad = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Cittad")
        End Set
    End Property
    Private _Cittad As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nucleo() As System.Nullable(Of Short)
        Get
            ' The getter returns the Nullable(Of Short) as stored, and callers read Nothing as
            ' HasValue = False.
            Return Me._nucleo
        End Get
        Set
            ' A Short holds only -32768 to 32767. A value outside that range fails when the caller
            ' converts it to Short, before this setter runs. For example, passing an Integer of
            ' 40000 throws OverflowException at the conversion.
            Me.ReportPropertyChanging("nucleo")
            ' The Nullable(Of Short) overload of SetValidValue returns the value unchanged, so
            ' Nothing and every in-range Short are accepted.
            Me._nucleo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("nucleo")
        End Set
    End Property
    Private _nucleo As System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Gp() As String
        Get
            Return Me._Gp
        End Get
        Set
            Me.ReportPropertyChanging("Gp")
            ' Like the other string setters, Gp is reported as modified even when the new text
            ' equals the old.
            Me._Gp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Gp")
        End Set
    End Property
    Private _Gp As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property uls() As String
        Get
            Return Me._uls
        End Get
        Set
            Me.ReportPropertyChanging("uls")
            Me._uls = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("uls")
        End Set
    End Property
    Private _uls As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property distretto() As String
        Get
            Return Me._distretto
        End Get
        Set
            Me.ReportPropertyChanging("distretto")
            Me._distretto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("distretto")
        End Set
    End Property
    Private _distretto As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codreg() As String
        Get
            Return Me._codreg
        End Get
        Set
            Me.ReportPropertyChanging("codreg")
            ' codreg is stored on its own. This class does not check it against the Short property
            ' regione or keep the two consistent.
            Me._codreg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codreg")
        End Set
    End Property
    Private _codreg As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datas() As System.Nullable(Of Double)
        Get
            Return Me._datas
        End Get
        Set
            Me.ReportPropertyChanging("datas")
            ' datas uses the same Nullable(Of Double) contract as datan, and nothing here orders
            ' or compares the Double properties against each other.
            Me._datas = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datas")
        End Set
    End Property
    Private _datas As System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codmed() As String
        Get
            Return Me._codmed
        End Get
        Set
            Me.ReportPropertyChanging("codmed")
            Me._codmed = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codmed")
        End Set
    End Property
    Private _codmed As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property regione() As System.Nullable(Of Short)
        Get
            Return Me._regione
        End Get
        Set
            Me.ReportPropertyChanging("regione")
            ' regione has the same Short range as nucleo, and a value of 0 is stored as HasValue =
            ' True, distinct from Nothing.
            Me._regione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regione")
        End Set
    End Property
    Private _regione As System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datar() As System.Nullable(Of Double)
        Get
            Return Me._datar
        End Get
        Set
            Me.ReportPropertyChanging("datar")
            ' datar takes any Nullable(Of Double). Writing a value equal to the current one still
            ' marks it modified, because there is no equality guard.
            Me._datar = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datar")
        End Set
    End Property
    Private _datar As System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datad() As System.Nullable(Of Double)
        Get
            Return Me._datad
        End Get
        Set
            Me.ReportPropertyChanging("datad")
            ' Assigning Nothing over an existing datad is reported like any other change, and on
            ' an attached entity the next save writes a null for this column.
            Me._datad = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datad")
        End Set
    End Property
    Private _datad As System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property causadecesso() As String
        Get
            Return Me._causadecesso
        End Get
        Set
            Me.ReportPropertyChanging("causadecesso")
            ' causadecesso accepts Nothing, so clearing it by assigning Nothing is allowed and is
            ' tracked like any other edit.
            Me._causadecesso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("causadecesso")
        End Set
    End Property
    Private _causadecesso As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property luogodecesso() As String
        Get
            Return Me._luogodecesso
        End Get
        Set
            Me.ReportPropertyChanging("luogodecesso")
            Me._luogodecesso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("luogodecesso")
        End Set
    End Property
    Private _luogodecesso As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property motivo() As String
        Get
            Return Me._motivo
        End Get
        Set
            Me.ReportPropertyChanging("motivo")
            Me._motivo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("motivo")
        End Set
    End Property
    Private _motivo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property gruppos() As String
        Get
            Return Me._gruppos
        End Get
        Set
            Me.ReportPropertyChanging("gruppos")
            Me._gruppos = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("gruppos")
        End Set
    End Property
    Private _gruppos As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property rh() As String
        Get
            Return Me._rh
        End Get
        Set
            Me.ReportPropertyChanging("rh")
            ' rh is separate from gruppos. Each is set and tracked on its own, and no check here
            ' ties their values together.
            Me._rh = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("rh")
        End Set
    End Property
    Private _rh As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property avis() As String
        Get
            Return Me._avis
        End Get
        Set
            Me.ReportPropertyChanging("avis")
            Me._avis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("avis")
        End Set
    End Property
    Private _avis As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property aido() As String
        Get
            Return Me._aido
        End Get
        Set
            Me.ReportPropertyChanging("aido")
            Me._aido = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("aido")
        End Set
    End Property
    Private _aido As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property admo() As String
        Get
            Return Me._admo
        End Get
        Set
            Me.ReportPropertyChanging("admo")
            Me._admo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("admo")
        End Set
    End Property
    Private _admo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property hbs() As String
        Get
            Return Me._hbs
        End Get
        Set
            Me.ReportPropertyChanging("hbs")
            ' The string properties from hbs to hcv are each stored exactly as assigned, with no
            ' normalization or value list applied.
            Me._hbs = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("hbs")
        End Set
    End Property
    Private _hbs As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property hiv() As String
        Get
            Return Me._hiv
        End Get
        Set
            Me.ReportPropertyChanging("hiv")
            Me._hiv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("hiv")
        End Set
    End Property
    Private _hiv As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property hav() As String
        Get
            Return Me._hav
        End Get
        Set
            Me.ReportPropertyChanging("hav")
            Me._hav = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("hav")
        End Set
    End Property
    Private _hav As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property hcv() As String
        Get
            Return Me._hcv
        End Get
        Set
            Me.ReportPropertyChanging("hcv")
            Me._hcv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("hcv")
        End Set
    End Property
    Private _hcv As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property pvis() As String
        Get
            Return Me._pvis
        End Get
        Set
            Me.ReportPropertyChanging("pvis")
            ' pvis is text while pvismax is a Short. The class does not relate them, so no check
            ' ensures that one is consistent with the other.
            Me._pvis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pvis")
        End Set
    End Property
    Private _pvis As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property pvismax() As System.Nullable(Of Short)
        Get
            Return Me._pvismax
        End Get
        Set
            Me.ReportPropertyChanging("pvismax")
            ' Clearing pvismax means assigning Nothing, not 0, because 0 is stored as a real value
            ' with HasValue = True.
            Me._pvismax = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pvismax")
        End Set
    End Property
    Private _pvismax As System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property memofarma() As String
        Get
            Return Me._memofarma
        End Get
        Set
            Me.ReportPropertyChanging("memofarma")
            Me._memofarma = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("memofarma")
        End Set
    End Property
    Private _memofarma As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ls675() As String
        Get
            Return Me._ls675
        End Get
        Set
            Me.ReportPropertyChanging("ls675")
            Me._ls675 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ls675")
        End Set
    End Property
    Private _ls675 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domusvianum() As String
        Get
            Return Me._domusvianum
        End Get
        Set
            Me.ReportPropertyChanging("domusvianum")
            ' The domus properties repeat the address-like columns above, such as vianum and
            ' citta, as separate fields. Changing one set never updates the other.
            Me._domusvianum = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domusvianum")
        End Set
    End Property
    Private _domusvianum As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domuscitta() As String
        Get
            Return Me._domuscitta
        End Get
        Set
            Me.ReportPropertyChanging("domuscitta")
            Me._domuscitta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domuscitta")
        End Set
    End Property
    Private _domuscitta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domuspv() As String
        Get
            Return Me._domuspv
        End Get
        Set
            Me.ReportPropertyChanging("domuspv")
            Me._domuspv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domuspv")
        End Set
    End Property
    Private _domuspv As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domuscap() As String
        Get
            Return Me._domuscap
        End Get
        Set
            Me.ReportPropertyChanging("domuscap")
            Me._domuscap = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domuscap")
        End Set
    End Property
    Private _domuscap As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domusuls() As String
        Get
            Return Me._domusuls
        End Get
        Set
            Me.ReportPropertyChanging("domusuls")
            Me._domusuls = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domusuls")
        End Set
    End Property
    Private _domusuls As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domusdistretto() As String
        Get
            Return Me._domusdistretto
        End Get
        Set
            Me.ReportPropertyChanging("domusdistretto")
            Me._domusdistretto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domusdistretto")
        End Set
    End Property
    Private _domusdistretto As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property checkinfluenza() As String
        Get
            Return Me._checkinfluenza
        End Get
        Set
            Me.ReportPropertyChanging("checkinfluenza")
            Me._checkinfluenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("checkinfluenza")
        End Set
    End Property
    Private _checkinfluenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property acconsenterete() As String
        Get
            Return Me._acconsenterete
        End Get
        Set
            Me.ReportPropertyChanging("acconsenterete")
            ' acconsenterete takes any string or Nothing. Any accepted codes exist outside this
            ' class.
            Me._acconsenterete = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("acconsenterete")
        End Set
    End Property
    Private _acconsenterete As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property pazientetao() As String
        Get
            Return Me._pazientetao
        End Get
        Set
            Me.ReportPropertyChanging("pazientetao")
            Me._pazientetao = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pazientetao")
        End Set
    End Property
    Private _pazientetao As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property catassssn() As String
        Get
            Return Me._catassssn
        End Get
        Set
            Me.ReportPropertyChanging("catassssn")
            Me._catassssn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("catassssn")
        End Set
    End Property
    Private _catassssn As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property consensoASL() As String
        Get
            Return Me._consensoASL
        End Get
        Set
            Me.ReportPropertyChanging("consensoASL")
            ' The literal "consensoASL" must keep its upper-case ASL, because the tracker matches
            ' the member name case-sensitively.
            Me._consensoASL = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("consensoASL")
        End Set
    End Property
    Private _consensoASL As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property consensoA89() As String
        Get
            Return Me._consensoA89
        End Get
        Set
            Me.ReportPropertyChanging("consensoA89")
            ' consensoA89 mixes letters and digits in its name, and the literal must copy it
            ' exactly for the change to be attributed to this property.
            Me._consensoA89 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("consensoA89")
        End Set
    End Property
    Private _consensoA89 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            ' filler is handled like every other nullable string: both notifications always run,
            ' and Nothing is accepted.
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    ''' <summary>
    ''' This is the last backing field. Any new column must add a field, a property with matching
    ''' EdmScalarPropertyAttribute and DataMemberAttribute, and a setter whose notification literals
    ''' equal the property name.
    ''' </summary>
    Private _filler As String
    
    #End Region
    
End Class
