Option Strict Off
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Metadata.Edm
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="pdreg"),  _
 DataContract(IsReference:=true)>  _
Public Class pdreg
    Inherits EntityObject
    
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new pdreg object.
    '''</summary>
    '''<param name="regpdg">Initial value of the regpdg property.</param><param name="regcod">Initial value of the regcod property.</param>
    Public Shared Function Createpdreg(ByVal regpdg As String, ByVal regcod As String) As pdreg
        Dim pdreg As New pdreg()
        pdreg.regpdg = regpdg
        pdreg.regcod = regcod
        Return pdreg
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMember()>  _
    Public Property regpdg() As String
        Get
            Return Me._regpdg
        End Get
        Set
            If Not String.Equals(Me._regpdg, value) Then
                Me.ReportPropertyChanging("regpdg")
                Me._regpdg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("regpdg")
            End If
        End Set
    End Property
    Private _regpdg As String
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMember()>  _
    Public Property regcod() As String
        Get
            Return Me._regcod
        End Get
        Set
            If Not String.Equals(Me._regcod, value) Then
                Me.ReportPropertyChanging("regcod")
                Me._regcod = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("regcod")
            End If
        End Set
    End Property
    Private _regcod As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regdes() As String
        Get
            Return Me._regdes
        End Get
        Set
            Me.ReportPropertyChanging("regdes")
            Me._regdes = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regdes")
        End Set
    End Property
    Private _regdes As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regfat() As String
        Get
            Return Me._regfat
        End Get
        Set
            Me.ReportPropertyChanging("regfat")
            Me._regfat = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regfat")
        End Set
    End Property
    Private _regfat As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtpo() As String
        Get
            Return Me._regtpo
        End Get
        Set
            Me.ReportPropertyChanging("regtpo")
            Me._regtpo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtpo")
        End Set
    End Property
    Private _regtpo As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regstp() As String
        Get
            Return Me._regstp
        End Get
        Set
            Me.ReportPropertyChanging("regstp")
            Me._regstp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regstp")
        End Set
    End Property
    Private _regstp As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regsex() As String
        Get
            Return Me._regsex
        End Get
        Set
            Me.ReportPropertyChanging("regsex")
            Me._regsex = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regsex")
        End Set
    End Property
    Private _regsex As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property reget1() As Nullable(Of Short)
        Get
            Return Me._reget1
        End Get
        Set
            Me.ReportPropertyChanging("reget1")
            Me._reget1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("reget1")
        End Set
    End Property
    Private _reget1 As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property reget2() As Nullable(Of Short)
        Get
            Return Me._reget2
        End Get
        Set
            Me.ReportPropertyChanging("reget2")
            Me._reget2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("reget2")
        End Set
    End Property
    Private _reget2 As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regdt1() As Nullable(Of Double)
        Get
            Return Me._regdt1
        End Get
        Set
            Me.ReportPropertyChanging("regdt1")
            Me._regdt1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regdt1")
        End Set
    End Property
    Private _regdt1 As Nullable(Of Double)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regdt2() As Nullable(Of Double)
        Get
            Return Me._regdt2
        End Get
        Set
            Me.ReportPropertyChanging("regdt2")
            Me._regdt2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regdt2")
        End Set
    End Property
    Private _regdt2 As Nullable(Of Double)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regpic() As String
        Get
            Return Me._regpic
        End Get
        Set
            Me.ReportPropertyChanging("regpic")
            Me._regpic = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regpic")
        End Set
    End Property
    Private _regpic As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regpid() As String
        Get
            Return Me._regpid
        End Get
        Set
            Me.ReportPropertyChanging("regpid")
            Me._regpid = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regpid")
        End Set
    End Property
    Private _regpid As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regpsc() As String
        Get
            Return Me._regpsc
        End Get
        Set
            Me.ReportPropertyChanging("regpsc")
            Me._regpsc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regpsc")
        End Set
    End Property
    Private _regpsc As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regpsd() As String
        Get
            Return Me._regpsd
        End Get
        Set
            Me.ReportPropertyChanging("regpsd")
            Me._regpsd = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regpsd")
        End Set
    End Property
    Private _regpsd As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regspa() As String
        Get
            Return Me._regspa
        End Get
        Set
            Me.ReportPropertyChanging("regspa")
            Me._regspa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regspa")
        End Set
    End Property
    Private _regspa As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regprc() As String
        Get
            Return Me._regprc
        End Get
        Set
            Me.ReportPropertyChanging("regprc")
            Me._regprc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regprc")
        End Set
    End Property
    Private _regprc As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtkt() As String
        Get
            Return Me._regtkt
        End Get
        Set
            Me.ReportPropertyChanging("regtkt")
            Me._regtkt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtkt")
        End Set
    End Property
    Private _regtkt As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtkn() As String
        Get
            Return Me._regtkn
        End Get
        Set
            Me.ReportPropertyChanging("regtkn")
            Me._regtkn = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtkn")
        End Set
    End Property
    Private _regtkn As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtfc() As String
        Get
            Return Me._regtfc
        End Get
        Set
            Me.ReportPropertyChanging("regtfc")
            Me._regtfc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtfc")
        End Set
    End Property
    Private _regtfc As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtfa() As String
        Get
            Return Me._regtfa
        End Get
        Set
            Me.ReportPropertyChanging("regtfa")
            Me._regtfa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtfa")
        End Set
    End Property
    Private _regtfa As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtfp() As String
        Get
            Return Me._regtfp
        End Get
        Set
            Me.ReportPropertyChanging("regtfp")
            Me._regtfp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtfp")
        End Set
    End Property
    Private _regtfp As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regvl1() As Nullable(Of Single)
        Get
            Return Me._regvl1
        End Get
        Set
            Me.ReportPropertyChanging("regvl1")
            Me._regvl1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regvl1")
        End Set
    End Property
    Private _regvl1 As Nullable(Of Single)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regvl2() As Nullable(Of Single)
        Get
            Return Me._regvl2
        End Get
        Set
            Me.ReportPropertyChanging("regvl2")
            Me._regvl2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regvl2")
        End Set
    End Property
    Private _regvl2 As Nullable(Of Single)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regtxt() As String
        Get
            Return Me._regtxt
        End Get
        Set
            Me.ReportPropertyChanging("regtxt")
            Me._regtxt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regtxt")
        End Set
    End Property
    Private _regtxt As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property tegtxi() As String
        Get
            Return Me._tegtxi
        End Get
        Set
            Me.ReportPropertyChanging("tegtxi")
            Me._tegtxi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tegtxi")
        End Set
    End Property
    Private _tegtxi As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regflt() As String
        Get
            Return Me._regflt
        End Get
        Set
            Me.ReportPropertyChanging("regflt")
            Me._regflt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("regflt")
        End Set
    End Property
    Private _regflt As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property reginv() As String
        Get
            Return Me._reginv
        End Get
        Set
            Me.ReportPropertyChanging("reginv")
            Me._reginv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("reginv")
        End Set
    End Property
    Private _reginv As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regocc() As Nullable(Of Short)
        Get
            Return Me._regocc
        End Get
        Set
            Me.ReportPropertyChanging("regocc")
            Me._regocc = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regocc")
        End Set
    End Property
    Private _regocc As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property regggs() As Nullable(Of Short)
        Get
            Return Me._regggs
        End Get
        Set
            Me.ReportPropertyChanging("regggs")
            Me._regggs = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("regggs")
        End Set
    End Property
    Private _regggs As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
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
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property reginfo() As String
        Get
            Return Me._reginfo
        End Get
        Set
            Me.ReportPropertyChanging("reginfo")
            Me._reginfo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("reginfo")
        End Set
    End Property
    Private _reginfo As String
    
    #End Region
