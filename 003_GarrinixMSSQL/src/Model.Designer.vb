Option Strict On
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="crtanm")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class crtanm
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set(ByVal value As Integer)
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property codcert() As Short
        Get
            Return Me._codcert
        End Get
        Set(ByVal value As Short)
            If (Me._codcert <> value) Then
                Me.ReportPropertyChanging("codcert")
                Me._codcert = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcert")
            End If
        End Set
    End Property
    Private _codcert As Short

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property data() As Double
        Get
            Return Me._data
        End Get
        Set(ByVal value As Double)
            If (Me._data <> value) Then
                Me.ReportPropertyChanging("data")
                Me._data = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data")
            End If
        End Set
    End Property
    Private _data As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property affcv() As String
        Get
            Return Me._affcv
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("affcv")
            Me._affcv = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("affcv")
        End Set
    End Property
    Private _affcv As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_affcv() As String
        Get
            Return Me._dex_affcv
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_affcv")
            Me._dex_affcv = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_affcv")
        End Set
    End Property
    Private _dex_affcv As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_affcv2() As String
        Get
            Return Me._dex_affcv2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_affcv2")
            Me._dex_affcv2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_affcv2")
        End Set
    End Property
    Private _dex_affcv2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property diabete() As String
        Get
            Return Me._diabete
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("diabete")
            Me._diabete = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diabete")
        End Set
    End Property
    Private _diabete As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_diabete() As String
        Get
            Return Me._dex_diabete
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_diabete")
            Me._dex_diabete = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_diabete")
        End Set
    End Property
    Private _dex_diabete As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_diabete2() As String
        Get
            Return Me._dex_diabete2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_diabete2")
            Me._dex_diabete2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_diabete2")
        End Set
    End Property
    Private _dex_diabete2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property insulina() As String
        Get
            Return Me._insulina
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("insulina")
            Me._insulina = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("insulina")
        End Set
    End Property
    Private _insulina As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_insulina() As String
        Get
            Return Me._dex_insulina
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_insulina")
            Me._dex_insulina = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_insulina")
        End Set
    End Property
    Private _dex_insulina As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property malend() As String
        Get
            Return Me._malend
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("malend")
            Me._malend = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("malend")
        End Set
    End Property
    Private _malend As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_malend() As String
        Get
            Return Me._dex_malend
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_malend")
            Me._dex_malend = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_malend")
        End Set
    End Property
    Private _dex_malend As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property malsnc() As String
        Get
            Return Me._malsnc
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("malsnc")
            Me._malsnc = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("malsnc")
        End Set
    End Property
    Private _malsnc As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property snc() As String
        Get
            Return Me._snc
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("snc")
            Me._snc = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("snc")
        End Set
    End Property
    Private _snc As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property snp() As String
        Get
            Return Me._snp
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("snp")
            Me._snp = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("snp")
        End Set
    End Property
    Private _snp As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property postumi() As String
        Get
            Return Me._postumi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("postumi")
            Me._postumi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("postumi")
        End Set
    End Property
    Private _postumi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property epilessia() As String
        Get
            Return Me._epilessia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("epilessia")
            Me._epilessia = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("epilessia")
        End Set
    End Property
    Private _epilessia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property altre() As String
        Get
            Return Me._altre
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("altre")
            Me._altre = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("altre")
        End Set
    End Property
    Private _altre As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property turbepsi() As String
        Get
            Return Me._turbepsi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("turbepsi")
            Me._turbepsi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("turbepsi")
        End Set
    End Property
    Private _turbepsi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property damalattia() As String
        Get
            Return Me._damalattia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("damalattia")
            Me._damalattia = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("damalattia")
        End Set
    End Property
    Private _damalattia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property datraumi() As String
        Get
            Return Me._datraumi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("datraumi")
            Me._datraumi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("datraumi")
        End Set
    End Property
    Private _datraumi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property postoperatorie() As String
        Get
            Return Me._postoperatorie
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("postoperatorie")
            Me._postoperatorie = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("postoperatorie")
        End Set
    End Property
    Private _postoperatorie As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property daritardom() As String
        Get
            Return Me._daritardom
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("daritardom")
            Me._daritardom = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("daritardom")
        End Set
    End Property
    Private _daritardom As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dapsicosi() As String
        Get
            Return Me._dapsicosi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dapsicosi")
            Me._dapsicosi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dapsicosi")
        End Set
    End Property
    Private _dapsicosi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dellapersona() As String
        Get
            Return Me._dellapersona
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dellapersona")
            Me._dellapersona = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dellapersona")
        End Set
    End Property
    Private _dellapersona As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property sostpsa() As String
        Get
            Return Me._sostpsa
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("sostpsa")
            Me._sostpsa = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sostpsa")
        End Set
    End Property
    Private _sostpsa As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property alcool() As String
        Get
            Return Me._alcool
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("alcool")
            Me._alcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alcool")
        End Set
    End Property
    Private _alcool As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property stupef() As String
        Get
            Return Me._stupef
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("stupef")
            Me._stupef = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("stupef")
        End Set
    End Property
    Private _stupef As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property sostpsic() As String
        Get
            Return Me._sostpsic
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("sostpsic")
            Me._sostpsic = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sostpsic")
        End Set
    End Property
    Private _sostpsic As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dipendalcool() As String
        Get
            Return Me._dipendalcool
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dipendalcool")
            Me._dipendalcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dipendalcool")
        End Set
    End Property
    Private _dipendalcool As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dipendstupef() As String
        Get
            Return Me._dipendstupef
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dipendstupef")
            Me._dipendstupef = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dipendstupef")
        End Set
    End Property
    Private _dipendstupef As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dipendsostpsic() As String
        Get
            Return Me._dipendsostpsic
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dipendsostpsic")
            Me._dipendsostpsic = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dipendsostpsic")
        End Set
    End Property
    Private _dipendsostpsic As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property malsangue() As String
        Get
            Return Me._malsangue
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("malsangue")
            Me._malsangue = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("malsangue")
        End Set
    End Property
    Private _malsangue As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_malsangue() As String
        Get
            Return Me._dex_malsangue
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_malsangue")
            Me._dex_malsangue = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_malsangue")
        End Set
    End Property
    Private _dex_malsangue As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_malsangue2() As String
        Get
            Return Me._dex_malsangue2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_malsangue2")
            Me._dex_malsangue2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_malsangue2")
        End Set
    End Property
    Private _dex_malsangue2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property malappug() As String
        Get
            Return Me._malappug
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("malappug")
            Me._malappug = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("malappug")
        End Set
    End Property
    Private _malappug As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_malappug() As String
        Get
            Return Me._dex_malappug
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_malappug")
            Me._dex_malappug = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_malappug")
        End Set
    End Property
    Private _dex_malappug As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property insuffrg() As String
        Get
            Return Me._insuffrg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("insuffrg")
            Me._insuffrg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("insuffrg")
        End Set
    End Property
    Private _insuffrg As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dex_insuffrg() As String
        Get
            Return Me._dex_insuffrg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_insuffrg")
            Me._dex_insuffrg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_insuffrg")
        End Set
    End Property
    Private _dex_insuffrg As String

    Public Shared Function Createcrtanm(codcli As Integer, codcert As Short, data As Double) As crtanm
        Dim c As New crtanm
        c.codcli = codcli
        c.codcert = codcert
        c.data = data

        Return c
    End Function

