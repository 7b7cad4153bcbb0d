Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.Metadata.Edm


<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ra"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class ra
    Inherits EntityObject
    
    Private _codcli As Integer
    '''<summary>
    '''There are no comments for Property codcli in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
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
    
    Private _tipo As String
    '''<summary>
    '''There are no comments for Property tipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set
            If Not String.Equals(Me._tipo, value) Then
                Me.ReportPropertyChanging("tipo")
                Me._tipo = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("tipo")
            End If
        End Set
    End Property
    
    Private _data As Double
    '''<summary>
    '''There are no comments for Property data in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property data() As Double
        Get
            Return Me._data
        End Get
        Set
            If (Me._data <> value) Then
                Me.ReportPropertyChanging("data")
                Me._data = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data")
            End If
        End Set
    End Property
    
    Private _filler As String
    '''<summary>
    '''There are no comments for Property filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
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
    
    Private _dex As String
    '''<summary>
    '''There are no comments for Property dex in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property dex() As String
        Get
            Return Me._dex
        End Get
        Set
            Me.ReportPropertyChanging("dex")
            Me._dex = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex")
        End Set
    End Property
    
    '''<summary>
    '''Create a new ra object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="tipo">Initial value of the tipo property.</param>
    '''<param name="data">Initial value of the data property.</param>
    Public Shared Function Createra(ByVal codcli As Integer, ByVal tipo As String, ByVal data As Double) As ra
        Dim ra As New ra()
        ra.codcli = codcli
        ra.tipo = tipo
        ra.data = data
        Return ra
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="raesiti"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class raesiti
    Inherits EntityObject
    
    Private _raetpo As String
    '''<summary>
    '''There are no comments for Property raetpo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property raetpo() As String
        Get
            Return Me._raetpo
        End Get
        Set
            Me.ReportPropertyChanging("raetpo")
            Me._raetpo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("raetpo")
        End Set
    End Property
    
    Private _raecod As String
    '''<summary>
    '''There are no comments for Property raecod in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property raecod() As String
        Get
            Return Me._raecod
        End Get
        Set
            If Not String.Equals(Me._raecod, value) Then
                Me.ReportPropertyChanging("raecod")
                Me._raecod = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("raecod")
            End If
        End Set
    End Property
    
    Private _raeexl As String
    '''<summary>
    '''There are no comments for Property raeexl in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property raeexl() As String
        Get
            Return Me._raeexl
        End Get
        Set
            Me.ReportPropertyChanging("raeexl")
            Me._raeexl = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("raeexl")
        End Set
    End Property
    
    Private _filler As String
    '''<summary>
    '''There are no comments for Property filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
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
    
    Private _raevoci As String
    '''<summary>
    '''There are no comments for Property raevoci in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property raevoci() As String
        Get
            Return Me._raevoci
        End Get
        Set
            Me.ReportPropertyChanging("raevoci")
            Me._raevoci = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("raevoci")
        End Set
    End Property
    
    '''<summary>
    '''Create a new raesiti object.
    '''</summary>
    '''<param name="raecod">Initial value of the raecod property.</param>
    Public Shared Function Createraesiti(ByVal raecod As String) As raesiti
        Dim raesiti As New raesiti()
        raesiti.raecod = raecod
        Return raesiti
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="raf"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class raf
    Inherits EntityObject
    
    Private _codcli As Integer
    '''<summary>
    '''There are no comments for Property codcli in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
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
    
    Private _ATC As String
    '''<summary>
    '''There are no comments for Property ATC in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property ATC() As String
        Get
            Return Me._ATC
        End Get
        Set
            Me.ReportPropertyChanging("ATC")
            Me._ATC = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ATC")
        End Set
    End Property
    
    Private _KeyFarm As Integer
    '''<summary>
    '''There are no comments for Property KeyFarm in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property KeyFarm() As Integer
        Get
            Return Me._KeyFarm
        End Get
        Set
            If (Me._KeyFarm <> value) Then
                Me.ReportPropertyChanging("KeyFarm")
                Me._KeyFarm = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("KeyFarm")
            End If
        End Set
    End Property
    
    Private _data As Double
    '''<summary>
    '''There are no comments for Property data in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property data() As Double
        Get
            Return Me._data
        End Get
        Set
            If (Me._data <> value) Then
                Me.ReportPropertyChanging("data")
                Me._data = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data")
            End If
        End Set
    End Property
    
    Private _buco As String
    '''<summary>
    '''There are no comments for Property buco in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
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
    
    Private _dex As String
    '''<summary>
    '''There are no comments for Property dex in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property dex() As String
        Get
            Return Me._dex
        End Get
        Set
            Me.ReportPropertyChanging("dex")
            Me._dex = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex")
        End Set
    End Property
    
    '''<summary>
    '''Create a new raf object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="keyFarm">Initial value of the KeyFarm property.</param>
    '''<param name="data">Initial value of the data property.</param>
    Public Shared Function Createraf(ByVal codcli As Integer, ByVal keyFarm As Integer, ByVal data As Double) As raf
        Dim raf As New raf()
        raf.codcli = codcli
        raf.KeyFarm = keyFarm
        raf.data = data
        Return raf
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="regdiab"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class regdiab
    Inherits EntityObject
    
    Private _codcli As Integer
    '''<summary>
    '''There are no comments for Property codcli in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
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
    
    Private _cstatus As String
    '''<summary>
    '''There are no comments for Property cstatus in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property cstatus() As String
        Get
            Return Me._cstatus
        End Get
        Set
            Me.ReportPropertyChanging("cstatus")
            Me._cstatus = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cstatus")
        End Set
    End Property
    
    Private _datainizio As Nullable(Of Integer)
    '''<summary>
    '''There are no comments for Property datainizio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property datainizio() As Nullable(Of Integer)
        Get
            Return Me._datainizio
        End Get
        Set
            Me.ReportPropertyChanging("datainizio")
            Me._datainizio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datainizio")
        End Set
    End Property
    
    Private _datafine As Nullable(Of Integer)
    '''<summary>
    '''There are no comments for Property datafine in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property datafine() As Nullable(Of Integer)
        Get
            Return Me._datafine
        End Get
        Set
            Me.ReportPropertyChanging("datafine")
            Me._datafine = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datafine")
        End Set
    End Property
    
    Private _centroautorizz As String
    '''<summary>
    '''There are no comments for Property centroautorizz in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property centroautorizz() As String
        Get
            Return Me._centroautorizz
        End Get
        Set
            Me.ReportPropertyChanging("centroautorizz")
            Me._centroautorizz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("centroautorizz")
        End Set
    End Property
    
    Private _medicoautorizz As String
    '''<summary>
    '''There are no comments for Property medicoautorizz in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property medicoautorizz() As String
        Get
            Return Me._medicoautorizz
        End Get
        Set
            Me.ReportPropertyChanging("medicoautorizz")
            Me._medicoautorizz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("medicoautorizz")
        End Set
    End Property
    
    Private _ctipologia As String
    '''<summary>
    '''There are no comments for Property ctipologia in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property ctipologia() As String
        Get
            Return Me._ctipologia
        End Get
        Set
            Me.ReportPropertyChanging("ctipologia")
            Me._ctipologia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ctipologia")
        End Set
    End Property
    
    Private _filler As String
    '''<summary>
    '''There are no comments for Property filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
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
    
    Private _note As String
    '''<summary>
    '''There are no comments for Property note in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    
    '''<summary>
    '''Create a new regdiab object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    Public Shared Function Createregdiab(ByVal codcli As Integer) As regdiab
        Dim regdiab As New regdiab()
        regdiab.codcli = codcli
        Return regdiab
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="Regioni"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class Regioni
    Inherits EntityObject
    
    Private _codRegione As String
    '''<summary>
    '''There are no comments for Property codRegione in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property codRegione() As String
        Get
            Return Me._codRegione
        End Get
        Set
            If Not String.Equals(Me._codRegione, value) Then
                Me.ReportPropertyChanging("codRegione")
                Me._codRegione = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codRegione")
            End If
        End Set
    End Property
    
    Private _codIstat As String
    '''<summary>
    '''There are no comments for Property codIstat in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codIstat() As String
        Get
            Return Me._codIstat
        End Get
        Set
            Me.ReportPropertyChanging("codIstat")
            Me._codIstat = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codIstat")
        End Set
    End Property
    
    Private _Regione As String
    '''<summary>
    '''There are no comments for Property Regione in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property Regione() As String
        Get
            Return Me._Regione
        End Get
        Set
            Me.ReportPropertyChanging("Regione")
            Me._Regione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Regione")
        End Set
    End Property
    
    '''<summary>
    '''Create a new Regioni object.
    '''</summary>
    '''<param name="codRegione">Initial value of the codRegione property.</param>
    Public Shared Function CreateRegioni(ByVal codRegione As String) As Regioni
        Dim Regioni As New Regioni()
        Regioni.codRegione = codRegione
        Return Regioni
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="reguls"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class reguls
    Inherits EntityObject
    
    Private _codcli As Integer
    '''<summary>
    '''There are no comments for Property codcli in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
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
    
    Private _datainizio As Nullable(Of Double)
    '''<summary>
    '''There are no comments for Property datainizio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property datainizio() As Nullable(Of Double)
        Get
            Return Me._datainizio
        End Get
        Set
            Me.ReportPropertyChanging("datainizio")
            Me._datainizio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datainizio")
        End Set
    End Property
    
    Private _datafine As Nullable(Of Double)
    '''<summary>
    '''There are no comments for Property datafine in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property datafine() As Nullable(Of Double)
        Get
            Return Me._datafine
        End Get
        Set
            Me.ReportPropertyChanging("datafine")
            Me._datafine = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datafine")
        End Set
    End Property
    
    Private _autorizzazione As String
    '''<summary>
    '''There are no comments for Property autorizzazione in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property autorizzazione() As String
        Get
            Return Me._autorizzazione
        End Get
        Set
            Me.ReportPropertyChanging("autorizzazione")
            Me._autorizzazione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("autorizzazione")
        End Set
    End Property
    
    Private _keyfarm As Integer
    '''<summary>
    '''There are no comments for Property keyfarm in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property keyfarm() As Integer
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
    
    Private _cregremota As String
    '''<summary>
    '''There are no comments for Property cregremota in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property cregremota() As String
        Get
            Return Me._cregremota
        End Get
        Set
            Me.ReportPropertyChanging("cregremota")
            Me._cregremota = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cregremota")
        End Set
    End Property
    
    Private _filler As String
    '''<summary>
    '''There are no comments for Property filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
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
    
    Private _note As String
    '''<summary>
    '''There are no comments for Property note in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    
    '''<summary>
    '''Create a new reguls object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="keyfarm">Initial value of the keyfarm property.</param>
    Public Shared Function Createreguls(ByVal codcli As Integer, ByVal keyfarm As Integer) As reguls
        Dim reguls As New reguls()
        reguls.codcli = codcli
        reguls.keyfarm = keyfarm
        Return reguls
    End Function
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ricettari"),  _
 SerializableAttribute(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class ricettari
    Inherits EntityObject
    
    Private _codice As String
    '''<summary>
    '''There are no comments for Property codice in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property codice() As String
        Get
            Return Me._codice
        End Get
        Set
            If Not String.Equals(Me._codice, value) Then
                Me.ReportPropertyChanging("codice")
                Me._codice = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codice")
            End If
        End Set
    End Property
    
    Private _stampante As String
    '''<summary>
    '''There are no comments for Property stampante in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property stampante() As String
        Get
            Return Me._stampante
        End Get
        Set
            Me.ReportPropertyChanging("stampante")
            Me._stampante = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stampante")
        End Set
    End Property
    
    Private _descrizione As String
    '''<summary>
    '''There are no comments for Property descrizione in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return Me._descrizione
        End Get
        Set
            Me.ReportPropertyChanging("descrizione")
            Me._descrizione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizione")
        End Set
    End Property
    
    Private _annoriferim As Nullable(Of Short)
    '''<summary>
    '''There are no comments for Property annoriferim in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property annoriferim() As Nullable(Of Short)
        Get
            Return Me._annoriferim
        End Get
        Set
            Me.ReportPropertyChanging("annoriferim")
            Me._annoriferim = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("annoriferim")
        End Set
    End Property
    
    Private _codregione As String
    '''<summary>
    '''There are no comments for Property codregione in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codregione() As String
        Get
            Return Me._codregione
        End Get
        Set
            Me.ReportPropertyChanging("codregione")
            Me._codregione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codregione")
        End Set
    End Property
    
    Private _codasl As String
    '''<summary>
    '''There are no comments for Property codasl in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codasl() As String
        Get
            Return Me._codasl
        End Get
        Set
            Me.ReportPropertyChanging("codasl")
            Me._codasl = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codasl")
        End Set
    End Property
    
    Private _codspecializ As String
    '''<summary>
    '''There are no comments for Property codspecializ in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codspecializ() As String
        Get
            Return Me._codspecializ
        End Get
        Set
            Me.ReportPropertyChanging("codspecializ")
            Me._codspecializ = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codspecializ")
        End Set
    End Property
    
    Private _codstrutt As String
    '''<summary>
    '''There are no comments for Property codstrutt in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property codstrutt() As String
        Get
            Return Me._codstrutt
        End Get
        Set
            Me.ReportPropertyChanging("codstrutt")
            Me._codstrutt = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codstrutt")
        End Set
    End Property
    
    Private _note As String
    '''<summary>
    '''There are no comments for Property note in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    
    Private _iup_precod As String
    '''<summary>
    '''There are no comments for Property iup_precod in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_precod() As String
        Get
            Return Me._iup_precod
        End Get
        Set
            Me.ReportPropertyChanging("iup_precod")
            Me._iup_precod = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("iup_precod")
        End Set
    End Property
    
    Private _iup_progre As Nullable(Of Short)
    '''<summary>
    '''There are no comments for Property iup_progre in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_progre() As Nullable(Of Short)
        Get
            Return Me._iup_progre
        End Get
        Set
            Me.ReportPropertyChanging("iup_progre")
            Me._iup_progre = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("iup_progre")
        End Set
    End Property
    
    Private _iup_pstcod As String
    '''<summary>
    '''There are no comments for Property iup_pstcod in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_pstcod() As String
        Get
            Return Me._iup_pstcod
        End Get
        Set
            Me.ReportPropertyChanging("iup_pstcod")
            Me._iup_pstcod = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("iup_pstcod")
        End Set
    End Property
    
    Private _iup_finoal As Nullable(Of Short)
    '''<summary>
    '''There are no comments for Property iup_finoal in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_finoal() As Nullable(Of Short)
        Get
            Return Me._iup_finoal
        End Get
        Set
            Me.ReportPropertyChanging("iup_finoal")
            Me._iup_finoal = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("iup_finoal")
        End Set
    End Property
    
    Private _iup_ultimd As Nullable(Of Double)
    '''<summary>
    '''There are no comments for Property iup_ultimd in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_ultimd() As Nullable(Of Double)
        Get
            Return Me._iup_ultimd
        End Get
        Set
            Me.ReportPropertyChanging("iup_ultimd")
            Me._iup_ultimd = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("iup_ultimd")
        End Set
    End Property
    
    Private _iup_ultimu As String
    '''<summary>
    '''There are no comments for Property iup_ultimu in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property iup_ultimu() As String
        Get
            Return Me._iup_ultimu
        End Get
        Set
            Me.ReportPropertyChanging("iup_ultimu")
            Me._iup_ultimu = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("iup_ultimu")
        End Set
    End Property
    
    Private _filler As String
    '''<summary>
    '''There are no comments for Property filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true), _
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
    
    '''<summary>
    '''Create a new ricettari object.
    '''</summary>
    '''<param name="codice">Initial value of the codice property.</param>
    Public Shared Function Createricettari(ByVal codice As String) As ricettari
        Dim ricettari As New ricettari()
        ricettari.codice = codice
        Return ricettari
    End Function
End Class
