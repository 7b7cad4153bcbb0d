'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="certif_InvalTELE"),
Global.System.Serializable(),
Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True),
Global.Microsoft.VisualBasic.ComClass("3cc57736-5ac4-4f78-bfe3-c5b1911f2474", _
        "163da448-67cf-4bde-bfb4-57b7d72b957a", "6f89a18a-3f4c-419a-b2ae-6b98e73f7547")>  _
Public Class certif_InvalTELE
Inherits Global.System.Data.Objects.DataClasses.EntityObject
#Region "Class Constant"

Public Const ClassId As String = "3cc57736-5ac4-4f78-bfe3-c5b1911f2474"
Public Const InterfaceId As String = "163da448-67cf-4bde-bfb4-57b7d72b957a"
Public Const EventsId As String = "6f89a18a-3f4c-419a-b2ae-6b98e73f7547"
#End Region

#Region "Factory Method"
''' <summary>
''' Create a new certif_InvalTELE object.
''' </summary>
''' <param name="codcli">Initial value of the codcli property.</param>
''' <param name="codcert">Initial value of the codcert property.</param>
''' <param name="data">Initial value of the data property.</param>
Public Shared Function Createcertif_InvalTELE(ByVal codcli As Integer, ByVal codcert As Short, ByVal data As Double) As certif_InvalTELE
Dim certif_InvalTELE As certif_InvalTELE = New certif_InvalTELE()
certif_InvalTELE.codcli = codcli
certif_InvalTELE.codcert = codcert
certif_InvalTELE.data = data
Return certif_InvalTELE
End Function
#End Region
#Region "Primitive Properties"

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property codcli() As Integer
    Get
        Return Me._codcli
    End Get
    Set(ByVal value As Integer)
        If (Me._codcli <> value) Then
            Me.ReportPropertyChanging("codcli")
            Me._codcli = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli")
        End If
    End Set
End Property
Private _codcli As Integer
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property codcert() As Short
    Get
        Return Me._codcert
    End Get
    Set(ByVal value As Short)
        If (Me._codcert <> value) Then
            Me.ReportPropertyChanging("codcert")
            Me._codcert = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcert")
        End If
    End Set
End Property
Private _codcert As Short
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property data() As Double
    Get
        Return Me._data
    End Get
    Set(ByVal value As Double)
        If (Me._data <> value) Then
            Me.ReportPropertyChanging("data")
            Me._data = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data")
        End If
    End Set
End Property
Private _data As Double
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cTpoCertif() As String
    Get
        Return Me._cTpoCertif
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cTpoCertif")
        Me._cTpoCertif = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cTpoCertif")
    End Set
End Property
Private _cTpoCertif As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property ICD9_1() As String
    Get
        Return Me._ICD9_1
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("ICD9_1")
        Me._ICD9_1 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("ICD9_1")
    End Set
End Property
Private _ICD9_1 As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property ICD9_2() As String
    Get
        Return Me._ICD9_2
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("ICD9_2")
        Me._ICD9_2 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("ICD9_2")
    End Set
End Property
Private _ICD9_2 As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property ICD9_3() As String
    Get
        Return Me._ICD9_3
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("ICD9_3")
        Me._ICD9_3 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("ICD9_3")
    End Set
End Property
Private _ICD9_3 As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property ICD9_4() As String
    Get
        Return Me._ICD9_4
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("ICD9_4")
        Me._ICD9_4 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("ICD9_4")
    End Set
End Property
Private _ICD9_4 As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property ICD9_5() As String
    Get
        Return Me._ICD9_5
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("ICD9_5")
        Me._ICD9_5 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("ICD9_5")
    End Set
End Property
Private _ICD9_5 As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cDomanda_INV() As String
    Get
        Return Me._cDomanda_INV
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cDomanda_INV")
        Me._cDomanda_INV = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cDomanda_INV")
    End Set
End Property
Private _cDomanda_INV As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cDomanda_CEC() As String
    Get
        Return Me._cDomanda_CEC
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cDomanda_CEC")
        Me._cDomanda_CEC = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cDomanda_CEC")
    End Set
