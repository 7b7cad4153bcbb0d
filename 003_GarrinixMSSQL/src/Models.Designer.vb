Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' Classe per la definizione dell'entità 'pdepd' - PDE PDG DATE
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pdepd")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class pdepd
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Creare un nuovo oggetto 'pdepd'. Ipostare le proprietà obbligatorie prima di utilizzarlo.
    '''</summary>
    '''<param name="epdpdg">Valore iniziale della proprietà 'epdpdg'.</param>
    '''<param name="epdpaz">Valore iniziale della proprietà 'epdpaz'.</param>
    Public Shared Function Createpdepd(epdpdg As String, epdpaz As Global.System.Int32) As pdepd
        Dim pdepd As New pdepd()
        pdepd.epdpdg = epdpdg
        pdepd.epdpaz = epdpaz
        Return pdepd
    End Function

#End Region

#Region "Proprietà semplici"


    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property epdpdg() As String
        Get
            Return Me._epdpdg
        End Get
        Set(value As String)
            If Not (Me._epdpdg = value) Then
                Me.ReportPropertyChanging("epdpdg")
                Me._epdpdg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("epdpdg")
            End If
        End Set
    End Property
    Private _epdpdg As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property epdpaz() As Global.System.Int32
        Get
            Return Me._epdpaz
        End Get
        Set(value As Global.System.Int32)
            If Not (Me._epdpaz = value) Then
                Me.ReportPropertyChanging("epdpaz")
                Me._epdpaz = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("epdpaz")
            End If
        End Set
    End Property
    Private _epdpaz As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epddat() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._epddat
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("epddat")
            Me._epddat = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("epddat")
        End Set
    End Property
    Private _epddat As Global.System.Nullable(Of Global.System.Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdsto() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._epdsto
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("epdsto")
            Me._epdsto = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("epdsto")
        End Set
    End Property
    Private _epdsto As Global.System.Nullable(Of Global.System.Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdavv() As String
        Get
            Return Me._epdavv
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("epdavv")
            Me._epdavv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("epdavv")
        End Set
    End Property
    Private _epdavv As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdchk() As String
        Get
            Return Me._epdchk
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("epdchk")
            Me._epdchk = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("epdchk")
        End Set
    End Property
    Private _epdchk As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdfrz() As String
        Get
            Return Me._epdfrz
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("epdfrz")
            Me._epdfrz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("epdfrz")
        End Set
    End Property
    Private _epdfrz As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdind() As String
        Get
            Return Me._epdind
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("epdind")
            Me._epdind = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("epdind")
        End Set
    End Property
    Private _epdind As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property epdinfo() As String
        Get
            Return Me._epdinfo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("epdinfo")
            Me._epdinfo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("epdinfo")
        End Set
    End Property
    Private _epdinfo As String

#End Region

End Class

''' <summary>
''' Classe per la definizione dell'entità 'pdesa' - PDE SALE ATTESA
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pdesa")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class pdesa
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Creare un nuovo oggetto 'pdesa'. Ipostare le proprietà obbligatorie prima di utilizzarlo.
    '''</summary>
    '''<param name="esapdg">Valore iniziale della proprietà 'esapdg'.</param>
    '''<param name="esatpo">Valore iniziale della proprietà 'esatpo'.</param>
    '''<param name="esacod">Valore iniziale della proprietà 'esacod'.</param>
    Public Shared Function Createpdesa(esapdg As String, esatpo As String, esacod As String) As pdesa
        Dim pdesa As New pdesa()
        pdesa.esapdg = esapdg
        pdesa.esatpo = esatpo
        pdesa.esacod = esacod
        Return pdesa
    End Function

#End Region

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property esapdg() As String
        Get
            Return Me._esapdg
        End Get
        Set(value As String)
            If Not (Me._esapdg = value) Then
                Me.ReportPropertyChanging("esapdg")
                Me._esapdg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("esapdg")
            End If
        End Set
    End Property
    Private _esapdg As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property esatpo() As String
        Get
            Return Me._esatpo
        End Get
        Set(value As String)
            If Not (Me._esatpo = value) Then
                Me.ReportPropertyChanging("esatpo")
                Me._esatpo = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("esatpo")
            End If
        End Set
    End Property
    Private _esatpo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property esacod() As String
        Get
            Return Me._esacod
        End Get
        Set(value As String)
            If Not (Me._esacod = value) Then
                Me.ReportPropertyChanging("esacod")
                Me._esacod = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("esacod")
            End If
        End Set
    End Property
    Private _esacod As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

''' <summary>
''' Classe per la definizione dell'entità 'pdobb' - PDE CONSENSO OBBLIGA.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pdobb")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class pdobb
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Creare un nuovo oggetto 'pdobb'. Ipostare le proprietà obbligatorie prima di utilizzarlo.
    '''</summary>
    '''<param name="obbpaz">Valore iniziale della proprietà 'obbpaz'.</param>
    '''<param name="obbver">Valore iniziale della proprietà 'obbver'.</param>
    Public Shared Function Createpdobb(obbpaz As Global.System.Int32, obbver As Global.System.Int32) As pdobb
        Dim pdobb As New pdobb()
        pdobb.obbpaz = obbpaz
        pdobb.obbver = obbver
        Return pdobb
    End Function

