' Maps the tSFBDF19 entity type of the ModelGarrinixBDF model to an Entity Framework EntityObject
' with a required Int32 key and a flat set of optional string and integer columns. CreatetSFBDF19
' builds an instance holding only the key, and every other value stays Nothing until code assigns
' it or a query materializes the row. Each setter brackets its field write between
' ReportPropertyChanging and ReportPropertyChanged, so the change tracker inherited from
' EntityObject sees the old value first and the new one after. Strings go through SetValidValue
' with nulls allowed, numbers through the overloads that return their argument, and only the key
' setter skips the notifications when the value is unchanged.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity bound to the ModelGarrinixBDF conceptual model. The mapping matches the NamespaceName
''' and Name given here, not the class name, so renaming only one side breaks loading.
''' IsReference:=True makes the data-contract serializer write each instance once and refer back
''' to it, so shared or cyclic references survive a round trip. Serializable puts the private
''' backing fields into the binary form, so renaming a field breaks reading binary data written
''' before the rename.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=True), _
 EdmEntityType(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF19")> _
Public Class tSFBDF19
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new tSFBDF19 object.
    ''' </summary>
    ''' <param name="keyfarm">Initial value of the keyfarm property.</param>
    Public Shared Function CreatetSFBDF19(ByVal keyfarm As Global.System.Int32) As tSFBDF19
        ' Only the key is assigned; strings and nullable numbers keep Nothing, which their
        ' EdmScalarProperty attributes allow by leaving IsNullable at its default. The assignment
        ' goes through the keyfarm setter, so CreatetSFBDF19(0) leaves _keyfarm at its default 0,
        ' the guard sees no change and no notification is raised, while CreatetSFBDF19(7) raises
        ' both.
        Dim tSFBDF19 As New tSFBDF19
        tSFBDF19.keyfarm = keyfarm
        Return tSFBDF19
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True makes keyfarm the identity the context uses to match, attach and
    ''' update this row, and IsNullable:=False makes it required; as a plain Int32 it can never hold
    ''' Nothing, so an unset key reads as 0 rather than as missing.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property keyfarm() As Int32
        Get
            Return Me._keyfarm
        End Get
        Set(ByVal value As Int32)
            ' The equality guard turns writing back the current key into a no-op. Once the entity
            ' is attached to a context, the tracker rejects a change report on a key member, so
            ' without this check even re-assigning the same value, as a binding round trip can,
            ' would throw.
            If (Me._keyfarm <> value) Then
                ' Has to run before the field write, because the tracker takes the original value
                ' from the field at this point; swapping the order would record the new value as
                ' the original.
                Me.ReportPropertyChanging("keyfarm")
                ' The Int32 overload of SetValidValue returns its argument as is, with no range
                ' check, so 0, negative numbers and Int32.MaxValue are all stored unchanged.
                Me._keyfarm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                ' Raised only after the field holds the new value, so PropertyChanged listeners
                ' and the tracker read the updated key.
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 on every new instance; that default is what the guard compares against on the
    ''' first assignment.
    ''' </summary>
    Private _keyfarm As Int32


    ''' <summary>
    ''' DataMember is on the property, not the field, so the data-contract serializer reads through
    ''' this getter and writes through the setter when deserializing, and a deserialized instance
    ''' raises the same change notifications as code that assigns the value.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property minsan() As String
        Get
            Return Me._minsan
        End Get
        Set(ByVal value As String)
            ' No equality guard here, unlike the key: assigning the value already held still
            ' raises both notifications, so code that copies a whole row onto a tracked entity
            ' reports every property it touches, changed or not.
            Me.ReportPropertyChanging("minsan")
            ' Passing True lets SetValidValue accept Nothing, stored as is and written back as a
            ' database NULL; an empty string stays an empty string. Any length limit of the column
            ' is not checked in this setter.
            Me._minsan = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("minsan")
        End Set
    End Property
    Private _minsan As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property nomecomm() As String
        Get
            Return Me._nomecomm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nomecomm")
            Me._nomecomm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nomecomm")
        End Set
    End Property
    Private _nomecomm As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property formafarm() As String
        Get
            Return Me._formafarm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("formafarm")
            Me._formafarm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            ' ReportPropertyChanged also raises the base class PropertyChanged event, so a bound
            ' control refreshes after each assignment, including ones that store the same text
            ' again.
            Me.ReportPropertyChanged("formafarm")
        End Set
    End Property
    Private _formafarm As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property casafarm() As String
        Get
            Return Me._casafarm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("casafarm")
            Me._casafarm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("casafarm")
        End Set
    End Property
    Private _casafarm As String


    ''' <summary>
    ''' Nullable(Of Int32) keeps a missing value apart from a stored 0: a row loaded with NULL has
    ''' HasValue False, and reading .Value on it throws InvalidOperationException, so callers test
    ''' HasValue or call GetValueOrDefault, which yields 0.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            Return Me._data_agg
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("data_agg")
            ' The Nullable overload of SetValidValue returns the value as given, so Nothing passes
            ' straight through with no check.
            Me._data_agg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property cvaluta() As String
        Get
            Return Me._cvaluta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cvaluta")
            ' On an instance not attached to any context these reports still raise
            ' PropertyChanging and PropertyChanged, but no change is recorded until the entity is
            ' attached or added.
            Me._cvaluta = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cvaluta")
        End Set
    End Property
    Private _cvaluta As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property prezzo() As Nullable(Of Int32)
        Get
            Return Me._prezzo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("prezzo")
            ' Int32 holds up to 2,147,483,647; a wider value has to be converted before reaching
            ' this setter, and a checked conversion such as VB's CInt on a Long above that limit
            ' throws OverflowException, so nothing wraps here.
            Me._prezzo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property ticket() As Nullable(Of Int32)
        Get
            Return Me._ticket
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("ticket")
            Me._ticket = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property rimborso() As Nullable(Of Int32)
        Get
            Return Me._rimborso
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("rimborso")
            Me._rimborso = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rimborso")
        End Set
    End Property
    Private _rimborso As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property caurimborso() As String
        Get
            Return Me._caurimborso
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("caurimborso")
            Me._caurimborso = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("caurimborso")
        End Set
    End Property
    Private _caurimborso As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property finerimborso() As String
        Get
            Return Me._finerimborso
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("finerimborso")
            Me._finerimborso = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("finerimborso")
        End Set
    End Property
    Private _finerimborso As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property prescrivibile() As String
        Get
            Return Me._prescrivibile
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("prescrivibile")
            Me._prescrivibile = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property tiporicetta() As String
        Get
            Return Me._tiporicetta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("tiporicetta")
            ' The two reports must stay paired around one write; calling ReportPropertyChanged for
            ' a member without a preceding ReportPropertyChanging for it makes the tracker throw.
            Me._tiporicetta = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property stupefacente() As String
        Get
            Return Me._stupefacente
        End Get
        Set(ByVal value As String)
            ' Because the field write comes after ReportPropertyChanging, an exception thrown by a
            ' PropertyChanging handler or by the tracker leaves the old value in place and skips
            ' ReportPropertyChanged.
            Me.ReportPropertyChanging("stupefacente")
            Me._stupefacente = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("stupefacente")
        End Set
    End Property
    Private _stupefacente As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property doping() As String
        Get
            Return Me._doping
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("doping")
            Me._doping = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("doping")
        End Set
    End Property
    Private _doping As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property reddito() As String
        Get
            Return Me._reddito
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("reddito")
            Me._reddito = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("reddito")
        End Set
    End Property
    Private _reddito As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property classessn() As String
        Get
            Return Me._classessn
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("classessn")
            Me._classessn = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("classessn")
        End Set
    End Property
    Private _classessn As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property notassn() As String
        Get
            Return Me._notassn
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("notassn")
            Me._notassn = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("notassn")
        End Set
    End Property
    Private _notassn As String


    ''' <summary>
    ''' Each esbuffer property holds a Nullable(Of Int16), range -32768 to 32767. A checked
    ''' conversion such as CShort(40000) throws OverflowException in the caller before the setter
    ''' runs, and Nothing is kept as NULL like the wider numeric columns.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer01() As Nullable(Of Int16)
        Get
            Return Me._esbuffer01
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer01")
            Me._esbuffer01 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer01")
        End Set
    End Property
    Private _esbuffer01 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer02() As Nullable(Of Int16)
        Get
            Return Me._esbuffer02
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer02")
            Me._esbuffer02 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer02")
        End Set
    End Property
    Private _esbuffer02 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer03() As Nullable(Of Int16)
        Get
            Return Me._esbuffer03
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer03")
            Me._esbuffer03 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer03")
        End Set
    End Property
    Private _esbuffer03 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer04() As Nullable(Of Int16)
        Get
            Return Me._esbuffer04
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer04")
            Me._esbuffer04 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer04")
        End Set
    End Property
    Private _esbuffer04 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer05() As Nullable(Of Int16)
        Get
            Return Me._esbuffer05
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer05")
            Me._esbuffer05 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer05")
        End Set
    End Property
    Private _esbuffer05 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer06() As Nullable(Of Int16)
        Get
            Return Me._esbuffer06
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer06")
            Me._esbuffer06 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer06")
        End Set
    End Property
    Private _esbuffer06 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer07() As Nullable(Of Int16)
        Get
            Return Me._esbuffer07
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer07")
            Me._esbuffer07 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer07")
        End Set
    End Property
    Private _esbuffer07 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer08() As Nullable(Of Int16)
        Get
            Return Me._esbuffer08
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer08")
            Me._esbuffer08 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer08")
        End Set
    End Property
    Private _esbuffer08 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer09() As Nullable(Of Int16)
        Get
            Return Me._esbuffer09
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer09")
            Me._esbuffer09 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer09")
        End Set
    End Property
    Private _esbuffer09 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer10() As Nullable(Of Int16)
        Get
            Return Me._esbuffer10
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer10")
            Me._esbuffer10 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer10")
        End Set
    End Property
    Private _esbuffer10 As Nullable(Of Int16)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer11() As Nullable(Of Int16)
        Get
            Return Me._esbuffer11
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer11")
            Me._esbuffer11 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer11")
        End Set
    End Property
    Private _esbuffer11 As Nullable(Of Int16)


    ''' <summary>
    ''' Each esbuffer value is reported under its own name, so the tracker marks only the columns
    ''' actually assigned as modified, and an update on save writes just those columns.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property esbuffer12() As Nullable(Of Int16)
        Get
            Return Me._esbuffer12
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.ReportPropertyChanging("esbuffer12")
            Me._esbuffer12 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer12")
        End Set
    End Property
    Private _esbuffer12 As Nullable(Of Int16)


    ''' <summary>
    ''' Comparing this value with VB's = or &lt;&gt; treats Nothing and an empty string as equal, so
    ''' If row.atc = "" Then is True both for a NULL column and for an empty one; use Is Nothing to
    ''' tell them apart.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property atc() As String
        Get
            Return Me._atc
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("atc")
            Me._atc = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("atc")
        End Set
    End Property
    Private _atc As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property codspe() As String
        Get
            Return Me._codspe
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codspe")
            Me._codspe = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property ctg() As String
        Get
            Return Me._ctg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ctg")
            Me._ctg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    Private _ctg As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set(ByVal value As String)
            ' The string passed here is how the tracker finds the member in the model, so it must
            ' match the property name exactly; renaming the property without this string and the
            ' model entry breaks change reporting for it.
            Me.ReportPropertyChanging("status")
            Me._status = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String


    ''' <summary>
    ''' In VB, comparing a Nullable(Of Int32) that is Nothing with a number yields Nothing rather
    ''' than False, so If row.datacessazione = 0 Then skips its branch for a NULL row and an Else
    ''' branch runs instead.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property datacessazione() As Nullable(Of Int32)
        Get
            Return Me._datacessazione
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("datacessazione")
            Me._datacessazione = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datacessazione")
        End Set
    End Property
    Private _datacessazione As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property motivocessa() As String
        Get
            Return Me._motivocessa
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("motivocessa")
            Me._motivocessa = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("motivocessa")
        End Set
    End Property
    Private _motivocessa As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property fontecessa() As String
        Get
            Return Me._fontecessa
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("fontecessa")
            Me._fontecessa = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fontecessa")
        End Set
    End Property
    Private _fontecessa As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property provvedimento() As String
        Get
            Return Me._provvedimento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("provvedimento")
            Me._provvedimento = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("provvedimento")
        End Set
    End Property
    Private _provvedimento As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property annoprovvedim() As String
        Get
            Return Me._annoprovvedim
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("annoprovvedim")
            Me._annoprovvedim = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("annoprovvedim")
        End Set
    End Property
    Private _annoprovvedim As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property codicefoglio() As Nullable(Of Int32)
        Get
            Return Me._codicefoglio
        End Get
        Set(ByVal value As Nullable(Of Int32))
            Me.ReportPropertyChanging("codicefoglio")
            Me._codicefoglio = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codicefoglio")
        End Set
    End Property
    ''' <summary>
    ''' Under binary serialization this Nullable field round-trips its missing state, so a NULL
    ''' comes back as Nothing, not 0.
    ''' </summary>
    Private _codicefoglio As Nullable(Of Int32)


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property codscdtek() As String
        Get
            Return Me._codscdtek
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codscdtek")
            Me._codscdtek = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codscdtek")
        End Set
    End Property
    Private _codscdtek As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property pianoterapia() As String
        Get
            Return Me._pianoterapia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("pianoterapia")
            Me._pianoterapia = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pianoterapia")
        End Set
    End Property
    Private _pianoterapia As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property dv() As String
        Get
            Return Me._dv
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dv")
            Me._dv = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dv")
        End Set
    End Property
    Private _dv As String


    <EdmScalarProperty(), _
     DataMember()> _
    Public Property mi() As String
        Get
            Return Me._mi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("mi")
            Me._mi = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mi")
        End Set
    End Property
    Private _mi As String


    ''' <summary>
    ''' Like every mapped property, this one has to stay in the class as long as the model lists the
    ''' column, because loading the metadata pairs each EdmScalarProperty with a model member and
    ''' fails on a mismatch.
    ''' </summary>
    <EdmScalarProperty(), _
     DataMember()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            ' Nothing and empty text are both accepted and stored as given; no trimming or padding
            ' is applied here, so values read back keep whatever spacing the store returns.
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region
End Class
