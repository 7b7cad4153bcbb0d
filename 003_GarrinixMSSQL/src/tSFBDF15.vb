' Represents one row of the tSFBDF15 entity set as an Entity Framework object whose state an
' ObjectContext can track. It has one required integer key, keyfarm, and a long run of nullable
' String, Integer and Short columns. Callers either use the shared factory, which fills only the
' key, or construct the object and assign its properties. Each setter wraps its field write in a
' ReportPropertyChanging/ReportPropertyChanged pair, so a context that tracks the instance records
' both the original and the current values. Only the key setter skips notification when the value
' is unchanged. DataContract with IsReference, plus DataMember on each property, lets the entity
' be serialized with object identity preserved.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' Entity class mapped to the conceptual type tSFBDF15 in ModelGarrinixBDF. The namespace and
''' name in this attribute must match the model, or the context cannot map the type. Because it
''' inherits EntityObject, every setter below reports its change to the tracker instead of only
''' assigning the field.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF15")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDF15
    Inherits EntityObject
    
    '''<summary>
    ''' Crea un nuovo oggetto tSFBDF15.
    '''</summary>
    '''<param name="keyfarm">Valore iniziale della proprietà keyfarm.</param>
    Public Shared Function CreatetSFBDF15(ByVal keyfarm As Integer) As tSFBDF15
        ' New uses the parameterless constructor, so every field starts at its type default:
        ' keyfarm is 0, and each String and Nullable field is Nothing until it is assigned.
        Dim ttSFBDF15 As New tSFBDF15()
        ' The value goes through the property rather than the field, so the tracking notifications
        ' run. For example, CreatetSFBDF15(42) finds _keyfarm at 0; since 42 differs, both the
        ' changing and the changed reports fire and the field becomes 42. CreatetSFBDF15(0) finds
        ' no difference, skips both reports and leaves the field at its default 0.
        ttSFBDF15.keyfarm = keyfarm
        ' Only the key is set here, and nothing in this method attaches the object to a context,
        ' so adding it to an ObjectContext is left to the caller.
        Return ttSFBDF15
    End Function
    
    #Region "Proprietà primitive"
    
    ''' <summary>
    ''' EntityKeyProperty marks keyfarm as the entity key, and IsNullable:=false makes it required.
    ''' That is why it is a plain Integer rather than a Nullable, and why the factory takes it as
    ''' its only argument.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property keyfarm() As Integer
        Get
            ' Reading the field sends no notification, so reads never change the tracking state.
            Return Me._keyfarm
        End Get
        Set
            ' Unlike every other setter in this class, this one compares before reporting. Entity
            ' Framework raises an exception when a change is reported on the key of an entity
            ' tracked in a state other than Added. The guard therefore lets code assign the same
            ' key value again without reaching that path.
            If (Me._keyfarm <> Value) Then
                ' This call must come before the write so that the tracker can capture the
                ' original value; in the reverse order the new value would be recorded as the
                ' original.
                Me.ReportPropertyChanging("keyfarm")
                ' For a non-nullable value type, SetValidValue returns the value unchanged; the
                ' call keeps this setter in the same form as the nullable ones.
                Me._keyfarm = StructuralObject.SetValidValue(Value)
                ' Closes the pair opened by ReportPropertyChanging, using the same name. The name
                ' string must match the model property exactly, because the tracker looks the
                ' property up by that name.
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field that the getter reads directly. A write to it that skips the property also
    ''' skips the notifications, so the tracker never learns of the change.
    ''' </summary>
    Private _keyfarm As Integer
    
    ''' <summary>
    ''' Nullable in the model, which matches the true flag passed to SetValidValue below. The two
    ''' must agree, because SetValidValue with false rejects Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property minsan() As String
        Get
            Return Me._minsan
        End Get
        Set
            ' There is no equality check here, so assigning the same string still sends the
            ' tracker a change notification, unlike the keyfarm setter.
            Me.ReportPropertyChanging("minsan")
            ' The second argument, true, declares the property nullable, so Nothing is accepted
            ' and stored as it is; with false, SetValidValue would throw on Nothing.
            Me._minsan = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("minsan")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until it is set, both in a default-constructed entity and in one built by the
    ''' factory; the model declares this column nullable.
    ''' </summary>
    Private _minsan As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property nomecomm() As String
        Get
            Return Me._nomecomm
        End Get
        Set
            Me.ReportPropertyChanging("nomecomm")
            Me._nomecomm = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomecomm")
        End Set
    End Property
    Private _nomecomm As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property formafarm() As String
        Get
            Return Me._formafarm
        End Get
        Set
            Me.ReportPropertyChanging("formafarm")
            Me._formafarm = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("formafarm")
        End Set
    End Property
    Private _formafarm As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property casafarm() As String
        Get
            Return Me._casafarm
        End Get
        Set
            Me.ReportPropertyChanging("casafarm")
            Me._casafarm = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("casafarm")
        End Set
    End Property
    Private _casafarm As String
    
    ''' <summary>
    ''' Stored as Nullable(Of Integer) rather than as a string. Nothing means there is no value,
    ''' while 0 is a real value distinct from it.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property data_agg() As Global.System.Nullable(Of Integer)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            ' The single-argument SetValidValue overload for Nullable types accepts Nothing
            ' without a flag, because the type itself carries the nullability.
            Me._data_agg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property cvaluta() As String
        Get
            Return Me._cvaluta
        End Get
        Set
            Me.ReportPropertyChanging("cvaluta")
            Me._cvaluta = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("cvaluta")
        End Set
    End Property
    Private _cvaluta As String
    
    ''' <summary>
    ''' Holds only whole numbers, because the property type is Nullable(Of Integer); a value with a
    ''' fractional part must be converted before it is assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property prezzo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo
        End Get
        Set
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' DataMemberAttribute includes this property in data contract serialization. With IsReference
    ''' on the class, an entity that appears twice in a serialized graph is written once and then
    ''' referenced.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ticket() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ticket
        End Get
        Set
            Me.ReportPropertyChanging("ticket")
            Me._ticket = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property rimborso() As Global.System.Nullable(Of Integer)
        Get
            Return Me._rimborso
        End Get
        Set
            Me.ReportPropertyChanging("rimborso")
            Me._rimborso = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("rimborso")
        End Set
    End Property
    Private _rimborso As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property caurimborso() As String
        Get
            Return Me._caurimborso
        End Get
        Set
            Me.ReportPropertyChanging("caurimborso")
            Me._caurimborso = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("caurimborso")
        End Set
    End Property
    Private _caurimborso As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property finerimborso() As String
        Get
            Return Me._finerimborso
        End Get
        Set
            Me.ReportPropertyChanging("finerimborso")
            Me._finerimborso = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("finerimborso")
        End Set
    End Property
    Private _finerimborso As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property prescrivibile() As String
        Get
            Return Me._prescrivibile
        End Get
        Set
            Me.ReportPropertyChanging("prescrivibile")
            Me._prescrivibile = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property tiporicetta() As String
        Get
            Return Me._tiporicetta
        End Get
        Set
            Me.ReportPropertyChanging("tiporicetta")
            Me._tiporicetta = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property stupefacente() As String
        Get
            Return Me._stupefacente
        End Get
        Set
            Me.ReportPropertyChanging("stupefacente")
            Me._stupefacente = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("stupefacente")
        End Set
    End Property
    Private _stupefacente As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property doping() As String
        Get
            Return Me._doping
        End Get
        Set
            Me.ReportPropertyChanging("doping")
            Me._doping = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("doping")
        End Set
    End Property
    Private _doping As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property reddito() As String
        Get
            Return Me._reddito
        End Get
        Set
            Me.ReportPropertyChanging("reddito")
            Me._reddito = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("reddito")
        End Set
    End Property
    Private _reddito As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property classessn() As String
        Get
            Return Me._classessn
        End Get
        Set
            Me.ReportPropertyChanging("classessn")
            Me._classessn = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("classessn")
        End Set
    End Property
    Private _classessn As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property notassn() As String
        Get
            Return Me._notassn
        End Get
        Set
            Me.ReportPropertyChanging("notassn")
            Me._notassn = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("notassn")
        End Set
    End Property
    Private _notassn As String
    
    ''' <summary>
    ''' The twelve esbufferNN properties share one shape: Nullable(Of Short), so each holds Nothing
    ''' or a value from -32768 to 32767. A larger Integer has to be narrowed by the caller, and
    ''' Visual Basic's conversion raises an overflow for a value outside that range.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer01() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer01
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer01")
            ' Uses the same change-reporting sequence as the string setters. The literal name
            ' passed here is different for each property and must be updated if the property is
            ' renamed.
            Me._esbuffer01 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer01")
        End Set
    End Property
    Private _esbuffer01 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer02() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer02
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer02")
            Me._esbuffer02 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer02")
        End Set
    End Property
    Private _esbuffer02 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer03() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer03
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer03")
            Me._esbuffer03 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer03")
        End Set
    End Property
    Private _esbuffer03 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer04() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer04
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer04")
            Me._esbuffer04 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer04")
        End Set
    End Property
    Private _esbuffer04 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer05() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer05
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer05")
            Me._esbuffer05 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer05")
        End Set
    End Property
    Private _esbuffer05 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer06() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer06
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer06")
            Me._esbuffer06 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer06")
        End Set
    End Property
    Private _esbuffer06 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer07() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer07
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer07")
            Me._esbuffer07 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer07")
        End Set
    End Property
    Private _esbuffer07 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer08() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer08
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer08")
            Me._esbuffer08 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer08")
        End Set
    End Property
    Private _esbuffer08 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer09() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer09
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer09")
            Me._esbuffer09 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer09")
        End Set
    End Property
    Private _esbuffer09 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer10() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer10
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer10")
            Me._esbuffer10 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer10")
        End Set
    End Property
    Private _esbuffer10 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer11() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer11
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer11")
            Me._esbuffer11 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer11")
        End Set
    End Property
    Private _esbuffer11 As Global.System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property esbuffer12() As Global.System.Nullable(Of Short)
        Get
            Return Me._esbuffer12
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer12")
            Me._esbuffer12 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("esbuffer12")
        End Set
    End Property
    Private _esbuffer12 As Global.System.Nullable(Of Short)
    
    ''' <summary>
    ''' After the Short block the columns return to String. The setter behaves exactly like
    ''' minsan's, including accepting Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property atc() As String
        Get
            Return Me._atc
        End Get
        Set
            Me.ReportPropertyChanging("atc")
            Me._atc = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("atc")
        End Set
    End Property
    Private _atc As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property codspe() As String
        Get
            Return Me._codspe
        End Get
        Set
            Me.ReportPropertyChanging("codspe")
            Me._codspe = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ctg() As String
        Get
            Return Me._ctg
        End Get
        Set
            Me.ReportPropertyChanging("ctg")
            Me._ctg = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    Private _ctg As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set
            Me.ReportPropertyChanging("status")
            Me._status = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String
    
    ''' <summary>
    ''' Nullable(Of Integer), like data_agg, so Nothing and 0 stay distinct values.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property datacessazione() As Global.System.Nullable(Of Integer)
        Get
            Return Me._datacessazione
        End Get
        Set
            Me.ReportPropertyChanging("datacessazione")
            Me._datacessazione = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("datacessazione")
        End Set
    End Property
    Private _datacessazione As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property motivocessa() As String
        Get
            Return Me._motivocessa
        End Get
        Set
            Me.ReportPropertyChanging("motivocessa")
            Me._motivocessa = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("motivocessa")
        End Set
    End Property
    Private _motivocessa As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property fontecessa() As String
        Get
            Return Me._fontecessa
        End Get
        Set
            Me.ReportPropertyChanging("fontecessa")
            Me._fontecessa = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("fontecessa")
        End Set
    End Property
    Private _fontecessa As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property provvedimento() As String
        Get
            Return Me._provvedimento
        End Get
        Set
            Me.ReportPropertyChanging("provvedimento")
            Me._provvedimento = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("provvedimento")
        End Set
    End Property
    Private _provvedimento As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property annoprovvedim() As String
        Get
            Return Me._annoprovvedim
        End Get
        Set
            Me.ReportPropertyChanging("annoprovvedim")
            Me._annoprovvedim = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("annoprovvedim")
        End Set
    End Property
    Private _annoprovvedim As String
    
    ''' <summary>
    ''' An Integer column among text columns, so a caller copying values from text must parse them
    ''' before assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property codicefoglio() As Global.System.Nullable(Of Integer)
        Get
            Return Me._codicefoglio
        End Get
        Set
            Me.ReportPropertyChanging("codicefoglio")
            Me._codicefoglio = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("codicefoglio")
        End Set
    End Property
    Private _codicefoglio As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property codscdtek() As String
        Get
            Return Me._codscdtek
        End Get
        Set
            Me.ReportPropertyChanging("codscdtek")
            Me._codscdtek = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codscdtek")
        End Set
    End Property
    Private _codscdtek As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property pianoterapia() As String
        Get
            Return Me._pianoterapia
        End Get
        Set
            Me.ReportPropertyChanging("pianoterapia")
            Me._pianoterapia = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("pianoterapia")
        End Set
    End Property
    Private _pianoterapia As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property dv() As String
        Get
            Return Me._dv
        End Get
        Set
            Me.ReportPropertyChanging("dv")
            Me._dv = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("dv")
        End Set
    End Property
    Private _dv As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property mi() As String
        Get
            Return Me._mi
        End Get
        Set
            Me.ReportPropertyChanging("mi")
            Me._mi = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("mi")
        End Set
    End Property
    Private _mi As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property codTabPt() As String
        Get
            Return Me._codTabPt
        End Get
        Set
            Me.ReportPropertyChanging("codTabPt")
            Me._codTabPt = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codTabPt")
        End Set
    End Property
    Private _codTabPt As String
    
    ''' <summary>
    ''' The last mapped property. A new column needs a property with both attributes, a backing
    ''' field and the changing/changed pair, as well as the matching entry in the model named by
    ''' EdmEntityTypeAttribute; otherwise the context cannot map the type.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            ' As in every setter here, the changing call comes before the write and the changed
            ' call after it. A listener therefore sees the old value during the first call and the
            ' new value during the second.
            Me._filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    ''' <summary>
    ''' Holds whatever string is assigned, including Nothing; this class neither trims the value nor
    ''' checks its length.
    ''' </summary>
    Private _filler As String
    
    #End Region
    
End Class
