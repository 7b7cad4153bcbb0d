Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="GarrinixIni"),  _
 System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class GarrinixIni
    Inherits EntityObject
    
    '''<summary>
    ''' Create a new GarrinixIni object.
    '''</summary>
    '''<param name="key">Initial value of the key property.</param>
    Public Shared Function CreateGarrinixIni(key As Short) As GarrinixIni
        Dim ini As New GarrinixIni()
        ini.key = key
        Return ini
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property key() As Short
        Get
            Return Me._key
        End Get
        Set
            If (Me._key <> value) Then
                Me.ReportPropertyChanging("key")
                Me._key = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("key")
            End If
        End Set
    End Property
    Private _key As Short
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property albo() As String
        Get
            Return Me._albo
        End Get
        Set
            Me.ReportPropertyChanging("albo")
            Me._albo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("albo")
        End Set
    End Property
    Private _albo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tckGravRA() As String
        Get
            Return Me._tckGravRA
        End Get
        Set
            Me.ReportPropertyChanging("tckGravRA")
            Me._tckGravRA = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tckGravRA")
        End Set
    End Property
    Private _tckGravRA As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property buco() As String
        Get
            Return Me._buco
        End Get
        Set
            Me.ReportPropertyChanging("buco")
            Me._buco = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("buco")
        End Set
    End Property
    Private _buco As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property intestazione() As String
        Get
            Return Me._intestazione
        End Get
        Set
            Me.ReportPropertyChanging("intestazione")
            Me._intestazione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("intestazione")
        End Set
    End Property
    Private _intestazione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property via() As String
        Get
            Return Me._via
        End Get
        Set
            Me.ReportPropertyChanging("via")
            Me._via = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("via")
        End Set
    End Property
    Private _via As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cap() As String
        Get
            Return Me._cap
        End Get
        Set
            Me.ReportPropertyChanging("cap")
            Me._cap = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cap")
        End Set
    End Property
    Private _cap As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pv() As String
        Get
            Return Me._pv
        End Get
        Set
            Me.ReportPropertyChanging("pv")
            Me._pv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pv")
        End Set
    End Property
    Private _pv As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codifis() As String
        Get
            Return Me._codifis
        End Get
        Set
            Me.ReportPropertyChanging("codifis")
            Me._codifis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codifis")
        End Set
    End Property
    Private _codifis As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pi() As String
        Get
            Return Me._pi
        End Get
        Set
            Me.ReportPropertyChanging("pi")
            Me._pi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pi")
        End Set
    End Property
    Private _pi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property via1() As String
        Get
            Return Me._via1
        End Get
        Set
            Me.ReportPropertyChanging("via1")
            Me._via1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("via1")
        End Set
    End Property
    Private _via1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property citta1() As String
        Get
            Return Me._citta1
        End Get
        Set
            Me.ReportPropertyChanging("citta1")
            Me._citta1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("citta1")
        End Set
    End Property
    Private _citta1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cap1() As String
        Get
            Return Me._cap1
        End Get
        Set
            Me.ReportPropertyChanging("cap1")
            Me._cap1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cap1")
        End Set
    End Property
    Private _cap1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pv1() As String
        Get
            Return Me._pv1
        End Get
        Set
            Me.ReportPropertyChanging("pv1")
            Me._pv1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pv1")
        End Set
    End Property
    Private _pv1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property via2() As String
        Get
            Return Me._via2
        End Get
        Set
            Me.ReportPropertyChanging("via2")
            Me._via2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("via2")
        End Set
    End Property
    Private _via2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property citta2() As String
        Get
            Return Me._citta2
        End Get
        Set
            Me.ReportPropertyChanging("citta2")
            Me._citta2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("citta2")
        End Set
    End Property
    Private _citta2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cap2() As String
        Get
            Return Me._cap2
        End Get
        Set
            Me.ReportPropertyChanging("cap2")
            Me._cap2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cap2")
        End Set
    End Property
    Private _cap2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pv2() As String
        Get
            Return Me._pv2
        End Get
        Set
            Me.ReportPropertyChanging("pv2")
            Me._pv2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pv2")
        End Set
    End Property
    Private _pv2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tel2() As String
        Get
            Return Me._tel2
        End Get
        Set
            Me.ReportPropertyChanging("tel2")
            Me._tel2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tel2")
        End Set
    End Property
    Private _tel2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property via3() As String
        Get
            Return Me._via3
        End Get
        Set
            Me.ReportPropertyChanging("via3")
            Me._via3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("via3")
        End Set
    End Property
    Private _via3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property citta3() As String
        Get
            Return Me._citta3
        End Get
        Set
            Me.ReportPropertyChanging("citta3")
            Me._citta3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("citta3")
        End Set
    End Property
    Private _citta3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cap3() As String
        Get
            Return Me._cap3
        End Get
        Set
            Me.ReportPropertyChanging("cap3")
            Me._cap3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cap3")
        End Set
    End Property
    Private _cap3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pv3() As String
        Get
            Return Me._pv3
        End Get
        Set
            Me.ReportPropertyChanging("pv3")
            Me._pv3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pv3")
        End Set
    End Property
    Private _pv3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tel3() As String
        Get
            Return Me._tel3
        End Get
        Set
            Me.ReportPropertyChanging("tel3")
            Me._tel3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tel3")
        End Set
    End Property
    Private _tel3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property maxnumeslab() As System.Nullable(Of Short)
        Get
            Return Me._maxnumeslab
        End Get
        Set
            Me.ReportPropertyChanging("maxnumeslab")
            Me._maxnumeslab = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("maxnumeslab")
        End Set
    End Property
    Private _maxnumeslab As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property maxnumAccDia() As System.Nullable(Of Short)
        Get
            Return Me._maxnumAccDia
        End Get
        Set
            Me.ReportPropertyChanging("maxnumAccDia")
            Me._maxnumAccDia = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("maxnumAccDia")
        End Set
    End Property
    Private _maxnumAccDia As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxNumSpeFarm() As System.Nullable(Of Short)
        Get
            Return Me._MaxNumSpeFarm
        End Get
        Set
            Me.ReportPropertyChanging("MaxNumSpeFarm")
            Me._MaxNumSpeFarm = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("MaxNumSpeFarm")
        End Set
    End Property
    Private _MaxNumSpeFarm As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxNumAntibiotici() As System.Nullable(Of Short)
        Get
            Return Me._MaxNumAntibiotici
        End Get
        Set
            Me.ReportPropertyChanging("MaxNumAntibiotici")
            Me._MaxNumAntibiotici = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("MaxNumAntibiotici")
        End Set
    End Property
    Private _MaxNumAntibiotici As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxNUmVSpec() As System.Nullable(Of Short)
        Get
            Return Me._MaxNUmVSpec
        End Get
        Set
            Me.ReportPropertyChanging("MaxNUmVSpec")
            Me._MaxNUmVSpec = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("MaxNUmVSpec")
        End Set
    End Property
    Private _MaxNUmVSpec As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Sfondo() As String
        Get
            Return Me._Sfondo
        End Get
        Set
            Me.ReportPropertyChanging("Sfondo")
            Me._Sfondo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Sfondo")
        End Set
    End Property
    Private _Sfondo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FasciaC() As String
        Get
            Return Me._FasciaC
        End Get
        Set
            Me.ReportPropertyChanging("FasciaC")
            Me._FasciaC = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("FasciaC")
        End Set
    End Property
    Private _FasciaC As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Ricetta() As String
        Get
            Return Me._Ricetta
        End Get
        Set
            Me.ReportPropertyChanging("Ricetta")
            Me._Ricetta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Ricetta")
        End Set
    End Property
    Private _Ricetta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RichiedeDia() As String
        Get
            Return Me._RichiedeDia
        End Get
        Set
            Me.ReportPropertyChanging("RichiedeDia")
            Me._RichiedeDia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("RichiedeDia")
        End Set
    End Property
    Private _RichiedeDia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrintDia() As String
        Get
            Return Me._PrintDia
        End Get
        Set
            Me.ReportPropertyChanging("PrintDia")
            Me._PrintDia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("PrintDia")
        End Set
    End Property
    Private _PrintDia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RegioneULSS() As String
        Get
            Return Me._RegioneULSS
        End Get
        Set
            Me.ReportPropertyChanging("RegioneULSS")
            Me._RegioneULSS = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("RegioneULSS")
        End Set
    End Property
    Private _RegioneULSS As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ProvULSS() As String
        Get
            Return Me._ProvULSS
        End Get
        Set
            Me.ReportPropertyChanging("ProvULSS")
            Me._ProvULSS = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ProvULSS")
        End Set
    End Property
    Private _ProvULSS As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NULSS() As String
        Get
            Return Me._NULSS
        End Get
        Set
            Me.ReportPropertyChanging("NULSS")
            Me._NULSS = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("NULSS")
        End Set
    End Property
    Private _NULSS As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Posologia() As String
        Get
            Return Me._Posologia
        End Get
        Set
            Me.ReportPropertyChanging("Posologia")
            Me._Posologia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Posologia")
        End Set
    End Property
    Private _Posologia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxFarmPat() As String
        Get
            Return Me._MaxFarmPat
        End Get
        Set
            Me.ReportPropertyChanging("MaxFarmPat")
            Me._MaxFarmPat = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("MaxFarmPat")
        End Set
    End Property
    Private _MaxFarmPat As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Eta1() As String
        Get
            Return Me._Eta1
        End Get
        Set
            Me.ReportPropertyChanging("Eta1")
            Me._Eta1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Eta1")
        End Set
    End Property
    Private _Eta1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Eta2() As String
        Get
            Return Me._Eta2
        End Get
        Set
            Me.ReportPropertyChanging("Eta2")
            Me._Eta2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Eta2")
        End Set
    End Property
    Private _Eta2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Stampante() As String
        Get
            Return Me._Stampante
        End Get
        Set
            Me.ReportPropertyChanging("Stampante")
            Me._Stampante = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Stampante")
        End Set
    End Property
    Private _Stampante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DataAgg() As System.Nullable(Of Integer)
        Get
            Return Me._DataAgg
        End Get
        Set
            Me.ReportPropertyChanging("DataAgg")
            Me._DataAgg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataAgg")
        End Set
    End Property
    Private _DataAgg As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DataAggFarm() As System.Nullable(Of Integer)
        Get
            Return Me._DataAggFarm
        End Get
        Set
            Me.ReportPropertyChanging("DataAggFarm")
            Me._DataAggFarm = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataAggFarm")
        End Set
    End Property
    Private _DataAggFarm As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TabellaFarmaci() As String
        Get
            Return Me._TabellaFarmaci
        End Get
        Set
            Me.ReportPropertyChanging("TabellaFarmaci")
            Me._TabellaFarmaci = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("TabellaFarmaci")
        End Set
    End Property
    Private _TabellaFarmaci As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MaxNumSedute() As System.Nullable(Of Integer)
        Get
            Return Me._MaxNumSedute
        End Get
        Set
            Me.ReportPropertyChanging("MaxNumSedute")
            Me._MaxNumSedute = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("MaxNumSedute")
        End Set
    End Property
    Private _MaxNumSedute As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Release() As String
        Get
            Return Me._Release
        End Get
        Set
            Me.ReportPropertyChanging("Release")
            Me._Release = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Release")
        End Set
    End Property
    Private _Release As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SN() As String
        Get
            Return Me._SN
        End Get
        Set
            Me.ReportPropertyChanging("SN")
            Me._SN = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("SN")
        End Set
    End Property
    Private _SN As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property passwd_amm() As String
        Get
            Return Me._passwd_amm
        End Get
        Set
            Me.ReportPropertyChanging("passwd_amm")
            Me._passwd_amm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("passwd_amm")
        End Set
    End Property
    Private _passwd_amm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property stampacodfis() As String
        Get
            Return Me._stampacodfis
        End Get
        Set
            Me.ReportPropertyChanging("stampacodfis")
            Me._stampacodfis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stampacodfis")
        End Set
    End Property
    Private _stampacodfis As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property GestioneAssociata() As String
        Get
            Return Me._GestioneAssociata
        End Get
        Set
            Me.ReportPropertyChanging("GestioneAssociata")
            Me._GestioneAssociata = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("GestioneAssociata")
        End Set
    End Property
    Private _GestioneAssociata As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property GestioneTicket() As String
        Get
            Return Me._GestioneTicket
        End Get
        Set
            Me.ReportPropertyChanging("GestioneTicket")
            Me._GestioneTicket = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("GestioneTicket")
        End Set
    End Property
    Private _GestioneTicket As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodReg() As String
        Get
            Return Me._CodReg
        End Get
        Set
            Me.ReportPropertyChanging("CodReg")
            Me._CodReg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CodReg")
        End Set
    End Property
    Private _CodReg As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Buff_ut() As String
        Get
            Return Me._Buff_ut
        End Get
        Set
            Me.ReportPropertyChanging("Buff_ut")
            Me._Buff_ut = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Buff_ut")
        End Set
    End Property
    Private _Buff_ut As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Passwd_ut() As String
        Get
            Return Me._Passwd_ut
        End Get
        Set
            Me.ReportPropertyChanging("Passwd_ut")
            Me._Passwd_ut = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Passwd_ut")
        End Set
    End Property
    Private _Passwd_ut As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Dir1() As String
        Get
            Return Me._Dir1
        End Get
        Set
            Me.ReportPropertyChanging("Dir1")
            Me._Dir1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Dir1")
        End Set
    End Property
    Private _Dir1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Flags() As String
        Get
            Return Me._Flags
        End Get
        Set
            Me.ReportPropertyChanging("Flags")
            Me._Flags = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Flags")
        End Set
    End Property
    Private _Flags As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property h() As System.Nullable(Of Short)
        Get
            Return Me._h
        End Get
        Set
            Me.ReportPropertyChanging("h")
            Me._h = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("h")
        End Set
    End Property
    Private _h As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property w() As System.Nullable(Of Short)
        Get
            Return Me._w
        End Get
        Set
            Me.ReportPropertyChanging("w")
            Me._w = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("w")
        End Set
    End Property
    Private _w As System.Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ma() As String
        Get
            Return Me._ma
        End Get
        Set
            Me.ReportPropertyChanging("ma")
            Me._ma = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ma")
        End Set
    End Property
    Private _ma As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property mb() As String
        Get
            Return Me._mb
        End Get
        Set
            Me.ReportPropertyChanging("mb")
            Me._mb = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("mb")
        End Set
    End Property
    Private _mb As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ms() As String
        Get
            Return Me._ms
        End Get
        Set
            Me.ReportPropertyChanging("ms")
            Me._ms = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ms")
        End Set
    End Property
    Private _ms As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property md() As String
        Get
            Return Me._md
        End Get
        Set
            Me.ReportPropertyChanging("md")
            Me._md = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("md")
        End Set
    End Property
    Private _md As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property font() As String
        Get
            Return Me._font
        End Get
        Set
            Me.ReportPropertyChanging("font")
            Me._font = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("font")
        End Set
    End Property
    Private _font As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dim1() As String
        Get
            Return Me._dim1
        End Get
        Set
            Me.ReportPropertyChanging("dim1")
            Me._dim1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dim1")
        End Set
    End Property
    Private _dim1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property attrib1() As String
        Get
            Return Me._attrib1
        End Get
        Set
            Me.ReportPropertyChanging("attrib1")
            Me._attrib1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("attrib1")
        End Set
    End Property
    Private _attrib1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dim2() As String
        Get
            Return Me._dim2
        End Get
        Set
            Me.ReportPropertyChanging("dim2")
            Me._dim2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dim2")
        End Set
    End Property
    Private _dim2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property attrib2() As String
        Get
            Return Me._attrib2
        End Get
        Set
            Me.ReportPropertyChanging("attrib2")
            Me._attrib2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("attrib2")
        End Set
    End Property
    Private _attrib2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dim3() As String
        Get
            Return Me._dim3
        End Get
        Set
            Me.ReportPropertyChanging("dim3")
            Me._dim3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dim3")
        End Set
    End Property
    Private _dim3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property attrib3() As String
        Get
            Return Me._attrib3
        End Get
        Set
            Me.ReportPropertyChanging("attrib3")
            Me._attrib3 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("attrib3")
        End Set
    End Property
    Private _attrib3 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property nomestampante() As String
        Get
            Return Me._nomestampante
        End Get
        Set
            Me.ReportPropertyChanging("nomestampante")
            Me._nomestampante = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nomestampante")
        End Set
    End Property
    Private _nomestampante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property finestraInizio() As String
        Get
            Return Me._finestraInizio
        End Get
        Set
            Me.ReportPropertyChanging("finestraInizio")
            Me._finestraInizio = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("finestraInizio")
        End Set
    End Property
    Private _finestraInizio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property biffaRA() As String
        Get
            Return Me._biffaRA
        End Get
        Set
            Me.ReportPropertyChanging("biffaRA")
            Me._biffaRA = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("biffaRA")
        End Set
    End Property
    Private _biffaRA As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property classeFinRicetta() As String
        Get
            Return Me._classeFinRicetta
        End Get
        Set
            Me.ReportPropertyChanging("classeFinRicetta")
            Me._classeFinRicetta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("classeFinRicetta")
        End Set
    End Property
    Private _classeFinRicetta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usaFormalismi() As String
        Get
            Return Me._usaFormalismi
        End Get
        Set
            Me.ReportPropertyChanging("usaFormalismi")
            Me._usaFormalismi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("usaFormalismi")
        End Set
    End Property
    Private _usaFormalismi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property nonBiffare() As String
        Get
            Return Me._nonBiffare
        End Get
        Set
            Me.ReportPropertyChanging("nonBiffare")
            Me._nonBiffare = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nonBiffare")
        End Set
    End Property
    Private _nonBiffare As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property franchigia() As System.Nullable(Of Integer)
        Get
            Return Me._franchigia
        End Get
        Set
            Me.ReportPropertyChanging("franchigia")
            Me._franchigia = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("franchigia")
        End Set
    End Property
    Private _franchigia As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
End Class