End Class

<Serializable(),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="pdver"),  _
 DataContract(IsReference:=true)>  _
Public Class pdver
    Inherits EntityObject
    
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new pdver object.
    '''</summary>
    '''<param name="vercod">Initial value of the vercod property.</param>
    Public Shared Function Createpdver(ByVal vercod As Integer) As pdver
        Dim pdver As New pdver()
        pdver.vercod = vercod
        Return pdver
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMember()>  _
    Public Property vercod() As Integer
        Get
            Return Me._vercod
        End Get
        Set
            If (Me._vercod <> value) Then
                Me.ReportPropertyChanging("vercod")
                Me._vercod = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("vercod")
            End If
        End Set
    End Property
    Private _vercod As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verpdg() As String
        Get
            Return Me._verpdg
        End Get
        Set
            Me.ReportPropertyChanging("verpdg")
            Me._verpdg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verpdg")
        End Set
    End Property
    Private _verpdg As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verdes() As String
        Get
            Return Me._verdes
        End Get
        Set
            Me.ReportPropertyChanging("verdes")
            Me._verdes = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verdes")
        End Set
    End Property
    Private _verdes As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertpo() As String
        Get
            Return Me._vertpo
        End Get
        Set
            Me.ReportPropertyChanging("vertpo")
            Me._vertpo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertpo")
        End Set
    End Property
    Private _vertpo As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verstp() As String
        Get
            Return Me._verstp
        End Get
        Set
            Me.ReportPropertyChanging("verstp")
            Me._verstp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verstp")
        End Set
    End Property
    Private _verstp As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verggs() As Nullable(Of Short)
        Get
            Return Me._verggs
        End Get
        Set
            Me.ReportPropertyChanging("verggs")
            Me._verggs = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("verggs")
        End Set
    End Property
    Private _verggs As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verocc() As Nullable(Of Short)
        Get
            Return Me._verocc
        End Get
        Set
            Me.ReportPropertyChanging("verocc")
            Me._verocc = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("verocc")
        End Set
    End Property
    Private _verocc As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verfut() As String
        Get
            Return Me._verfut
        End Get
        Set
            Me.ReportPropertyChanging("verfut")
            Me._verfut = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verfut")
        End Set
    End Property
    Private _verfut As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verprc() As String
        Get
            Return Me._verprc
        End Get
        Set
            Me.ReportPropertyChanging("verprc")
            Me._verprc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verprc")
        End Set
    End Property
    Private _verprc As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertfc() As String
        Get
            Return Me._vertfc
        End Get
        Set
            Me.ReportPropertyChanging("vertfc")
            Me._vertfc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertfc")
        End Set
    End Property
    Private _vertfc As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertfa() As String
        Get
            Return Me._vertfa
        End Get
        Set
            Me.ReportPropertyChanging("vertfa")
            Me._vertfa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertfa")
        End Set
    End Property
    Private _vertfa As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertfp() As String
        Get
            Return Me._vertfp
        End Get
        Set
            Me.ReportPropertyChanging("vertfp")
            Me._vertfp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertfp")
        End Set
    End Property
    Private _vertfp As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertxt() As String
        Get
            Return Me._vertxt
        End Get
        Set
            Me.ReportPropertyChanging("vertxt")
            Me._vertxt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertxt")
        End Set
    End Property
    Private _vertxt As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertxi() As String
        Get
            Return Me._vertxi
        End Get
        Set
            Me.ReportPropertyChanging("vertxi")
            Me._vertxi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertxi")
        End Set
    End Property
    Private _vertxi As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vetneg() As String
        Get
            Return Me._vetneg
        End Get
        Set
            Me.ReportPropertyChanging("vetneg")
            Me._vetneg = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vetneg")
        End Set
    End Property
    Private _vetneg As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verflt() As String
        Get
            Return Me._verflt
        End Get
        Set
            Me.ReportPropertyChanging("verflt")
            Me._verflt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verflt")
        End Set
    End Property
    Private _verflt As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verobb() As String
        Get
            Return Me._verobb
        End Get
        Set
            Me.ReportPropertyChanging("verobb")
            Me._verobb = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verobb")
        End Set
    End Property
    Private _verobb As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verrip() As String
        Get
            Return Me._verrip
        End Get
        Set
            Me.ReportPropertyChanging("verrip")
            Me._verrip = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verrip")
        End Set
    End Property
    Private _verrip As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property vertpp() As String
        Get
            Return Me._vertpp
        End Get
        Set
            Me.ReportPropertyChanging("vertpp")
            Me._vertpp = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("vertpp")
        End Set
    End Property
    Private _vertpp As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verggb() As Nullable(Of Short)
        Get
            Return Me._verggb
        End Get
        Set
            Me.ReportPropertyChanging("verggb")
            Me._verggb = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("verggb")
        End Set
    End Property
    Private _verggb As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verggi() As Nullable(Of Short)
        Get
            Return Me._verggi
        End Get
        Set
            Me.ReportPropertyChanging("verggi")
            Me._verggi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("verggi")
        End Set
    End Property
    Private _verggi As Nullable(Of Short)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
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
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMember()>  _
    Public Property verinfo() As String
        Get
            Return Me._verinfo
        End Get
        Set
            Me.ReportPropertyChanging("verinfo")
            Me._verinfo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("verinfo")
        End Set
    End Property
    Private _verinfo As String
    
    #End Region
End Class