#End Region

#Region "Proprietà semplici"


    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property obbpaz() As Global.System.Int32
        Get
            Return Me._obbpaz
        End Get
        Set(value As Global.System.Int32)
            If Not (Me._obbpaz = value) Then
                Me.ReportPropertyChanging("obbpaz")
                Me._obbpaz = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("obbpaz")
            End If
        End Set
    End Property
    Private _obbpaz As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property obbver() As Global.System.Int32
        Get
            Return Me._obbver
        End Get
        Set(value As Global.System.Int32)
            If Not (Me._obbver = value) Then
                Me.ReportPropertyChanging("obbver")
                Me._obbver = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("obbver")
            End If
        End Set
    End Property
    Private _obbver As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property obbdat() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._obbdat
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("obbdat")
            Me._obbdat = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("obbdat")
        End Set
    End Property
    Private _obbdat As Global.System.Nullable(Of Global.System.Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property obbfrz() As String
        Get
            Return Me._obbfrz
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("obbfrz")
            Me._obbfrz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("obbfrz")
        End Set
    End Property
    Private _obbfrz As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property obbdes() As String
        Get
            Return Me._obbdes
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("obbdes")
            Me._obbdes = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("obbdes")
        End Set
    End Property
    Private _obbdes As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property obbnpr() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._obbnpr
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("obbnpr")
            Me._obbnpr = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("obbnpr")
        End Set
    End Property
    Private _obbnpr As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

''' <summary>
''' Classe per la definizione dell'entità 'pdpdg' - PDE PDG
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pdpdg")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class pdpdg
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Creare un nuovo oggetto 'pdpdg'. Ipostare le proprietà obbligatorie prima di utilizzarlo.
    '''</summary>
    '''<param name="pdgcod">Valore iniziale della proprietà 'pdgcod'.</param>
    Public Shared Function Createpdpdg(pdgcod As String) As pdpdg
        Dim pdpdg As New pdpdg()
        pdpdg.pdgcod = pdgcod
        Return pdpdg
    End Function

#End Region

#Region "Proprietà semplici"


    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property pdgcod() As String
        Get
            Return Me._pdgcod
        End Get
        Set(value As String)
            If Not (Me._pdgcod = value) Then
                Me.ReportPropertyChanging("pdgcod")
                Me._pdgcod = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("pdgcod")
            End If
        End Set
    End Property
    Private _pdgcod As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgdes() As String
        Get
            Return Me._pdgdes
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgdes")
            Me._pdgdes = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgdes")
        End Set
    End Property
    Private _pdgdes As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgack() As String
        Get
            Return Me._pdgack
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgack")
            Me._pdgack = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgack")
        End Set
    End Property
    Private _pdgack As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgsex() As String
        Get
            Return Me._pdgsex
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgsex")
            Me._pdgsex = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgsex")
        End Set
    End Property
    Private _pdgsex As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdget1() As Global.System.Nullable(Of Global.System.Int16)
        Get
            Return Me._pdget1
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int16))
            Me.ReportPropertyChanging("pdget1")
            Me._pdget1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pdget1")
        End Set
    End Property
    Private _pdget1 As Global.System.Nullable(Of Global.System.Int16)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdget2() As Global.System.Nullable(Of Global.System.Int16)
        Get
            Return Me._pdget2
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int16))
            Me.ReportPropertyChanging("pdget2")
            Me._pdget2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pdget2")
        End Set
    End Property
    Private _pdget2 As Global.System.Nullable(Of Global.System.Int16)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgpnt() As String
        Get
            Return Me._pdgpnt
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgpnt")
            Me._pdgpnt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgpnt")
        End Set
    End Property
    Private _pdgpnt As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgpnc() As String
        Get
            Return Me._pdgpnc
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgpnc")
            Me._pdgpnc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgpnc")
        End Set
    End Property
    Private _pdgpnc As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgpnd() As String
        Get
            Return Me._pdgpnd
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgpnd")
            Me._pdgpnd = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgpnd")
        End Set
    End Property
    Private _pdgpnd As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgdrc() As String
        Get
            Return Me._pdgdrc
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgdrc")
            Me._pdgdrc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgdrc")
        End Set
    End Property
    Private _pdgdrc As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgdrd() As String
        Get
            Return Me._pdgdrd
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgdrd")
            Me._pdgdrd = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgdrd")
        End Set
    End Property
    Private _pdgdrd As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgmg1() As String
        Get
            Return Me._pdgmg1
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgmg1")
            Me._pdgmg1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgmg1")
        End Set
    End Property
    Private _pdgmg1 As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdgmg2() As String
        Get
            Return Me._pdgmg2
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdgmg2")
            Me._pdgmg2 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdgmg2")
        End Set
    End Property
    Private _pdgmg2 As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property pdginfo() As String
        Get
            Return Me._pdginfo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("pdginfo")
            Me._pdginfo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pdginfo")
        End Set
    End Property
    Private _pdginfo As String

