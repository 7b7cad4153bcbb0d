Option Strict On
Option Explicit On

Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc07"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ioarc07
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ioarc07 object.
    '''</summary>
    '''<param name="idassistito">Initial value of the idassistito property.</param>
    Public Shared Function Createioarc07(idassistito As Integer) As ioarc07
        Dim ioarc07 As New ioarc07()
        ioarc07.idassistito = idassistito
        Return ioarc07
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idassistito() As Integer
        Get
            Return Me._idassistito
        End Get
        Set
            If (Me._idassistito <> value) Then
                Me.ReportPropertyChanging("idassistito")
                Me._idassistito = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("idassistito")
            End If
        End Set
    End Property
    Private _idassistito As Integer
    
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
            Me.ReportPropertyChanging("cognome")
            Me._cognome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cognome")
        End Set
    End Property
    Private _cognome As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set
            Me.ReportPropertyChanging("nome")
            Me._nome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datanascita() As String
        Get
            Return Me._datanascita
        End Get
        Set
            Me.ReportPropertyChanging("datanascita")
            Me._datanascita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("datanascita")
        End Set
    End Property
    Private _datanascita As String
    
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
    Public Property codicefiscale() As String
        Get
            Return Me._codicefiscale
        End Get
        Set
            Me.ReportPropertyChanging("codicefiscale")
            Me._codicefiscale = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicefiscale")
        End Set
    End Property
    Private _codicefiscale As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicessn() As String
        Get
            Return Me._codicessn
        End Get
        Set
            Me.ReportPropertyChanging("codicessn")
            Me._codicessn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicessn")
        End Set
    End Property
    Private _codicessn As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codiceulsassistenza() As String
        Get
            Return Me._codiceulsassistenza
        End Get
        Set
            Me.ReportPropertyChanging("codiceulsassistenza")
            Me._codiceulsassistenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceulsassistenza")
        End Set
    End Property
    Private _codiceulsassistenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property descrizioneulsassist() As String
        Get
            Return Me._descrizioneulsassist
        End Get
        Set
            Me.ReportPropertyChanging("descrizioneulsassist")
            Me._descrizioneulsassist = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizioneulsassist")
        End Set
    End Property
    Private _descrizioneulsassist As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codiceulsappartenenz() As String
        Get
            Return Me._codiceulsappartenenz
        End Get
        Set
            Me.ReportPropertyChanging("codiceulsappartenenz")
            Me._codiceulsappartenenz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceulsappartenenz")
        End Set
    End Property
    Private _codiceulsappartenenz As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property descrizioneulsappart() As String
        Get
            Return Me._descrizioneulsappart
        End Get
        Set
            Me.ReportPropertyChanging("descrizioneulsappart")
            Me._descrizioneulsappart = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizioneulsappart")
        End Set
    End Property
    Private _descrizioneulsappart As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicearchivioconsen() As String
        Get
            Return Me._codicearchivioconsen
        End Get
        Set
            Me.ReportPropertyChanging("codicearchivioconsen")
            Me._codicearchivioconsen = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicearchivioconsen")
        End Set
    End Property
    Private _codicearchivioconsen As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property descrizionearchivioc() As String
        Get
            Return Me._descrizionearchivioc
        End Get
        Set
            Me.ReportPropertyChanging("descrizionearchivioc")
            Me._descrizionearchivioc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizionearchivioc")
        End Set
    End Property
    Private _descrizionearchivioc As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property luogonascita() As String
        Get
            Return Me._luogonascita
        End Get
        Set
            Me.ReportPropertyChanging("luogonascita")
            Me._luogonascita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("luogonascita")
        End Set
    End Property
    Private _luogonascita As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property provincianascita() As String
        Get
            Return Me._provincianascita
        End Get
        Set
            Me.ReportPropertyChanging("provincianascita")
            Me._provincianascita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("provincianascita")
        End Set
    End Property
    Private _provincianascita As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property capnascita() As String
        Get
            Return Me._capnascita
        End Get
        Set
            Me.ReportPropertyChanging("capnascita")
            Me._capnascita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("capnascita")
        End Set
    End Property
    Private _capnascita As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codiceluogonascita() As String
        Get
            Return Me._codiceluogonascita
        End Get
        Set
            Me.ReportPropertyChanging("codiceluogonascita")
            Me._codiceluogonascita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceluogonascita")
        End Set
    End Property
    Private _codiceluogonascita As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicestatonasita() As String
        Get
            Return Me._codicestatonasita
        End Get
        Set
            Me.ReportPropertyChanging("codicestatonasita")
            Me._codicestatonasita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicestatonasita")
        End Set
    End Property
    Private _codicestatonasita As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property indirizzoresidenza() As String
        Get
            Return Me._indirizzoresidenza
        End Get
        Set
            Me.ReportPropertyChanging("indirizzoresidenza")
            Me._indirizzoresidenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("indirizzoresidenza")
        End Set
    End Property
    Private _indirizzoresidenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property comuneresidenza() As String
        Get
            Return Me._comuneresidenza
        End Get
        Set
            Me.ReportPropertyChanging("comuneresidenza")
            Me._comuneresidenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("comuneresidenza")
        End Set
    End Property
    Private _comuneresidenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property capresidenza() As String
        Get
            Return Me._capresidenza
        End Get
        Set
            Me.ReportPropertyChanging("capresidenza")
            Me._capresidenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("capresidenza")
        End Set
    End Property
    Private _capresidenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property provinciaresidenza() As String
        Get
            Return Me._provinciaresidenza
        End Get
        Set
            Me.ReportPropertyChanging("provinciaresidenza")
            Me._provinciaresidenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("provinciaresidenza")
        End Set
    End Property
    Private _provinciaresidenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicecomuneresidenz() As String
        Get
            Return Me._codicecomuneresidenz
        End Get
        Set
            Me.ReportPropertyChanging("codicecomuneresidenz")
            Me._codicecomuneresidenz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicecomuneresidenz")
        End Set
    End Property
    Private _codicecomuneresidenz As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicestatoresidenza() As String
        Get
            Return Me._codicestatoresidenza
        End Get
        Set
            Me.ReportPropertyChanging("codicestatoresidenza")
            Me._codicestatoresidenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicestatoresidenza")
        End Set
    End Property
    Private _codicestatoresidenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property indirizzodomicilio() As String
        Get
            Return Me._indirizzodomicilio
        End Get
        Set
            Me.ReportPropertyChanging("indirizzodomicilio")
            Me._indirizzodomicilio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("indirizzodomicilio")
        End Set
    End Property
    Private _indirizzodomicilio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property comunedomicilio() As String
        Get
            Return Me._comunedomicilio
        End Get
        Set
            Me.ReportPropertyChanging("comunedomicilio")
            Me._comunedomicilio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("comunedomicilio")
        End Set
    End Property
    Private _comunedomicilio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property capdomicilio() As String
        Get
            Return Me._capdomicilio
        End Get
        Set
            Me.ReportPropertyChanging("capdomicilio")
            Me._capdomicilio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("capdomicilio")
        End Set
    End Property
    Private _capdomicilio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property provinciadomicilio() As String
        Get
            Return Me._provinciadomicilio
        End Get
        Set
            Me.ReportPropertyChanging("provinciadomicilio")
            Me._provinciadomicilio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("provinciadomicilio")
        End Set
    End Property
    Private _provinciadomicilio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicecomunedomicili() As String
        Get
            Return Me._codicecomunedomicili
        End Get
        Set
            Me.ReportPropertyChanging("codicecomunedomicili")
            Me._codicecomunedomicili = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicecomunedomicili")
        End Set
    End Property
    Private _codicecomunedomicili As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicestatodomicilio() As String
        Get
            Return Me._codicestatodomicilio
        End Get
        Set
            Me.ReportPropertyChanging("codicestatodomicilio")
            Me._codicestatodomicilio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicestatodomicilio")
        End Set
    End Property
    Private _codicestatodomicilio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property email() As String
        Get
            Return Me._email
        End Get
        Set
            Me.ReportPropertyChanging("email")
            Me._email = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("email")
        End Set
    End Property
    Private _email As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property previssointtelefono() As String
        Get
            Return Me._previssointtelefono
        End Get
        Set
            Me.ReportPropertyChanging("previssointtelefono")
            Me._previssointtelefono = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("previssointtelefono")
        End Set
    End Property
    Private _previssointtelefono As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property numerotelefono() As String
        Get
            Return Me._numerotelefono
        End Get
        Set
            Me.ReportPropertyChanging("numerotelefono")
            Me._numerotelefono = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("numerotelefono")
        End Set
    End Property
    Private _numerotelefono As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codicecittadinanza() As String
        Get
            Return Me._codicecittadinanza
        End Get
        Set
            Me.ReportPropertyChanging("codicecittadinanza")
            Me._codicecittadinanza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codicecittadinanza")
        End Set
    End Property
    Private _codicecittadinanza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property statocittadinanza() As String
        Get
            Return Me._statocittadinanza
        End Get
        Set
            Me.ReportPropertyChanging("statocittadinanza")
            Me._statocittadinanza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("statocittadinanza")
        End Set
    End Property
    Private _statocittadinanza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cfmedico() As String
        Get
            Return Me._cfmedico
        End Get
        Set
            Me.ReportPropertyChanging("cfmedico")
            Me._cfmedico = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cfmedico")
        End Set
    End Property
    Private _cfmedico As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cognomemedico() As String
        Get
            Return Me._cognomemedico
        End Get
        Set
            Me.ReportPropertyChanging("cognomemedico")
            Me._cognomemedico = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cognomemedico")
        End Set
    End Property
    Private _cognomemedico As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomemedico() As String
        Get
            Return Me._nomemedico
        End Get
        Set
            Me.ReportPropertyChanging("nomemedico")
            Me._nomemedico = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nomemedico")
        End Set
    End Property
    Private _nomemedico As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property distrettomedico() As String
        Get
            Return Me._distrettomedico
        End Get
        Set
            Me.ReportPropertyChanging("distrettomedico")
            Me._distrettomedico = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("distrettomedico")
        End Set
    End Property
    Private _distrettomedico As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datainizioassistenza() As String
        Get
            Return Me._datainizioassistenza
        End Get
        Set
            Me.ReportPropertyChanging("datainizioassistenza")
            Me._datainizioassistenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("datainizioassistenza")
        End Set
    End Property
    Private _datainizioassistenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datafineassistenza() As String
        Get
            Return Me._datafineassistenza
        End Get
        Set
            Me.ReportPropertyChanging("datafineassistenza")
            Me._datafineassistenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("datafineassistenza")
        End Set
    End Property
    Private _datafineassistenza As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codiceultimanotifica() As String
        Get
            Return Me._codiceultimanotifica
        End Get
        Set
            Me.ReportPropertyChanging("codiceultimanotifica")
            Me._codiceultimanotifica = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceultimanotifica")
        End Set
    End Property
    Private _codiceultimanotifica As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dataultimoaggiorname() As String
        Get
            Return Me._dataultimoaggiorname
        End Get
        Set
            Me.ReportPropertyChanging("dataultimoaggiorname")
            Me._dataultimoaggiorname = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dataultimoaggiorname")
        End Set
    End Property
    Private _dataultimoaggiorname As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set
            Me.ReportPropertyChanging("status")
            Me._status = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property consentiinvioricette() As String
        Get
            Return Me._consentiinvioricette
        End Get
        Set
            Me.ReportPropertyChanging("consentiinvioricette")
            Me._consentiinvioricette = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("consentiinvioricette")
        End Set
    End Property
    Private _consentiinvioricette As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property consentiricezioneref() As String
        Get
            Return Me._consentiricezioneref
        End Get
        Set
            Me.ReportPropertyChanging("consentiricezioneref")
            Me._consentiricezioneref = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("consentiricezioneref")
        End Set
    End Property
    Private _consentiricezioneref As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property anagraficacriptata() As String
        Get
            Return Me._anagraficacriptata
        End Get
        Set
            Me.ReportPropertyChanging("anagraficacriptata")
            Me._anagraficacriptata = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("anagraficacriptata")
        End Set
    End Property
    Private _anagraficacriptata As String
    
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
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    
    #End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="jornal"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class jornal
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new jornal object.
    '''</summary>
    '''<param name="kl_dataora">Initial value of the kl_dataora property.</param>
    Public Shared Function Createjornal(kl_dataora As Double) As jornal
        Dim jornal As New jornal()
        jornal.kl_dataora = kl_dataora
        Return jornal
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property kc_gruppo() As String
        Get
            Return Me._kc_gruppo
        End Get
        Set
            Me.ReportPropertyChanging("kc_gruppo")
            Me._kc_gruppo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("kc_gruppo")
        End Set
    End Property
    Private _kc_gruppo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property kc_computer() As String
        Get
            Return Me._kc_computer
        End Get
        Set
            Me.ReportPropertyChanging("kc_computer")
            Me._kc_computer = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("kc_computer")
        End Set
    End Property
    Private _kc_computer As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property kl_dataora() As Double
        Get
            Return Me._kl_dataora
        End Get
        Set
            If (Me._kl_dataora <> value) Then
                Me.ReportPropertyChanging("kl_dataora")
                Me._kl_dataora = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("kl_dataora")
            End If
        End Set
    End Property
    Private _kl_dataora As Double
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property kl_operazione() As String
        Get
            Return Me._kl_operazione
        End Get
        Set
            Me.ReportPropertyChanging("kl_operazione")
            Me._kl_operazione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("kl_operazione")
        End Set
    End Property
    Private _kl_operazione As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property kl_archivio() As String
        Get
            Return Me._kl_archivio
        End Get
        Set
            Me.ReportPropertyChanging("kl_archivio")
            Me._kl_archivio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("kl_archivio")
        End Set
    End Property
    Private _kl_archivio As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property rc_gruppo() As String
        Get
            Return Me._rc_gruppo
        End Get
        Set
            Me.ReportPropertyChanging("rc_gruppo")
            Me._rc_gruppo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("rc_gruppo")
        End Set
    End Property
    Private _rc_gruppo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property rc_computer() As String
        Get
            Return Me._rc_computer
        End Get
        Set
            Me.ReportPropertyChanging("rc_computer")
            Me._rc_computer = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("rc_computer")
        End Set
    End Property
    Private _rc_computer As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property rc_utente() As String
        Get
            Return Me._rc_utente
        End Get
        Set
            Me.ReportPropertyChanging("rc_utente")
            Me._rc_utente = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("rc_utente")
        End Set
    End Property
    Private _rc_utente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property log_computer() As String
        Get
            Return Me._log_computer
        End Get
        Set
            Me.ReportPropertyChanging("log_computer")
            Me._log_computer = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("log_computer")
        End Set
    End Property
    Private _log_computer As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property log_filler() As String
        Get
            Return Me._log_filler
        End Get
        Set
            Me.ReportPropertyChanging("log_filler")
            Me._log_filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("log_filler")
        End Set
    End Property
    Private _log_filler As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property des() As String
        Get
            Return Me._des
        End Get
        Set
            Me.ReportPropertyChanging("des")
            Me._des = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("des")
        End Set
    End Property
    Private _des As String
    
    #End Region

End Class
