Option Strict On
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblAnagrafiche")>  _
<DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
Public Class dbDOGE_tblAnagrafiche
   Inherits EntityObject
   
   '''<summary>
   '''Create a new dbDOGE_tblAnagrafiche object.
   '''</summary>
   '''<param name="iDAssistito">Initial value of the IDAssistito property.</param>
   Public Shared Function CreatedbDOGE_tblAnagrafiche(ByVal iDAssistito As Integer) As dbDOGE_tblAnagrafiche
      Dim dbDOGE_tblAnagrafiche As dbDOGE_tblAnagrafiche = New dbDOGE_tblAnagrafiche()
      dbDOGE_tblAnagrafiche.IDAssistito = iDAssistito
      Return dbDOGE_tblAnagrafiche
   End Function
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
   <DataMemberAttribute()>  _
   Public Property IDAssistito() As Integer
      Get
         Return Me._IDAssistito
      End Get
      Set
         If (Me._IDAssistito <> value) Then
            Me.ReportPropertyChanging("IDAssistito")
            Me._IDAssistito = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("IDAssistito")
         End If
      End Set
   End Property
   Private _IDAssistito As Integer
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Cognome() As String
      Get
         Return Me._Cognome
      End Get
      Set
         Me.ReportPropertyChanging("Cognome")
         Me._Cognome = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("Cognome")
      End Set
   End Property
   Private _Cognome As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Nome() As String
      Get
         Return Me._Nome
      End Get
      Set
         Me.ReportPropertyChanging("Nome")
         Me._Nome = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("Nome")
      End Set
   End Property
   Private _Nome As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DataNascita() As String
      Get
         Return Me._DataNascita
      End Get
      Set
         Me.ReportPropertyChanging("DataNascita")
         Me._DataNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DataNascita")
      End Set
   End Property
   Private _DataNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Sesso() As String
      Get
         Return Me._Sesso
      End Get
      Set
         Me.ReportPropertyChanging("Sesso")
         Me._Sesso = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("Sesso")
      End Set
   End Property
   Private _Sesso As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceFiscale() As String
      Get
         Return Me._CodiceFiscale
      End Get
      Set
         Me.ReportPropertyChanging("CodiceFiscale")
         Me._CodiceFiscale = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceFiscale")
      End Set
   End Property
   Private _CodiceFiscale As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceSSN() As String
      Get
         Return Me._CodiceSSN
      End Get
      Set
         Me.ReportPropertyChanging("CodiceSSN")
         Me._CodiceSSN = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceSSN")
      End Set
   End Property
   Private _CodiceSSN As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceASLAssistenza() As String
      Get
         Return Me._CodiceASLAssistenza
      End Get
      Set
         Me.ReportPropertyChanging("CodiceASLAssistenza")
         Me._CodiceASLAssistenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceASLAssistenza")
      End Set
   End Property
   Private _CodiceASLAssistenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DescrizioneASLAssistenza() As String
      Get
         Return Me._DescrizioneASLAssistenza
      End Get
      Set
         Me.ReportPropertyChanging("DescrizioneASLAssistenza")
         Me._DescrizioneASLAssistenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DescrizioneASLAssistenza")
      End Set
   End Property
   Private _DescrizioneASLAssistenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceASLAppartenenza() As String
      Get
         Return Me._CodiceASLAppartenenza
      End Get
      Set
         Me.ReportPropertyChanging("CodiceASLAppartenenza")
         Me._CodiceASLAppartenenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceASLAppartenenza")
      End Set
   End Property
   Private _CodiceASLAppartenenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DescrizioneASLAppartenenza() As String
      Get
         Return Me._DescrizioneASLAppartenenza
      End Get
      Set
         Me.ReportPropertyChanging("DescrizioneASLAppartenenza")
         Me._DescrizioneASLAppartenenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DescrizioneASLAppartenenza")
      End Set
   End Property
   Private _DescrizioneASLAppartenenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceArchivioConsensoSole() As String
      Get
         Return Me._CodiceArchivioConsensoSole
      End Get
      Set
         Me.ReportPropertyChanging("CodiceArchivioConsensoSole")
         Me._CodiceArchivioConsensoSole = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceArchivioConsensoSole")
      End Set
   End Property
   Private _CodiceArchivioConsensoSole As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DescrizioneArchivioConsensoSole() As String
      Get
         Return Me._DescrizioneArchivioConsensoSole
      End Get
      Set
         Me.ReportPropertyChanging("DescrizioneArchivioConsensoSole")
         Me._DescrizioneArchivioConsensoSole = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DescrizioneArchivioConsensoSole")
      End Set
   End Property
   Private _DescrizioneArchivioConsensoSole As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property LuogoNascita() As String
      Get
         Return Me._LuogoNascita
      End Get
      Set
         Me.ReportPropertyChanging("LuogoNascita")
         Me._LuogoNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("LuogoNascita")
      End Set
   End Property
   Private _LuogoNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ProvinciaNascita() As String
      Get
         Return Me._ProvinciaNascita
      End Get
      Set
         Me.ReportPropertyChanging("ProvinciaNascita")
         Me._ProvinciaNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ProvinciaNascita")
      End Set
   End Property
   Private _ProvinciaNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CapNascita() As String
      Get
         Return Me._CapNascita
      End Get
      Set
         Me.ReportPropertyChanging("CapNascita")
         Me._CapNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CapNascita")
      End Set
   End Property
   Private _CapNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceLuogoNascita() As String
      Get
         Return Me._CodiceLuogoNascita
      End Get
      Set
         Me.ReportPropertyChanging("CodiceLuogoNascita")
         Me._CodiceLuogoNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceLuogoNascita")
      End Set
   End Property
   Private _CodiceLuogoNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceStatoNascita() As String
      Get
         Return Me._CodiceStatoNascita
      End Get
      Set
         Me.ReportPropertyChanging("CodiceStatoNascita")
         Me._CodiceStatoNascita = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceStatoNascita")
      End Set
   End Property
   Private _CodiceStatoNascita As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property IndirizzoResidenza() As String
      Get
         Return Me._IndirizzoResidenza
      End Get
      Set
         Me.ReportPropertyChanging("IndirizzoResidenza")
         Me._IndirizzoResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("IndirizzoResidenza")
      End Set
   End Property
   Private _IndirizzoResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ComuneResidenza() As String
      Get
         Return Me._ComuneResidenza
      End Get
      Set
         Me.ReportPropertyChanging("ComuneResidenza")
         Me._ComuneResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ComuneResidenza")
      End Set
   End Property
   Private _ComuneResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CapResidenza() As String
      Get
         Return Me._CapResidenza
      End Get
      Set
         Me.ReportPropertyChanging("CapResidenza")
         Me._CapResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CapResidenza")
      End Set
   End Property
   Private _CapResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ProvinciaResidenza() As String
      Get
         Return Me._ProvinciaResidenza
      End Get
      Set
         Me.ReportPropertyChanging("ProvinciaResidenza")
         Me._ProvinciaResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ProvinciaResidenza")
      End Set
   End Property
   Private _ProvinciaResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceStatoResidenza() As String
      Get
         Return Me._CodiceStatoResidenza
      End Get
      Set
         Me.ReportPropertyChanging("CodiceStatoResidenza")
         Me._CodiceStatoResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceStatoResidenza")
      End Set
   End Property
   Private _CodiceStatoResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceComuneResidenza() As String
      Get
         Return Me._CodiceComuneResidenza
      End Get
      Set
         Me.ReportPropertyChanging("CodiceComuneResidenza")
         Me._CodiceComuneResidenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceComuneResidenza")
      End Set
   End Property
   Private _CodiceComuneResidenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property IndirizzoDomicilio() As String
      Get
         Return Me._IndirizzoDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("IndirizzoDomicilio")
         Me._IndirizzoDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("IndirizzoDomicilio")
      End Set
   End Property
   Private _IndirizzoDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ComuneDomicilio() As String
      Get
         Return Me._ComuneDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("ComuneDomicilio")
         Me._ComuneDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ComuneDomicilio")
      End Set
   End Property
   Private _ComuneDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CapDomicilio() As String
      Get
         Return Me._CapDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("CapDomicilio")
         Me._CapDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CapDomicilio")
      End Set
   End Property
   Private _CapDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ProvinciaDomicilio() As String
      Get
         Return Me._ProvinciaDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("ProvinciaDomicilio")
         Me._ProvinciaDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ProvinciaDomicilio")
      End Set
   End Property
   Private _ProvinciaDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceStatoDomicilio() As String
      Get
         Return Me._CodiceStatoDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("CodiceStatoDomicilio")
         Me._CodiceStatoDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceStatoDomicilio")
      End Set
   End Property
   Private _CodiceStatoDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceComuneDomicilio() As String
      Get
         Return Me._CodiceComuneDomicilio
      End Get
      Set
         Me.ReportPropertyChanging("CodiceComuneDomicilio")
         Me._CodiceComuneDomicilio = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceComuneDomicilio")
      End Set
   End Property
   Private _CodiceComuneDomicilio As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Email() As String
      Get
         Return Me._Email
      End Get
      Set
         Me.ReportPropertyChanging("Email")
         Me._Email = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("Email")
      End Set
   End Property
   Private _Email As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property PrefissoInternazionaleTelefono() As String
      Get
         Return Me._PrefissoInternazionaleTelefono
      End Get
      Set
         Me.ReportPropertyChanging("PrefissoInternazionaleTelefono")
         Me._PrefissoInternazionaleTelefono = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("PrefissoInternazionaleTelefono")
      End Set
   End Property
   Private _PrefissoInternazionaleTelefono As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property NumeroTelefono() As String
      Get
         Return Me._NumeroTelefono
      End Get
      Set
         Me.ReportPropertyChanging("NumeroTelefono")
         Me._NumeroTelefono = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("NumeroTelefono")
      End Set
   End Property
   Private _NumeroTelefono As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CodiceCittadinanza() As String
      Get
         Return Me._CodiceCittadinanza
      End Get
      Set
         Me.ReportPropertyChanging("CodiceCittadinanza")
         Me._CodiceCittadinanza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CodiceCittadinanza")
      End Set
   End Property
   Private _CodiceCittadinanza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property StatoCittadinanza() As String
      Get
         Return Me._StatoCittadinanza
      End Get
      Set
         Me.ReportPropertyChanging("StatoCittadinanza")
         Me._StatoCittadinanza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("StatoCittadinanza")
      End Set
   End Property
   Private _StatoCittadinanza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CFMedico() As String
      Get
         Return Me._CFMedico
      End Get
      Set
         Me.ReportPropertyChanging("CFMedico")
         Me._CFMedico = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CFMedico")
      End Set
   End Property
   Private _CFMedico As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property CognomeMedico() As String
      Get
         Return Me._CognomeMedico
      End Get
      Set
         Me.ReportPropertyChanging("CognomeMedico")
         Me._CognomeMedico = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("CognomeMedico")
      End Set
   End Property
   Private _CognomeMedico As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property NomeMedico() As String
      Get
         Return Me._NomeMedico
      End Get
      Set
         Me.ReportPropertyChanging("NomeMedico")
         Me._NomeMedico = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("NomeMedico")
      End Set
   End Property
   Private _NomeMedico As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Esenzioni() As String
      Get
         Return Me._Esenzioni
      End Get
      Set
         Me.ReportPropertyChanging("Esenzioni")
         Me._Esenzioni = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("Esenzioni")
      End Set
   End Property
   Private _Esenzioni As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoTipoEvento() As String
      Get
         Return Me._ConsensoTipoEvento
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoTipoEvento")
         Me._ConsensoTipoEvento = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoTipoEvento")
      End Set
   End Property
   Private _ConsensoTipoEvento As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoRaccoltoDa() As String
      Get
         Return Me._ConsensoRaccoltoDa
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoRaccoltoDa")
         Me._ConsensoRaccoltoDa = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoRaccoltoDa")
      End Set
   End Property
   Private _ConsensoRaccoltoDa As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoDataRilascioNegazione() As String
      Get
         Return Me._ConsensoDataRilascioNegazione
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoDataRilascioNegazione")
         Me._ConsensoDataRilascioNegazione = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoDataRilascioNegazione")
      End Set
   End Property
   Private _ConsensoDataRilascioNegazione As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoDataRevocaScadenza() As String
      Get
         Return Me._ConsensoDataRevocaScadenza
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoDataRevocaScadenza")
         Me._ConsensoDataRevocaScadenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoDataRevocaScadenza")
      End Set
   End Property
   Private _ConsensoDataRevocaScadenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoCodiceLivello() As String
      Get
         Return Me._ConsensoCodiceLivello
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoCodiceLivello")
         Me._ConsensoCodiceLivello = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoCodiceLivello")
      End Set
   End Property
   Private _ConsensoCodiceLivello As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoDescrizioneLivelloConsenso() As String
      Get
         Return Me._ConsensoDescrizioneLivelloConsenso
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoDescrizioneLivelloConsenso")
         Me._ConsensoDescrizioneLivelloConsenso = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoDescrizioneLivelloConsenso")
      End Set
   End Property
   Private _ConsensoDescrizioneLivelloConsenso As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoDataOraUltimoEventoConsenso() As String
      Get
         Return Me._ConsensoDataOraUltimoEventoConsenso
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoDataOraUltimoEventoConsenso")
         Me._ConsensoDataOraUltimoEventoConsenso = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoDataOraUltimoEventoConsenso")
      End Set
   End Property
   Private _ConsensoDataOraUltimoEventoConsenso As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoNK1_13_XON1() As String
      Get
         Return Me._ConsensoNK1_13_XON1
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoNK1_13_XON1")
         Me._ConsensoNK1_13_XON1 = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoNK1_13_XON1")
      End Set
   End Property
   Private _ConsensoNK1_13_XON1 As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoNK1_13_XON3() As String
      Get
         Return Me._ConsensoNK1_13_XON3
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoNK1_13_XON3")
         Me._ConsensoNK1_13_XON3 = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoNK1_13_XON3")
      End Set
   End Property
   Private _ConsensoNK1_13_XON3 As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property ConsensoNK1_13_XON6_HD1() As String
      Get
         Return Me._ConsensoNK1_13_XON6_HD1
      End Get
      Set
         Me.ReportPropertyChanging("ConsensoNK1_13_XON6_HD1")
         Me._ConsensoNK1_13_XON6_HD1 = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("ConsensoNK1_13_XON6_HD1")
      End Set
   End Property
   Private _ConsensoNK1_13_XON6_HD1 As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DataInizioAssistenza() As String
      Get
         Return Me._DataInizioAssistenza
      End Get
      Set
         Me.ReportPropertyChanging("DataInizioAssistenza")
         Me._DataInizioAssistenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DataInizioAssistenza")
      End Set
   End Property
   Private _DataInizioAssistenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property DataFineAssistenza() As String
      Get
         Return Me._DataFineAssistenza
      End Get
      Set
         Me.ReportPropertyChanging("DataFineAssistenza")
         Me._DataFineAssistenza = StructuralObject.SetValidValue(value, true)
         Me.ReportPropertyChanged("DataFineAssistenza")
      End Set
   End Property
   Private _DataFineAssistenza As String
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property Processato() As System.Nullable(Of Byte)
      Get
         Return Me._Processato
      End Get
      Set
         Me.ReportPropertyChanging("Processato")
         Me._Processato = StructuralObject.SetValidValue(value)
         Me.ReportPropertyChanged("Processato")
      End Set
   End Property
   Private _Processato As System.Nullable(Of Byte)
   
   '''<summary>
   '''No Metadata Documentation available.
   '''</summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
   <DataMemberAttribute()>  _
   Public Property AnagraficaCriptata() As System.Nullable(Of Byte)
      Get
         Return Me._AnagraficaCriptata
      End Get
      Set
         Me.ReportPropertyChanging("AnagraficaCriptata")
         Me._AnagraficaCriptata = StructuralObject.SetValidValue(value)
         Me.ReportPropertyChanged("AnagraficaCriptata")
      End Set
   End Property
   Private _AnagraficaCriptata As System.Nullable(Of Byte)
   
End Class