End Property
Private _cDomanda_CEC As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cDomanda_SOR() As String
    Get
        Return Me._cDomanda_SOR
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cDomanda_SOR")
        Me._cDomanda_SOR = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cDomanda_SOR")
    End Set
End Property
Private _cDomanda_SOR As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cDomanda_HAN() As String
    Get
        Return Me._cDomanda_HAN
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cDomanda_HAN")
        Me._cDomanda_HAN = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cDomanda_HAN")
    End Set
End Property
Private _cDomanda_HAN As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cDomanda_DIS() As String
    Get
        Return Me._cDomanda_DIS
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cDomanda_DIS")
        Me._cDomanda_DIS = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cDomanda_DIS")
    End Set
End Property
Private _cDomanda_DIS As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cCertifi_NDB() As String
    Get
        Return Me._cCertifi_NDB
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cCertifi_NDB")
        Me._cCertifi_NDB = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cCertifi_NDB")
    End Set
End Property
Private _cCertifi_NDB As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cCertifi_NAQ() As String
    Get
        Return Me._cCertifi_NAQ
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cCertifi_NAQ")
        Me._cCertifi_NAQ = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cCertifi_NAQ")
    End Set
End Property
Private _cCertifi_NAQ As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cCertifi_MNP() As String
    Get
        Return Me._cCertifi_MNP
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cCertifi_MNP")
        Me._cCertifi_MNP = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cCertifi_MNP")
    End Set
End Property
Private _cCertifi_MNP As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cCertifi_SDG() As String
    Get
        Return Me._cCertifi_SDG
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cCertifi_SDG")
        Me._cCertifi_SDG = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cCertifi_SDG")
    End Set
End Property
Private _cCertifi_SDG As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property cCertifi_CAS() As String
    Get
        Return Me._cCertifi_CAS
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("cCertifi_CAS")
        Me._cCertifi_CAS = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("cCertifi_CAS")
    End Set
End Property
Private _cCertifi_CAS As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property sNote_Anamn() As String
    Get
        Return Me._sNote_Anamn
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("sNote_Anamn")
        Me._sNote_Anamn = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("sNote_Anamn")
    End Set
End Property
Private _sNote_Anamn As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property sNote_Obiet() As String
    Get
        Return Me._sNote_Obiet
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("sNote_Obiet")
        Me._sNote_Obiet = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("sNote_Obiet")
    End Set
End Property
Private _sNote_Obiet As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property sNote_Diagn() As String
    Get
        Return Me._sNote_Diagn
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("sNote_Diagn")
        Me._sNote_Diagn = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("sNote_Diagn")
    End Set
End Property
Private _sNote_Diagn As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property sNote_Altro() As String
    Get
        Return Me._sNote_Altro
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("sNote_Altro")
        Me._sNote_Altro = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("sNote_Altro")
    End Set
End Property
Private _sNote_Altro As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property sNote_Terap() As String
    Get
        Return Me._sNote_Terap
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("sNote_Terap")
        Me._sNote_Terap = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("sNote_Terap")
    End Set
End Property
Private _sNote_Terap As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property protocollo() As String
    Get
        Return Me._protocollo
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("protocollo")
        Me._protocollo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("protocollo")
    End Set
End Property
Private _protocollo As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property exProtocollo() As String
    Get
        Return Me._exProtocollo
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("exProtocollo")
        Me._exProtocollo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("exProtocollo")
    End Set
End Property
Private _exProtocollo As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property remoto() As String
    Get
        Return Me._remoto
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("remoto")
        Me._remoto = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("remoto")
    End Set
End Property
Private _remoto As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property utente() As String
    Get
        Return Me._utente
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("utente")
        Me._utente = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("utente")
    End Set
End Property
Private _utente As String
'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),
Global.System.Runtime.Serialization.DataMemberAttribute()>
Public Property tesseraSanPaz() As String
    Get
        Return Me._tesseraSanPaz
    End Get
    Set(ByVal value As String)
        Me.ReportPropertyChanging("tesseraSanPaz")
        Me._tesseraSanPaz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
        Me.ReportPropertyChanged("tesseraSanPaz")
    End Set
End Property
Private _tesseraSanPaz As String

#End Region


End Class
