Option Strict On
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="sko65_cc"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class sko65_cc
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new sko65_cc object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    Public Shared Function Createsko65_cc(codcli As Integer) As sko65_cc
        Dim sko65_cc As New sko65_cc()
        sko65_cc.codcli = codcli
        Return sko65_cc
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_ins() As Global.System.Nullable(Of Integer)
        Get
            Return Me._data_ins
        End Get
        Set
            Me.ReportPropertyChanging("data_ins")
            Me._data_ins = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_ins")
        End Set
    End Property
    Private _data_ins As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_agg() As Global.System.Nullable(Of Integer)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property vivecon() As String
        Get
            Return Me._vivecon
        End Get
        Set
            Me.ReportPropertyChanging("vivecon")
            Me._vivecon = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vivecon")
        End Set
    End Property
    Private _vivecon As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dovevive() As String
        Get
            Return Me._dovevive
        End Get
        Set
            Me.ReportPropertyChanging("dovevive")
            Me._dovevive = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dovevive")
        End Set
    End Property
    Private _dovevive As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property parente() As String
        Get
            Return Me._parente
        End Get
        Set
            Me.ReportPropertyChanging("parente")
            Me._parente = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("parente")
        End Set
    End Property
    Private _parente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ind1() As String
        Get
            Return Me._ind1
        End Get
        Set
            Me.ReportPropertyChanging("ind1")
            Me._ind1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ind1")
        End Set
    End Property
    Private _ind1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ind2() As String
        Get
            Return Me._ind2
        End Get
        Set
            Me.ReportPropertyChanging("ind2")
            Me._ind2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ind2")
        End Set
    End Property
    Private _ind2 As String
    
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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
     DataMemberAttribute()>  _
    Public Property bararc() As String
        Get
            Return Me._bararc
        End Get
        Set
            Me.ReportPropertyChanging("bararc")
            Me._bararc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("bararc")
        End Set
    End Property
    Private _bararc As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property barriere() As String
        Get
            Return Me._barriere
        End Get
        Set
            Me.ReportPropertyChanging("barriere")
            Me._barriere = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("barriere")
        End Set
    End Property
    Private _barriere As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property servdiff() As String
        Get
            Return Me._servdiff
        End Get
        Set
            Me.ReportPropertyChanging("servdiff")
            Me._servdiff = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("servdiff")
        End Set
    End Property
    Private _servdiff As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property riscaut() As String
        Get
            Return Me._riscaut
        End Get
        Set
            Me.ReportPropertyChanging("riscaut")
            Me._riscaut = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("riscaut")
        End Set
    End Property
    Private _riscaut As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property indigenza() As String
        Get
            Return Me._indigenza
        End Get
        Set
            Me.ReportPropertyChanging("indigenza")
            Me._indigenza = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("indigenza")
        End Set
    End Property
    Private _indigenza As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property contatti() As String
        Get
            Return Me._contatti
        End Get
        Set
            Me.ReportPropertyChanging("contatti")
            Me._contatti = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("contatti")
        End Set
    End Property
    Private _contatti As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property asspubb() As String
        Get
            Return Me._asspubb
        End Get
        Set
            Me.ReportPropertyChanging("asspubb")
            Me._asspubb = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("asspubb")
        End Set
    End Property
    Private _asspubb As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property contesto() As String
        Get
            Return Me._contesto
        End Get
        Set
            Me.ReportPropertyChanging("contesto")
            Me._contesto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("contesto")
        End Set
    End Property
    Private _contesto As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property vino() As String
        Get
            Return Me._vino
        End Get
        Set
            Me.ReportPropertyChanging("vino")
            Me._vino = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vino")
        End Set
    End Property
    Private _vino As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property fumo() As String
        Get
            Return Me._fumo
        End Get
        Set
            Me.ReportPropertyChanging("fumo")
            Me._fumo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("fumo")
        End Set
    End Property
    Private _fumo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ipotensione() As String
        Get
            Return Me._ipotensione
        End Get
        Set
            Me.ReportPropertyChanging("ipotensione")
            Me._ipotensione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ipotensione")
        End Set
    End Property
    Private _ipotensione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dentatura() As String
        Get
            Return Me._dentatura
        End Get
        Set
            Me.ReportPropertyChanging("dentatura")
            Me._dentatura = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dentatura")
        End Set
    End Property
    Private _dentatura As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cavoorale() As String
        Get
            Return Me._cavoorale
        End Get
        Set
            Me.ReportPropertyChanging("cavoorale")
            Me._cavoorale = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cavoorale")
        End Set
    End Property
    Private _cavoorale As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property vista() As String
        Get
            Return Me._vista
        End Get
        Set
            Me.ReportPropertyChanging("vista")
            Me._vista = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vista")
        End Set
    End Property
    Private _vista As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property udito() As String
        Get
            Return Me._udito
        End Get
        Set
            Me.ReportPropertyChanging("udito")
            Me._udito = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("udito")
        End Set
    End Property
    Private _udito As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property mobgen() As String
        Get
            Return Me._mobgen
        End Get
        Set
            Me.ReportPropertyChanging("mobgen")
            Me._mobgen = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("mobgen")
        End Set
    End Property
    Private _mobgen As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property artisup1() As String
        Get
            Return Me._artisup1
        End Get
        Set
            Me.ReportPropertyChanging("artisup1")
            Me._artisup1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("artisup1")
        End Set
    End Property
    Private _artisup1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property artisup2() As String
        Get
            Return Me._artisup2
        End Get
        Set
            Me.ReportPropertyChanging("artisup2")
            Me._artisup2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("artisup2")
        End Set
    End Property
    Private _artisup2 As String
    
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property memo() As String
        Get
            Return Me._memo
        End Get
        Set
            Me.ReportPropertyChanging("memo")
            Me._memo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("memo")
        End Set
    End Property
    Private _memo As String

    #End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="sko65_tt"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class sko65_tt
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new sko65_tt object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="data_ins">Initial value of the data_ins property.</param>
    '''<param name="tipologia">Initial value of the tipologia property.</param>
    Public Shared Function Createsko65_tt(codcli As Integer, data_ins As Integer, tipologia As String) As sko65_tt
        Dim sko65_tt As New sko65_tt()
        sko65_tt.codcli = codcli
        sko65_tt.data_ins = data_ins
        sko65_tt.tipologia = tipologia
        Return sko65_tt
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property data_ins() As Integer
        Get
            Return Me._data_ins
        End Get
        Set
            If (Me._data_ins <> value) Then
                Me.ReportPropertyChanging("data_ins")
                Me._data_ins = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data_ins")
            End If
        End Set
    End Property
    Private _data_ins As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property tipologia() As String
        Get
            Return Me._tipologia
        End Get
        Set
            If Not String.Equals(Me._tipologia, value) Then
                Me.ReportPropertyChanging("tipologia")
                Me._tipologia = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("tipologia")
            End If
        End Set
    End Property
    Private _tipologia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_agg() As Global.System.Nullable(Of Integer)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property domande() As String
        Get
            Return Me._domande
        End Get
        Set
            Me.ReportPropertyChanging("domande")
            Me._domande = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("domande")
        End Set
    End Property
    Private _domande As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property memo() As String
        Get
            Return Me._memo
        End Get
        Set
            Me.ReportPropertyChanging("memo")
            Me._memo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("memo")
        End Set
    End Property
    Private _memo As String

    #End Region

End Class