End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="diario")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class diario
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codcli() As Global.System.Nullable(Of Integer)
        Get
            Return Me._codcli
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli")
            Me._codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli")
        End Set
    End Property
    Private _codcli As Global.System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property np() As Integer
        Get
            Return Me._np
        End Get
        Set(ByVal value As Integer)
            If (Me._np <> value) Then
                Me.ReportPropertyChanging("np")
                Me._np = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("np")
            End If
        End Set
    End Property
    Private _np As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dataA() As Global.System.Nullable(Of Double)
        Get
            Return Me._dataA
        End Get
        Set(ByVal value As Global.System.Nullable(Of Double))
            Me.ReportPropertyChanging("dataA")
            Me._dataA = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataA")
        End Set
    End Property
    Private _dataA As Global.System.Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("status")
            Me._status = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property diagnosi() As String
        Get
            Return Me._diagnosi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("diagnosi")
            Me._diagnosi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diagnosi")
        End Set
    End Property
    Private _diagnosi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property patologia() As String
        Get
            Return Me._patologia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("patologia")
            Me._patologia = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("patologia")
        End Set
    End Property
    Private _patologia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property diagnosi1() As String
        Get
            Return Me._diagnosi1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("diagnosi1")
            Me._diagnosi1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diagnosi1")
        End Set
    End Property
    Private _diagnosi1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property diagnosi2() As String
        Get
            Return Me._diagnosi2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("diagnosi2")
            Me._diagnosi2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diagnosi2")
        End Set
    End Property
    Private _diagnosi2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property cronico() As String
        Get
            Return Me._cronico
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cronico")
            Me._cronico = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cronico")
        End Set
    End Property
    Private _cronico As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property domiclio() As String
        Get
            Return Me._domiclio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("domiclio")
            Me._domiclio = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domiclio")
        End Set
    End Property
    Private _domiclio As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property commento() As String
        Get
            Return Me._commento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("commento")
            Me._commento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("commento")
        End Set
    End Property
    Private _commento As String

    Public Shared Function Creatediario(np As Integer) As diario
        Dim c As New diario
        c.np = np

        Return c
    End Function

End Class