#End Region

End Class

''' <summary>
''' Classe per la definizione dell'entità 'pdrad' - PDE RICHG CONSULENZE ESAMI STRUMENT.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pdrad")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class pdrad
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Creare un nuovo oggetto 'pdrad'. Ipostare le proprietà obbligatorie prima di utilizzarlo.
    '''</summary>
    '''<param name="radpdg">Valore iniziale della proprietà 'radpdg'.</param>
    '''<param name="radasq">Valore iniziale della proprietà 'radasq'.</param>
    '''<param name="radpaz">Valore iniziale della proprietà 'radpaz'.</param>
    '''<param name="raddat">Valore iniziale della proprietà 'raddat'.</param>
    Public Shared Function Createpdrad(radpdg As String, radasq As String, radpaz As Global.System.Int32, raddat As Global.System.Double) As pdrad
        Dim pdrad As New pdrad()
        pdrad.radpdg = radpdg
        pdrad.radasq = radasq
        pdrad.radpaz = radpaz
        pdrad.raddat = raddat
        Return pdrad
    End Function

#End Region

#Region "Proprietà semplici"


    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property radpdg() As String
        Get
            Return Me._radpdg
        End Get
        Set(value As String)
            If Not (Me._radpdg = value) Then
                Me.ReportPropertyChanging("radpdg")
                Me._radpdg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("radpdg")
            End If
        End Set
    End Property
    Private _radpdg As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property radasq() As String
        Get
            Return Me._radasq
        End Get
        Set(value As String)
            If Not (Me._radasq = value) Then
                Me.ReportPropertyChanging("radasq")
                Me._radasq = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("radasq")
            End If
        End Set
    End Property
    Private _radasq As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property radpaz() As Global.System.Int32
        Get
            Return Me._radpaz
        End Get
        Set(value As Global.System.Int32)
            If Not (Me._radpaz = value) Then
                Me.ReportPropertyChanging("radpaz")
                Me._radpaz = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("radpaz")
            End If
        End Set
    End Property
    Private _radpaz As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
    DataMemberAttribute()>
    Public Property raddat() As Global.System.Double
        Get
            Return Me._raddat
        End Get
        Set(value As Global.System.Double)
            If Not (Me._raddat = value) Then
                Me.ReportPropertyChanging("raddat")
                Me._raddat = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("raddat")
            End If
        End Set
    End Property
    Private _raddat As Global.System.Double

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
    DataMemberAttribute()>
    Public Property raddisp() As String
        Get
            Return Me._raddisp
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("raddisp")
            Me._raddisp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("raddisp")
        End Set
    End Property
    Private _raddisp As String

#End Region

End Class
