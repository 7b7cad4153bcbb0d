' Defines two Entity Framework entity classes for the ModelGarrinixBTR model: anmpsto, keyed by
' two Integer columns, and AnPat, keyed by one string column. Each mapped column has one property.
' Every property setter runs the same sequence: ReportPropertyChanging, then a write of the
' backing field through StructuralObject.SetValidValue, then ReportPropertyChanged. This lets a
' tracking ObjectContext see each change in order. Key setters skip all three steps when the new
' value equals the current one, while every other setter runs them on each assignment. The shared
' Create methods build a detached instance with only the key filled, and the class attributes let
' instances go through both DataContractSerializer and binary serialization.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
''' <summary>
''' Maps to the "anmpsto" entity of the ModelGarrinixBTR model. Entity Framework resolves the mapping
''' through NamespaceName and Name, not the class name, so those two strings must keep matching the
''' model. IsReference:=true makes the DataContractSerializer write a shared instance once and refer
''' back to it, so repeated references and cycles in a graph still serialize. The key is the pair
''' lcodcli plus ldatril, and every other column accepts Nothing.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="anmpsto"),  _
 Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class anmpsto
	Inherits EntityObject
	''' <summary>
	''' Builds a detached entity with only the two key columns set, leaving every other column
	''' Nothing until assigned. Nothing is added to a context here; the caller must add or attach
	''' the result. Because the key setters skip equal values, Createanmpsto(0, 0) raises no change
	''' notification at all and leaves both fields at their default 0, which gives the same entity
	''' as if the setters had run.
	''' </summary>
	Public Shared Function Createanmpsto(ByVal lcodcli As Integer, ByVal ldatril As Integer ) As anmpsto
		Dim entity As New anmpsto
		entity.lcodcli = lcodcli
		entity.ldatril = ldatril
		Return entity
	End Function

	''' <summary>
	''' Backing field for the first half of the key; the shown code writes it only through the
	''' lcodcli setter, so no write bypasses the change notifications.
	''' </summary>
	Private _lcodcli As Integer
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property lcodcli() As Integer
		Get
			Return _lcodcli
		End Get
		Set (ByVal value As Integer)
			' The equality guard makes reassigning the current key value a no-op. For an attached
			' entity that is not newly added, the change tracker rejects a key change reported
			' through ReportPropertyChanging, so same-value writes must not reach that call.
			If (_lcodcli <> value) Then
				' Changing has to come before the field write so a tracking context can snapshot
				' the original value; swapping the order would record the new value as the
				' original.
				ReportPropertyChanging("lcodcli")
				' For a non-nullable Integer, SetValidValue returns the value unchanged, so any
				' Integer, including 0 and negatives, is accepted.
				_lcodcli = StructuralObject.SetValidValue(value)
				ReportPropertyChanged("lcodcli")
			End If
		End Set
	End Property

	''' <summary>
	''' Second half of the composite key: two instances are the same entity only when both lcodcli
	''' and ldatril match, so (5, 1) and (5, 2) are distinct rows.
	''' </summary>
	Private _ldatril As Integer
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property ldatril() As Integer
		Get
			Return _ldatril
		End Get
		Set (ByVal value As Integer)
			' Same guard as lcodcli. The two key setters are independent, so changing only ldatril
			' on an attached, unchanged entity is still a key change.
			If (_ldatril <> value) Then
				ReportPropertyChanging("ldatril")
				_ldatril = StructuralObject.SetValidValue(value)
				ReportPropertyChanged("ldatril")
			End If
		End Set
	End Property

	Private _xfumo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xfumo() As System.String
		Get
			Return _xfumo
		End Get
		Set (ByVal value As System.String)
			' Unlike the key setters there is no equality check, so assigning the text already
			' stored still raises both notifications.
			ReportPropertyChanging("xfumo")
			' The True argument declares the column nullable, so SetValidValue accepts Nothing
			' without raising a constraint error. An empty string is kept as empty and not turned
			' into Nothing.
			_xfumo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xfumo")
		End Set
	End Property

	Private _cfumo_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cfumo_tpo() As System.String
		Get
			Return _cfumo_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cfumo_tpo")
			_cfumo_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cfumo_tpo")
		End Set
	End Property

	''' <summary>
	''' Nothing maps to a database null, and a value must fit Short, from -32768 to 32767. Under
	''' Option Strict Off an Integer such as 40000 converts implicitly on assignment and throws
	''' OverflowException before the setter runs.
	''' </summary>
	Private _ifumo_qta As System.Nullable(Of Short)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ifumo_qta() As System.Nullable(Of Short)
		Get
			Return _ifumo_qta
		End Get
		Set (ByVal value As System.Nullable(Of Short))
			ReportPropertyChanging("ifumo_qta")
			' The Nullable overload of SetValidValue takes no nullability flag; a value without
			' HasValue passes through as Nothing.
			_ifumo_qta = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("ifumo_qta")
		End Set
	End Property

	Private _xalcool As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xalcool() As System.String
		Get
			Return _xalcool
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xalcool")
			_xalcool = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xalcool")
		End Set
	End Property

	Private _calcool_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property calcool_tpo() As System.String
		Get
			Return _calcool_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("calcool_tpo")
			_calcool_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("calcool_tpo")
		End Set
	End Property

	''' <summary>
	''' Same Short range and null handling as ifumo_qta.
	''' </summary>
	Private _ialcool_qta As System.Nullable(Of Short)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ialcool_qta() As System.Nullable(Of Short)
		Get
			Return _ialcool_qta
		End Get
		Set (ByVal value As System.Nullable(Of Short))
			ReportPropertyChanging("ialcool_qta")
			_ialcool_qta = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("ialcool_qta")
		End Set
	End Property

	Private _xcaffe As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xcaffe() As System.String
		Get
			Return _xcaffe
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xcaffe")
			_xcaffe = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xcaffe")
		End Set
	End Property

	Private _ccaffe_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ccaffe_tpo() As System.String
		Get
			Return _ccaffe_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("ccaffe_tpo")
			_ccaffe_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("ccaffe_tpo")
		End Set
	End Property

	''' <summary>
	''' Same Short range and null handling as ifumo_qta; there is no check tying it to xcaffe or
	''' ccaffe_tpo.
	''' </summary>
	Private _icaffe_qta As System.Nullable(Of Short)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property icaffe_qta() As System.Nullable(Of Short)
		Get
			Return _icaffe_qta
		End Get
		Set (ByVal value As System.Nullable(Of Short))
			ReportPropertyChanging("icaffe_qta")
			_icaffe_qta = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("icaffe_qta")
		End Set
	End Property

	Private _xDroga As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xDroga() As System.String
		Get
			Return _xDroga
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xDroga")
			_xDroga = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xDroga")
		End Set
	End Property

	Private _cdroga_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cdroga_tpo() As System.String
		Get
			Return _cdroga_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cdroga_tpo")
			_cdroga_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cdroga_tpo")
		End Set
	End Property

	''' <summary>
	''' Single keeps about seven significant digits, so 0.1 is stored as the nearest binary fraction
	''' and reads back as 0.100000001490116 once widened to Double.
	''' </summary>
	Private _sdroga_qta As System.Nullable(Of Single)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property sdroga_qta() As System.Nullable(Of Single)
		Get
			Return _sdroga_qta
		End Get
		Set (ByVal value As System.Nullable(Of Single))
			ReportPropertyChanging("sdroga_qta")
			_sdroga_qta = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("sdroga_qta")
		End Set
	End Property

	''' <summary>
	''' This pair has no numeric quantity property alongside it, unlike the groups above; from here
	''' to xindicecb the columns are text only.
	''' </summary>
	Private _xpasti As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xpasti() As System.String
		Get
			Return _xpasti
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xpasti")
			_xpasti = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xpasti")
		End Set
	End Property

	Private _cpasti_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cpasti_tpo() As System.String
		Get
			Return _cpasti_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cpasti_tpo")
			_cpasti_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cpasti_tpo")
		End Set
	End Property

	''' <summary>
	''' Nullable text like the other x-prefixed columns; the setter places no limit on length, so
	''' any length rule comes from the mapped column.
	''' </summary>
	Private _xappetito As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xappetito() As System.String
		Get
			Return _xappetito
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xappetito")
			_xappetito = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xappetito")
		End Set
	End Property

	Private _cappetito_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cappetito_tpo() As System.String
		Get
			Return _cappetito_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cappetito_tpo")
			_cappetito_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cappetito_tpo")
		End Set
	End Property

	Private _xdigestione As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xdigestione() As System.String
		Get
			Return _xdigestione
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xdigestione")
			_xdigestione = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xdigestione")
		End Set
	End Property

	Private _cdigestione_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cdigestione_tpo() As System.String
		Get
			Return _cdigestione_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cdigestione_tpo")
			_cdigestione_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cdigestione_tpo")
		End Set
	End Property

	''' <summary>
	''' Written the same way as the other nullable text columns, with notifications on every
	''' assignment.
	''' </summary>
	Private _xalveo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xalveo() As System.String
		Get
			Return _xalveo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xalveo")
			_xalveo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xalveo")
		End Set
	End Property

	Private _calveo_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property calveo_tpo() As System.String
		Get
			Return _calveo_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("calveo_tpo")
			_calveo_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("calveo_tpo")
		End Set
	End Property

	Private _xdiuresi As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xdiuresi() As System.String
		Get
			Return _xdiuresi
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xdiuresi")
			_xdiuresi = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xdiuresi")
		End Set
	End Property

	Private _cdiuresi_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cdiuresi_tpo() As System.String
		Get
			Return _cdiuresi_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cdiuresi_tpo")
			_cdiuresi_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cdiuresi_tpo")
		End Set
	End Property

	Private _xsonno As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xsonno() As System.String
		Get
			Return _xsonno
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xsonno")
			_xsonno = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xsonno")
		End Set
	End Property

	Private _csonno_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property csonno_tpo() As System.String
		Get
			Return _csonno_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("csonno_tpo")
			_csonno_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("csonno_tpo")
		End Set
	End Property

	''' <summary>
	''' Nullable text; notification names in these setters must match the property name exactly,
	''' because the change tracker resolves the member by that string.
	''' </summary>
	Private _xattfisica As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xattfisica() As System.String
		Get
			Return _xattfisica
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xattfisica")
			_xattfisica = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xattfisica")
		End Set
	End Property

	Private _cattfisica_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cattfisica_tpo() As System.String
		Get
			Return _cattfisica_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cattfisica_tpo")
			_cattfisica_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cattfisica_tpo")
		End Set
	End Property

	Private _xriflessi As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xriflessi() As System.String
		Get
			Return _xriflessi
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xriflessi")
			_xriflessi = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xriflessi")
		End Set
	End Property

	Private _criflessi_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property criflessi_tpo() As System.String
		Get
			Return _criflessi_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("criflessi_tpo")
			_criflessi_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("criflessi_tpo")
		End Set
	End Property

	Private _xpolsi As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xpolsi() As System.String
		Get
			Return _xpolsi
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xpolsi")
			_xpolsi = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xpolsi")
		End Set
	End Property

	Private _cpolsi_tpo As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cpolsi_tpo() As System.String
		Get
			Return _cpolsi_tpo
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cpolsi_tpo")
			_cpolsi_tpo = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cpolsi_tpo")
		End Set
	End Property

	''' <summary>
	''' Nullable text; sindicecb_idx below sits next to it but is set separately, and neither setter
	''' reads the other.
	''' </summary>
	Private _xindicecb As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property xindicecb() As System.String
		Get
			Return _xindicecb
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("xindicecb")
			_xindicecb = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("xindicecb")
		End Set
	End Property

	''' <summary>
	''' Same Single precision as sdroga_qta, so values with more than about seven significant digits
	''' are rounded when stored.
	''' </summary>
	Private _sindicecb_idx As System.Nullable(Of Single)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property sindicecb_idx() As System.Nullable(Of Single)
		Get
			Return _sindicecb_idx
		End Get
		Set (ByVal value As System.Nullable(Of Single))
			ReportPropertyChanging("sindicecb_idx")
			_sindicecb_idx = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("sindicecb_idx")
		End Set
	End Property

	''' <summary>
	''' Mapped like any other nullable text column. AnPat also has a filler property, but each class
	''' has its own backing field and notification name, so the two never interfere.
	''' </summary>
	Private _filler As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property filler() As System.String
		Get
			Return _filler
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("filler")
			_filler = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("filler")
		End Set
	End Property

	Private _snote As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property snote() As System.String
		Get
			Return _snote
		End Get
		Set (ByVal value As System.String)
			' As with every non-key setter, the entity is reported changed even when the same note
			' is assigned again.
			ReportPropertyChanging("snote")
			_snote = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("snote")
		End Set
	End Property

End Class
''' <summary>
''' Mapped to the AnPat entity of the same model with the same serialization attributes as anmpsto,
''' but keyed by the single string column cod. prezzo and ticket are nullable Integer, data_Agg is a
''' nullable Double, and the rest are nullable text.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="AnPat"),  _
 Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class AnPat
	Inherits EntityObject
	''' <summary>
	''' Sets only cod. The key setter compares with VB string equality, where Nothing equals an
	''' empty string, so CreateAnPat("") leaves _cod as Nothing. CreateAnPat(Nothing) also skips the
	''' setter body instead of reaching the non-nullable check.
	''' </summary>
	Public Shared Function CreateAnPat(ByVal cod As System.String ) As AnPat
		Dim entity As New AnPat
		entity.cod = cod
		Return entity
	End Function

	Private _cod As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property cod() As System.String
		Get
			Return _cod
		End Get
		Set (ByVal value As System.String)
			' The comparison follows the project's Option Compare setting, and Nothing and ""
			' compare equal. Only a real difference in text reaches the notification calls.
			If (_cod <> value) Then
				ReportPropertyChanging("cod")
				' False declares the key non-nullable, so SetValidValue raises a
				' ConstraintException for Nothing. That can only happen once _cod holds non-empty
				' text, because the guard filters Nothing against Nothing or an empty string.
				_cod = StructuralObject.SetValidValue(value, false)
				ReportPropertyChanged("cod")
			End If
		End Set
	End Property

	Private _codnaz As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property codnaz() As System.String
		Get
			Return _codnaz
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("codnaz")
			_codnaz = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("codnaz")
		End Set
	End Property

	Private _dex As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property dex() As System.String
		Get
			Return _dex
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("dex")
			_dex = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("dex")
		End Set
	End Property

	''' <summary>
	''' Nullable whole number; Nothing means no value was stored, which differs from 0.
	''' </summary>
	Private _prezzo As System.Nullable(Of Integer)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property prezzo() As System.Nullable(Of Integer)
		Get
			Return _prezzo
		End Get
		Set (ByVal value As System.Nullable(Of Integer))
			ReportPropertyChanging("prezzo")
			_prezzo = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("prezzo")
		End Set
	End Property

	''' <summary>
	''' Nullable Integer with the same null handling as prezzo; the setter does not check it against
	''' any other column.
	''' </summary>
	Private _ticket As System.Nullable(Of Integer)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ticket() As System.Nullable(Of Integer)
		Get
			Return _ticket
		End Get
		Set (ByVal value As System.Nullable(Of Integer))
			ReportPropertyChanging("ticket")
			_ticket = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("ticket")
		End Set
	End Property

	Private _escludi As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property escludi() As System.String
		Get
			Return _escludi
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("escludi")
			_escludi = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("escludi")
		End Set
	End Property

	Private _classe As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property classe() As System.String
		Get
			Return _classe
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("classe")
			_classe = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("classe")
		End Set
	End Property

	Private _esBuff As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property esBuff() As System.String
		Get
			Return _esBuff
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("esBuff")
			_esBuff = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("esBuff")
		End Set
	End Property

	Private _nota As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property nota() As System.String
		Get
			Return _nota
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("nota")
			_nota = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("nota")
		End Set
	End Property

	''' <summary>
	''' Stored as a nullable Double; the Nullable overload of SetValidValue passes any value through
	''' unchanged, including NaN.
	''' </summary>
	Private _data_Agg As System.Nullable(Of Double)
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property data_Agg() As System.Nullable(Of Double)
		Get
			Return _data_Agg
		End Get
		Set (ByVal value As System.Nullable(Of Double))
			ReportPropertyChanging("data_Agg")
			_data_Agg = StructuralObject.SetValidValue(value)
			ReportPropertyChanged("data_Agg")
		End Set
	End Property

	''' <summary>
	''' Nullable text; the setter stores whatever code string it receives without checking it
	''' against a list.
	''' </summary>
	Private _cValuta As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property cValuta() As System.String
		Get
			Return _cValuta
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("cValuta")
			_cValuta = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("cValuta")
		End Set
	End Property

	''' <summary>
	''' AnPat's own filler backing field, separate from anmpsto's field of the same name.
	''' </summary>
	Private _filler As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property filler() As System.String
		Get
			Return _filler
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("filler")
			_filler = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("filler")
		End Set
	End Property

End Class
