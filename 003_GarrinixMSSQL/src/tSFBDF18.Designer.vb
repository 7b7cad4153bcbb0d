Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

#Region "Entità"

<Serializable(), _
 DataContract(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF18")> _
Public Class tSFBDF18
    Inherits EntityObject
#Region "Factory Method"
    
    ''' <summary>
    ''' Creare un nuovo oggetto tSFBDF18.
    ''' </summary>
    ''' <param name="keyfarm">Valore iniziale della proprietà keyfarm.</param>
    Public Shared Function CreatetSFBDF18(ByVal keyfarm As Int32) As tSFBDF18
        Dim tSFBDF18 As New tSFBDF18()
        tSFBDF18.keyfarm = keyfarm
        Return tSFBDF18
    End Function
    #End Region
    #Region "Proprietà scalari"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property keyfarm() As Int32
        Get
            Return Me._keyfarm
        End Get
        Set
            If (Me._keyfarm <> value) Then
                Me.ReportPropertyChanging("keyfarm")
                Me._keyfarm = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    Private _keyfarm As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property minsan() As String
        Get
            Return Me._minsan
        End Get
        Set
            Me.ReportPropertyChanging("minsan")
            Me._minsan = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("minsan")
        End Set
    End Property
    Private _minsan As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property nomecomm() As String
        Get
            Return Me._nomecomm
        End Get
        Set
            Me.ReportPropertyChanging("nomecomm")
            Me._nomecomm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nomecomm")
        End Set
    End Property
    Private _nomecomm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property formafarm() As String
        Get
            Return Me._formafarm
        End Get
        Set
            Me.ReportPropertyChanging("formafarm")
            Me._formafarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("formafarm")
        End Set
    End Property
    Private _formafarm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property casafarm() As String
        Get
            Return Me._casafarm
        End Get
        Set
            Me.ReportPropertyChanging("casafarm")
            Me._casafarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("casafarm")
        End Set
    End Property
    Private _casafarm As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Int32)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property cvaluta() As String
        Get
            Return Me._cvaluta
        End Get
        Set
            Me.ReportPropertyChanging("cvaluta")
            Me._cvaluta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cvaluta")
        End Set
    End Property
    Private _cvaluta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property prezzo() As Nullable(Of Int32)
        Get
            Return Me._prezzo
        End Get
        Set
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property ticket() As Nullable(Of Int32)
        Get
            Return Me._ticket
        End Get
        Set
            Me.ReportPropertyChanging("ticket")
            Me._ticket = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property rimborso() As Nullable(Of Int32)
        Get
            Return Me._rimborso
        End Get
        Set
            Me.ReportPropertyChanging("rimborso")
            Me._rimborso = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rimborso")
        End Set
    End Property
    Private _rimborso As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property caurimborso() As String
        Get
            Return Me._caurimborso
        End Get
        Set
            Me.ReportPropertyChanging("caurimborso")
            Me._caurimborso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("caurimborso")
        End Set
    End Property
    Private _caurimborso As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property finerimborso() As String
        Get
            Return Me._finerimborso
        End Get
        Set
            Me.ReportPropertyChanging("finerimborso")
            Me._finerimborso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("finerimborso")
        End Set
    End Property
    Private _finerimborso As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property prescrivibile() As String
        Get
            Return Me._prescrivibile
        End Get
        Set
            Me.ReportPropertyChanging("prescrivibile")
            Me._prescrivibile = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property tiporicetta() As String
        Get
            Return Me._tiporicetta
        End Get
        Set
            Me.ReportPropertyChanging("tiporicetta")
            Me._tiporicetta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property stupefacente() As String
        Get
            Return Me._stupefacente
        End Get
        Set
            Me.ReportPropertyChanging("stupefacente")
            Me._stupefacente = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stupefacente")
        End Set
    End Property
    Private _stupefacente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property doping() As String
        Get
            Return Me._doping
        End Get
        Set
            Me.ReportPropertyChanging("doping")
            Me._doping = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("doping")
        End Set
    End Property
    Private _doping As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property reddito() As String
        Get
            Return Me._reddito
        End Get
        Set
            Me.ReportPropertyChanging("reddito")
            Me._reddito = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("reddito")
        End Set
    End Property
    Private _reddito As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property classessn() As String
        Get
            Return Me._classessn
        End Get
        Set
            Me.ReportPropertyChanging("classessn")
            Me._classessn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("classessn")
        End Set
    End Property
    Private _classessn As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property notassn() As String
        Get
            Return Me._notassn
        End Get
        Set
            Me.ReportPropertyChanging("notassn")
            Me._notassn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("notassn")
        End Set
    End Property
    Private _notassn As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer01() As Nullable(Of Short)
        Get
            Return Me._esbuffer01
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer01")
            Me._esbuffer01 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer01")
        End Set
    End Property
    Private _esbuffer01 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer02() As Nullable(Of Short)
        Get
            Return Me._esbuffer02
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer02")
            Me._esbuffer02 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer02")
        End Set
    End Property
    Private _esbuffer02 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer03() As Nullable(Of Short)
        Get
            Return Me._esbuffer03
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer03")
            Me._esbuffer03 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer03")
        End Set
    End Property
    Private _esbuffer03 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer04() As Nullable(Of Short)
        Get
            Return Me._esbuffer04
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer04")
            Me._esbuffer04 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer04")
        End Set
    End Property
    Private _esbuffer04 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer05() As Nullable(Of Short)
        Get
            Return Me._esbuffer05
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer05")
            Me._esbuffer05 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer05")
        End Set
    End Property
    Private _esbuffer05 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer06() As Nullable(Of Short)
        Get
            Return Me._esbuffer06
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer06")
            Me._esbuffer06 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer06")
        End Set
    End Property
    Private _esbuffer06 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer07() As Nullable(Of Short)
        Get
            Return Me._esbuffer07
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer07")
            Me._esbuffer07 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer07")
        End Set
    End Property
    Private _esbuffer07 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer08() As Nullable(Of Short)
        Get
            Return Me._esbuffer08
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer08")
            Me._esbuffer08 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer08")
        End Set
    End Property
    Private _esbuffer08 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer09() As Nullable(Of Short)
        Get
            Return Me._esbuffer09
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer09")
            Me._esbuffer09 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer09")
        End Set
    End Property
    Private _esbuffer09 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer10() As Nullable(Of Short)
        Get
            Return Me._esbuffer10
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer10")
            Me._esbuffer10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer10")
        End Set
    End Property
    Private _esbuffer10 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer11() As Nullable(Of Short)
        Get
            Return Me._esbuffer11
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer11")
            Me._esbuffer11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer11")
        End Set
    End Property
    Private _esbuffer11 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property esbuffer12() As Nullable(Of Short)
        Get
            Return Me._esbuffer12
        End Get
        Set
            Me.ReportPropertyChanging("esbuffer12")
            Me._esbuffer12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("esbuffer12")
        End Set
    End Property
    Private _esbuffer12 As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property atc() As String
        Get
            Return Me._atc
        End Get
        Set
            Me.ReportPropertyChanging("atc")
            Me._atc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("atc")
        End Set
    End Property
    Private _atc As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codspe() As String
        Get
            Return Me._codspe
        End Get
        Set
            Me.ReportPropertyChanging("codspe")
            Me._codspe = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property ctg() As String
        Get
            Return Me._ctg
        End Get
        Set
            Me.ReportPropertyChanging("ctg")
            Me._ctg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    Private _ctg As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property datacessazione() As Nullable(Of Int32)
        Get
            Return Me._datacessazione
        End Get
        Set
            Me.ReportPropertyChanging("datacessazione")
            Me._datacessazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datacessazione")
        End Set
    End Property
    Private _datacessazione As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property motivocessa() As String
        Get
            Return Me._motivocessa
        End Get
        Set
            Me.ReportPropertyChanging("motivocessa")
            Me._motivocessa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("motivocessa")
        End Set
    End Property
    Private _motivocessa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property fontecessa() As String
        Get
            Return Me._fontecessa
        End Get
        Set
            Me.ReportPropertyChanging("fontecessa")
            Me._fontecessa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("fontecessa")
        End Set
    End Property
    Private _fontecessa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property provvedimento() As String
        Get
            Return Me._provvedimento
        End Get
        Set
            Me.ReportPropertyChanging("provvedimento")
            Me._provvedimento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("provvedimento")
        End Set
    End Property
    Private _provvedimento As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property annoprovvedim() As String
        Get
            Return Me._annoprovvedim
        End Get
        Set
            Me.ReportPropertyChanging("annoprovvedim")
            Me._annoprovvedim = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("annoprovvedim")
        End Set
    End Property
    Private _annoprovvedim As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codicefoglio() As Nullable(Of Int32)
        Get
            Return Me._codicefoglio
        End Get
        Set
            Me.ReportPropertyChanging("codicefoglio")
            Me._codicefoglio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codicefoglio")
        End Set
    End Property
    Private _codicefoglio As Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codscdtek() As String
        Get
            Return Me._codscdtek
        End Get
        Set
            Me.ReportPropertyChanging("codscdtek")
            Me._codscdtek = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codscdtek")
        End Set
    End Property
    Private _codscdtek As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property pianoterapia() As String
        Get
            Return Me._pianoterapia
        End Get
        Set
            Me.ReportPropertyChanging("pianoterapia")
            Me._pianoterapia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pianoterapia")
        End Set
    End Property
    Private _pianoterapia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property dv() As String
        Get
            Return Me._dv
        End Get
        Set
            Me.ReportPropertyChanging("dv")
            Me._dv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dv")
        End Set
    End Property
    Private _dv As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property mi() As String
        Get
            Return Me._mi
        End Get
        Set
            Me.ReportPropertyChanging("mi")
            Me._mi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("mi")
        End Set
    End Property
    Private _mi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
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

#End Region
