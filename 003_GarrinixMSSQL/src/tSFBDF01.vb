' Maps one row of the tSFBDF01 entity type onto an Entity Framework object that the context can
' materialize, track and save. The shared factory builds an instance and sets its Int32 key; every
' other member is a nullable string, Int32 or Int16 scalar property over a private backing field.
' Each setter brackets its field write with ReportPropertyChanging and ReportPropertyChanged,
' which is how the change tracker records the original value and marks the member edited, so
' fields must be written through the properties. Only the key setter skips that pair when the
' incoming value equals the stored one.
Option Strict On
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity bound to type tSFBDF01 in model ModelGarrinixBDF and keyed by keyfarm. The framework
''' matches the class to its metadata by these names, so they must stay in step with the model.
''' IsReference on the data contract makes the serializer write each shared instance once and
''' refer back to it. Graphs with repeated or circular references therefore round-trip.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF01"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDF01
    Inherits EntityObject
    #Region "Factory Method"
    '''<summary>
    '''Create a new tSFBDF01 object.
    '''</summary>
    '''<param name="keyfarm">Initial value of the keyfarm property.</param>
    Public Shared Function CreatetSFBDF01(keyfarm As Int32) As tSFBDF01
        ' The object is created detached from any context, so the key assignment below raises
        ' events only on this instance and no tracker sees them. Every column other than keyfarm
        ' stays Nothing until assigned, which its IsNullable:=true mapping allows.
        Dim tSFBDF01 As New tSFBDF01
        ' Assigns through the property so the guard and notifications apply. A new instance
        ' already holds 0, so CreatetSFBDF01(0) takes the equal-value path and reports nothing,
        ' while CreatetSFBDF01(7) reports both events and stores 7.
        tSFBDF01.keyfarm = keyfarm
        Return tSFBDF01
    End Function
    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty:=true makes keyfarm the identity the context uses to tell tracked
    ''' instances apart, so two attached objects with the same keyfarm cannot coexist in one entity
    ''' set; IsNullable:=false matches the non-nullable Int32 below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property keyfarm() As Int32
        Get
            Return Me._keyfarm
        End Get
        Set
            ' The equality guard makes re-assigning the current key a no-op with no events, so
            ' code that re-sets an unchanged key never signals a key edit to the context.
            If (Me._keyfarm <> value) Then
                ' Runs before the field changes so the tracker can capture the value being
                ' replaced; the literal must match the property name exactly because the framework
                ' resolves the member from that string.
                Me.ReportPropertyChanging("keyfarm")
                ' For a plain Int32 SetValidValue has no null to reject and returns the value as
                ' given.
                Me._keyfarm = StructuralObject.SetValidValue(value)
                ' Raised only after the write, so any listener that reads keyfarm in response sees
                ' the new value.
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 on a new instance, which is why a zero key passed to the factory raises no
    ''' change events.
    ''' </summary>
    Private _keyfarm As Int32
    
    ''' <summary>
    ''' IsNullable:=true here and the true flag passed to SetValidValue in the setter agree that
    ''' Nothing is legal; changing one without the other leaves the mapping and the runtime check
    ''' disagreeing about null.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property minsan() As String
        Get
            Return _minsan
        End Get
        Set
            ' Unlike the key setter there is no equality check, so assigning the value minsan
            ' already holds still raises both events; the same holds for every non-key setter in
            ' this class.
            Me.ReportPropertyChanging("minsan")
            ' The true argument lets SetValidValue accept Nothing; with false it throws a
            ' ConstraintException on Nothing, as the key setter of tSFBDF02 does.
            Me._minsan = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("minsan")
        End Set
    End Property
    ''' <summary>
    ''' Because the class is marked Serializable, a field-based formatter copies this field
    ''' directly, bypassing the setter and its notifications.
    ''' </summary>
    Private _minsan As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomecomm() As String
        Get
            Return _nomecomm
        End Get
        Set
            Me.ReportPropertyChanging("nomecomm")
            Me._nomecomm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nomecomm")
        End Set
    End Property
    Private _nomecomm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property formafarm() As String
        Get
            Return _formafarm
        End Get
        Set
            Me.ReportPropertyChanging("formafarm")
            Me._formafarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("formafarm")
        End Set
    End Property
    Private _formafarm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property casafarm() As String
        Get
            ' casafarm here is an ordinary nullable column, while tSFBDF02 uses a property of the
            ' same name as its key; nothing in this class links the two through a navigation
            ' property.
            Return _casafarm
        End Get
        Set
            Me.ReportPropertyChanging("casafarm")
            Me._casafarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("casafarm")
        End Set
    End Property
    Private _casafarm As String
    
    ''' <summary>
    ''' Nullable(Of Int32) lets the property carry Nothing for a null column; reading Value on an
    ''' empty instance throws InvalidOperationException, so callers test HasValue first or use
    ''' GetValueOrDefault, which yields 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            Return _data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            ' The one-argument SetValidValue overload for a nullable Int32 takes no nullability
            ' flag, since Nothing is already a legal Nullable value, and returns its argument.
            Me._data_agg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cvaluta() As String
        Get
            Return _cvaluta
        End Get
        Set
            Me.ReportPropertyChanging("cvaluta")
            Me._cvaluta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cvaluta")
        End Set
    End Property
    Private _cvaluta As String
    
    ''' <summary>
    ''' Held as a whole Int32: with Option Strict On a Double or Decimal needs an explicit
    ''' conversion, and CInt rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property prezzo() As Nullable(Of Int32)
        Get
            Return _prezzo
        End Get
        Set
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Nullable(Of Int32)
    
    ''' <summary>
    ''' Limited to the Int32 range, up to 2,147,483,647; CInt on a larger Long or Decimal throws
    ''' OverflowException before the setter runs.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ticket() As Nullable(Of Int32)
        Get
            Return _ticket
        End Get
        Set
            Me.ReportPropertyChanging("ticket")
            Me._ticket = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property rimborso() As Nullable(Of Int32)
        Get
            Return _rimborso
        End Get
        Set
            Me.ReportPropertyChanging("rimborso")
            Me._rimborso = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rimborso")
        End Set
    End Property
    ''' <summary>
    ''' Nothing and 0 are different values here: Nothing maps to a null column, 0 to a stored zero.
    ''' </summary>
    Private _rimborso As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property caurimborso() As String
        Get
            Return _caurimborso
        End Get
        Set
            Me.ReportPropertyChanging("caurimborso")
            Me._caurimborso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("caurimborso")
        End Set
    End Property
    Private _caurimborso As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property finerimborso() As String
        Get
            Return _finerimborso
        End Get
        Set
            Me.ReportPropertyChanging("finerimborso")
            Me._finerimborso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("finerimborso")
        End Set
    End Property
    Private _finerimborso As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property prescrivibile() As String
        Get
            Return _prescrivibile
        End Get
        Set
            Me.ReportPropertyChanging("prescrivibile")
            ' SetValidValue checks strings only for Nothing, not for length or content, so any
            ' string, an empty one included, is stored exactly as given and stays distinct from
            ' Nothing.
            Me._prescrivibile = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tiporicetta() As String
        Get
            Return _tiporicetta
        End Get
        Set
            Me.ReportPropertyChanging("tiporicetta")
            Me._tiporicetta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stupefacente() As String
        Get
            Return _stupefacente
        End Get
        Set
            ' The report calls come from the EntityObject base, so they raise PropertyChanging and
            ' PropertyChanged for data-bound consumers as well as informing the tracker.
            Me.ReportPropertyChanging("stupefacente")
            Me._stupefacente = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stupefacente")
        End Set
    End Property
    Private _stupefacente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property doping() As String
        Get
            Return _doping
        End Get
        Set
            Me.ReportPropertyChanging("doping")
            Me._doping = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("doping")
        End Set
    End Property
    Private _doping As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property reddito() As String
        Get
            Return _reddito
        End Get
        Set
            Me.ReportPropertyChanging("reddito")
            Me._reddito = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("reddito")
        End Set
    End Property
    Private _reddito As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property classessn() As String
        Get
            Return _classessn
        End Get
        Set
            Me.ReportPropertyChanging("classessn")
            Me._classessn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("classessn")
        End Set
    End Property
    Private _classessn As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property notassn() As String
        Get
            Return _notassn
        End Get
        Set
            Me.ReportPropertyChanging("notassn")
            Me._notassn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("notassn")
        End Set
    End Property
    Private _notassn As String
    
    ''' <summary>
    ''' The esbufferNN properties from 01 to 12 share one pattern: Nullable(Of Int16) columns
    ''' holding Nothing or a value from -32768 to 32767. With Option Strict On an Integer must be
    ''' converted with CShort first, and CShort(40000) throws OverflowException rather than
    ''' truncating.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer01() As Nullable(Of Int16)
        Get
            Return _esbuffer01
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer01")
            ' SetValidValue on a Nullable(Of Int16) returns its argument, Nothing included, so the
            ' range is enforced only by the Int16 type itself.
            Me._esbuffer01 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer01")
        End Set
    End Property
    Private _esbuffer01 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer02() As Nullable(Of Int16)
        Get
            Return _esbuffer02
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer02")
            Me._esbuffer02 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer02")
        End Set
    End Property
    Private _esbuffer02 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer03() As Nullable(Of Int16)
        Get
            Return _esbuffer03
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer03")
            Me._esbuffer03 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer03")
        End Set
    End Property
    Private _esbuffer03 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer04() As Nullable(Of Int16)
        Get
            Return _esbuffer04
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer04")
            Me._esbuffer04 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer04")
        End Set
    End Property
    Private _esbuffer04 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer05() As Nullable(Of Int16)
        Get
            Return _esbuffer05
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer05")
            Me._esbuffer05 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer05")
        End Set
    End Property
    Private _esbuffer05 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer06() As Nullable(Of Int16)
        Get
            Return _esbuffer06
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer06")
            Me._esbuffer06 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer06")
        End Set
    End Property
    Private _esbuffer06 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer07() As Nullable(Of Int16)
        Get
            Return _esbuffer07
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer07")
            Me._esbuffer07 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer07")
        End Set
    End Property
    Private _esbuffer07 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer08() As Nullable(Of Int16)
        Get
            Return _esbuffer08
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer08")
            Me._esbuffer08 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer08")
        End Set
    End Property
    Private _esbuffer08 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer09() As Nullable(Of Int16)
        Get
            Return _esbuffer09
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer09")
            Me._esbuffer09 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer09")
        End Set
    End Property
    Private _esbuffer09 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer10() As Nullable(Of Int16)
        Get
            Return _esbuffer10
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer10")
            Me._esbuffer10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer10")
        End Set
    End Property
    Private _esbuffer10 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer11() As Nullable(Of Int16)
        Get
            Return _esbuffer11
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer11")
            Me._esbuffer11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer11")
        End Set
    End Property
    Private _esbuffer11 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property esbuffer12() As Nullable(Of Int16)
        Get
            Return _esbuffer12
        End Get
        Set
            ' Last of the twelve esbufferNN members; each is independent, and no setter in this
            ' class reads or updates any field but its own.
            Me.ReportPropertyChanging("esbuffer12")
            Me._esbuffer12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer12")
        End Set
    End Property
    Private _esbuffer12 As Nullable(Of Int16)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property atc() As String
        Get
            Return _atc
        End Get
        Set
            Me.ReportPropertyChanging("atc")
            Me._atc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("atc")
        End Set
    End Property
    Private _atc As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codspe() As String
        Get
            Return _codspe
        End Get
        Set
            Me.ReportPropertyChanging("codspe")
            Me._codspe = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ctg() As String
        Get
            Return _ctg
        End Get
        Set
            Me.ReportPropertyChanging("ctg")
            Me._ctg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    Private _ctg As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property status() As String
        Get
            Return _status
        End Get
        Set
            Me.ReportPropertyChanging("status")
            Me._status = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String
    
    ''' <summary>
    ''' Another Nullable(Of Int32); the type imposes no range or format on the stored number beyond
    ''' the Int32 bounds.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datacessazione() As Nullable(Of Int32)
        Get
            Return _datacessazione
        End Get
        Set
            Me.ReportPropertyChanging("datacessazione")
            Me._datacessazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datacessazione")
        End Set
    End Property
    Private _datacessazione As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property motivocessa() As String
        Get
            Return _motivocessa
        End Get
        Set
            Me.ReportPropertyChanging("motivocessa")
            Me._motivocessa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("motivocessa")
        End Set
    End Property
    Private _motivocessa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property fontecessa() As String
        Get
            Return _fontecessa
        End Get
        Set
            Me.ReportPropertyChanging("fontecessa")
            Me._fontecessa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("fontecessa")
        End Set
    End Property
    Private _fontecessa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property provvedimento() As String
        Get
            Return _provvedimento
        End Get
        Set
            Me.ReportPropertyChanging("provvedimento")
            Me._provvedimento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("provvedimento")
        End Set
    End Property
    Private _provvedimento As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property annoprovvedim() As String
        Get
            Return _annoprovvedim
        End Get
        Set
            Me.ReportPropertyChanging("annoprovvedim")
            Me._annoprovvedim = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("annoprovvedim")
        End Set
    End Property
    Private _annoprovvedim As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicefoglio() As Nullable(Of Int32)
        Get
            Return _codicefoglio
        End Get
        Set
            ' If ReportPropertyChanging throws, neither the field write nor ReportPropertyChanged
            ' is reached, so a rejected assignment leaves the old value in place.
            Me.ReportPropertyChanging("codicefoglio")
            Me._codicefoglio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codicefoglio")
        End Set
    End Property
    Private _codicefoglio As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codscdtek() As String
        Get
            Return _codscdtek
        End Get
        Set
            Me.ReportPropertyChanging("codscdtek")
            Me._codscdtek = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codscdtek")
        End Set
    End Property
    Private _codscdtek As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property pianoterapia() As String
        Get
            Return _pianoterapia
        End Get
        Set
            Me.ReportPropertyChanging("pianoterapia")
            Me._pianoterapia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pianoterapia")
        End Set
    End Property
    Private _pianoterapia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dv() As String
        Get
            Return _dv
        End Get
        Set
            Me.ReportPropertyChanging("dv")
            Me._dv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dv")
        End Set
    End Property
    Private _dv As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property mi() As String
        Get
            Return _mi
        End Get
        Set
            ' mi, dv and the other short names are mapped by their exact spelling; renaming a
            ' property in code breaks its link to the model member of that name.
            Me.ReportPropertyChanging("mi")
            Me._mi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("mi")
        End Set
    End Property
    Private _mi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codTabPt() As String
        Get
            Return _codTabPt
        End Get
        Set
            Me.ReportPropertyChanging("codTabPt")
            Me._codTabPt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codTabPt")
        End Set
    End Property
    Private _codTabPt As String
    
    ''' <summary>
    ''' Every property from keyfarm down to filler carries DataMemberAttribute, so all of them
    ''' travel through a data contract serializer, which assigns them via these setters on the way
    ''' back in and so raises the change events then too.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    ''' <summary>
    ''' Last backing field; a column added to the model needs its own attributed property and field
    ''' here, since the framework pairs model members with properties by name.
    ''' </summary>
    Private _filler As String

    #End Region

End Class
