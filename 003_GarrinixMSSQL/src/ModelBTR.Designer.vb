Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="prescriz")> _
<DataContract(IsReference:=True)> _
Partial Public Class prescriz
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new prescriz object.
    ''' </summary>
    ''' <param name="codcli">Initial value of the Codcli property.</param>
    ''' <param name="numPresc">Initial value of the NumPresc property.</param>
    Public Shared Function Createprescriz(ByVal codcli As Integer, ByVal numPresc As Integer) As prescriz
        Dim prescriz As New prescriz
        prescriz.Codcli = codcli
        prescriz.NumPresc = numPresc
        Return prescriz
    End Function

#End Region
#Region "Primitive Properties"

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property Codcli() As Integer
        Get
            Return _Codcli
        End Get
        Set(ByVal Value As Integer)
            If _Codcli <> Value Then
                ReportPropertyChanging("Codcli")
                _Codcli = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("Codcli")
            End If
        End Set
    End Property
    Private _Codcli As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Data() As Nullable(Of Double)
        Get
            Return _Data
        End Get
        Set(ByVal Value As Nullable(Of Double))
            ReportPropertyChanging("Data")
            _Data = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Data")
        End Set
    End Property
    Private _Data As Nullable(Of Double)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property TIcket() As String
        Get
            Return _TIcket
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("TIcket")
            _TIcket = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("TIcket")
        End Set
    End Property
    Private _TIcket As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Sugg() As String
        Get
            Return _Sugg
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Sugg")
            _Sugg = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Sugg")
        End Set
    End Property
    Private _Sugg As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property BUCO_01() As String
        Get
            Return _BUCO_01
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("BUCO_01")
            _BUCO_01 = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("BUCO_01")
        End Set
    End Property
    Private _BUCO_01 As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property qta() As Nullable(Of Short)
        Get
            Return _qta
        End Get
        Set(ByVal Value As Nullable(Of Short))
            ReportPropertyChanging("qta")
            _qta = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("qta")
        End Set
    End Property
    Private _qta As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumPresc() As Integer
        Get
            Return _NumPresc
        End Get
        Set(ByVal Value As Integer)
            If _NumPresc <> Value Then
                ReportPropertyChanging("NumPresc")
                _NumPresc = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("NumPresc")
            End If
        End Set
    End Property
    Private _NumPresc As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property KeyFarm() As Nullable(Of Integer)
        Get
            Return _KeyFarm
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("KeyFarm")
            _KeyFarm = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("KeyFarm")
        End Set
    End Property
    Private _KeyFarm As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property SSN() As String
        Get
            Return _SSN
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("SSN")
            _SSN = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("SSN")
        End Set
    End Property
    Private _SSN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Utente() As String
        Get
            Return _Utente
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Utente")
            _Utente = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Utente")
        End Set
    End Property
    Private _Utente As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Diagnosi() As String
        Get
            Return _Diagnosi
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Diagnosi")
            _Diagnosi = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Diagnosi")
        End Set
    End Property
    Private _Diagnosi As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodPat() As String
        Get
            Return _CodPat
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("CodPat")
            _CodPat = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("CodPat")
        End Set
    End Property
    Private _CodPat As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NumTicket() As String
        Get
            Return _NumTicket
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("NumTicket")
            _NumTicket = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("NumTicket")
        End Set
    End Property
    Private _NumTicket As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Prezzo() As Nullable(Of Integer)
        Get
            Return _Prezzo
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("Prezzo")
            _Prezzo = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Prezzo")
        End Set
    End Property
    Private _Prezzo As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodPrest() As String
        Get
            Return _CodPrest
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("CodPrest")
            _CodPrest = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("CodPrest")
        End Set
    End Property
    Private _CodPrest As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tab() As Nullable(Of Short)
        Get
            Return _Tab
        End Get
        Set(ByVal Value As Nullable(Of Short))
            ReportPropertyChanging("Tab")
            _Tab = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Tab")
        End Set
    End Property
    Private _Tab As Nullable(Of Short)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Eta() As Nullable(Of Short)
        Get
            Return _Eta
        End Get
        Set(ByVal Value As Nullable(Of Short))
            ReportPropertyChanging("Eta")
            _Eta = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Eta")
        End Set
    End Property
    Private _Eta As Nullable(Of Short)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property AR() As String
        Get
            Return _AR
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("AR")
            _AR = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("AR")
        End Set
    End Property
    Private _AR As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Fascia() As String
        Get
            Return _Fascia
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Fascia")
            _Fascia = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Fascia")
        End Set
    End Property
    Private _Fascia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Ripetibile() As String
        Get
            Return _Ripetibile
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Ripetibile")
            _Ripetibile = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Ripetibile")
        End Set
    End Property
    Private _Ripetibile As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property RegistroULS() As String
        Get
            Return _RegistroULS
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("RegistroULS")
            _RegistroULS = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("RegistroULS")
        End Set
    End Property
    Private _RegistroULS As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodMEd() As String
        Get
            Return _CodMEd
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("CodMEd")
            _CodMEd = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("CodMEd")
        End Set
    End Property
    Private _CodMEd As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property NoteCuf() As String
        Get
            Return _NoteCuf
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("NoteCuf")
            _NoteCuf = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("NoteCuf")
        End Set
    End Property
    Private _NoteCuf As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property StrutPriv() As String
        Get
            Return _StrutPriv
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("StrutPriv")
            _StrutPriv = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("StrutPriv")
        End Set
    End Property
    Private _StrutPriv As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Urgente() As String
        Get
            Return _Urgente
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Urgente")
            _Urgente = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Urgente")
        End Set
    End Property
    Private _Urgente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Esterna() As String
        Get
            Return _Esterna
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Esterna")
            _Esterna = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Esterna")
        End Set
    End Property
    Private _Esterna As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ctpobdf() As String
        Get
            Return _ctpobdf
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("ctpobdf")
            _ctpobdf = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("ctpobdf")
        End Set
    End Property
    Private _ctpobdf As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Dex() As String
        Get
            Return _Dex
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Dex")
            _Dex = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Dex")
        End Set
    End Property
    Private _Dex As String

#End Region
End Class

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="problemi")> _
Partial Public Class problemi
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new problemi object.
    ''' </summary>
    ''' <param name="codcli">Initial value of the codcli property.</param>
    ''' <param name="diagnosi">Initial value of the diagnosi property.</param>
    ''' <param name="dexDiagnosi">Initial value of the dexDiagnosi property.</param>
    Public Shared Function Createproblemi(ByVal codcli As Integer, ByVal diagnosi As String, ByVal dexDiagnosi As String) As problemi
        Dim problemi As New problemi
        problemi.codcli = codcli
        problemi.diagnosi = diagnosi
        problemi.dexDiagnosi = dexDiagnosi
        Return problemi
    End Function

#End Region
#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set(ByVal Value As Integer)
            If _codcli <> Value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property diagnosi() As String
        Get
            Return _diagnosi
        End Get
        Set(ByVal Value As String)
            If _diagnosi <> Value Then
                ReportPropertyChanging("diagnosi")
                _diagnosi = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("diagnosi")
            End If
        End Set
    End Property
    Private _diagnosi As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property dataA() As Nullable(Of Double)
        Get
            Return _dataA
        End Get
        Set(ByVal Value As Nullable(Of Double))
            ReportPropertyChanging("dataA")
            _dataA = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("dataA")
        End Set
    End Property
    Private _dataA As Nullable(Of Double)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("status")
            _status = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property cronico() As String
        Get
            Return _cronico
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("cronico")
            _cronico = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("cronico")
        End Set
    End Property
    Private _cronico As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property dexDiagnosi() As String
        Get
            Return _dexDiagnosi
        End Get
        Set(ByVal Value As String)
            If _dexDiagnosi <> Value Then
                ReportPropertyChanging("dexDiagnosi")
                _dexDiagnosi = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("dexDiagnosi")
            End If
        End Set
    End Property
    Private _dexDiagnosi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property datam() As Nullable(Of Double)
        Get
            Return _datam
        End Get
        Set(ByVal Value As Nullable(Of Double))
            ReportPropertyChanging("datam")
            _datam = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("datam")
        End Set
    End Property
    Private _datam As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property np() As Nullable(Of Integer)
        Get
            Return _np
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("np")
            _np = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("np")
        End Set
    End Property
    Private _np As Nullable(Of Integer)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property commento() As String
        Get
            Return _commento
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("commento")
            _commento = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("commento")
        End Set
    End Property
    Private _commento As String

#End Region
End Class

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="Psp")> _
<DataContract(IsReference:=True)> _
Partial Public Class Psp
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new Psp object.
    ''' </summary>
    ''' <param name="codPsp">Initial value of the CodPsp property.</param>
    Public Shared Function CreatePsp(ByVal codPsp As String) As Psp
        Dim psp As New Psp
        psp.CodPsp = codPsp
        Return psp
    End Function

#End Region
#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CodPsp() As String
        Get
            Return _CodPsp
        End Get
        Set(ByVal Value As String)
            If _CodPsp <> Value Then
                ReportPropertyChanging("CodPsp")
                _CodPsp = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("CodPsp")
            End If
        End Set
    End Property
    Private _CodPsp As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodNaz() As String
        Get
            Return _CodNaz
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("CodNaz")
            _CodNaz = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("CodNaz")
        End Set
    End Property
    Private _CodNaz As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DexpSp() As String
        Get
            Return _DexpSp
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("DexpSp")
            _DexpSp = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("DexpSp")
        End Set
    End Property
    Private _DexpSp As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Prezzo() As Nullable(Of Integer)
        Get
            Return _Prezzo
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("Prezzo")
            _Prezzo = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Prezzo")
        End Set
    End Property
    Private _Prezzo As Nullable(Of Integer)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Ticket() As Nullable(Of Integer)
        Get
            Return _Ticket
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ReportPropertyChanging("Ticket")
            _Ticket = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Ticket")
        End Set
    End Property
    Private _Ticket As Nullable(Of Integer)

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Escludi() As String
        Get
            Return _Escludi
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Escludi")
            _Escludi = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Escludi")
        End Set
    End Property
    Private _Escludi As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Classe() As String
        Get
            Return _Classe
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Classe")
            _Classe = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Classe")
        End Set
    End Property
    Private _Classe As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property EsBuff() As String
        Get
            Return _EsBuff
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("EsBuff")
            _EsBuff = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("EsBuff")
        End Set
    End Property
    Private _EsBuff As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Nota() As String
        Get
            Return _Nota
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Nota")
            _Nota = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Nota")
        End Set
    End Property
    Private _Nota As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Data_agg() As Nullable(Of Double)
        Get
            Return _Data_agg
        End Get
        Set(ByVal Value As Nullable(Of Double))
            ReportPropertyChanging("Data_agg")
            _Data_agg = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Data_agg")
        End Set
    End Property
    Private _Data_agg As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    <DataMemberAttribute()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set(ByVal Value As String)
            ReportPropertyChanging("Filler")
            _Filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

#End Region
End Class
