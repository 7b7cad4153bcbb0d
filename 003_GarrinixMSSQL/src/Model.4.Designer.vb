Option Strict On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic.CompilerServices

<Serializable(), _
 DataContract(IsReference:=true), _
 EdmEntityType(NamespaceName:="GARRINIXModel", Name:="EsenzioneMEF")> _
Public Class EsenzioneMEF
    Inherits EntityObject
    Public Shared Function CreateEsenzioneMEF(ByVal id As System.Guid) As EsenzioneMEF
        Dim entity As New EsenzioneMEF()
        entity.id = id
        Return entity
    End Function
    Private _id As System.Guid
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
     DataMember()> _
    Public Property id() As System.Guid
        Get
            Return Me._id
        End Get
        Set(ByVal value As System.Guid)
            If (Not (Me._id = value)) Then
                Me.ReportPropertyChanging("id")
                Me._id = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("id")
            End If
        End Set
    End Property
    Private _codiceFiscale As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property codiceFiscale() As String
        Get
            Return Me._codiceFiscale
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codiceFiscale")
            Me._codiceFiscale = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceFiscale")
        End Set
    End Property
    Private _cognome As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property cognome() As String
        Get
            Return Me._cognome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cognome")
            Me._cognome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cognome")
        End Set
    End Property
    Private _nome As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome")
            Me._nome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _codiceEsenzione As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property codiceEsenzione() As String
        Get
            Return Me._codiceEsenzione
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codiceEsenzione")
            Me._codiceEsenzione = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codiceEsenzione")
        End Set
    End Property
    Private _dataInizio As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property dataInizio() As Nullable(Of Date)
        Get
            Return Me._dataInizio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("dataInizio")
            Me._dataInizio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataInizio")
        End Set
    End Property
    Private _dataFine As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property dataFine() As Nullable(Of Date)
        Get
            Return Me._dataFine
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("dataFine")
            Me._dataFine = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataFine")
        End Set
    End Property
End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=true), _
 EdmEntityType(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Accessi")> _
Public Class FL59BIS_Accessi
    Inherits EntityObject
    Public Shared Function CreateFL59BIS_Accessi(ByVal id As String) As FL59BIS_Accessi
        Dim entity As New FL59BIS_Accessi()
        entity.ID = id
        Return entity
    End Function
    Private _ID As String
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
     DataMember()> _
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal value As String)
            If (Not (_ID = value)) Then
                Me.ReportPropertyChanging("ID")
                Me._ID = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _FlussoID As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property FlussoID() As Nullable(Of Integer)
        Get
            Return Me._FlussoID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("FlussoID")
            Me._FlussoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _Codcli As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Codcli() As Nullable(Of Integer)
        Get
            Return Me._Codcli
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Codcli")
            Me._Codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _DataAccesso As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DataAccesso() As Nullable(Of Date)
        Get
            Return Me._DataAccesso
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataAccesso")
            Me._DataAccesso = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataAccesso")
        End Set
    End Property
    Private _CodAccesso As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property CodAccesso() As String
        Get
            Return Me._CodAccesso
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodAccesso")
            Me._CodAccesso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CodAccesso")
        End Set
    End Property
    Private _DescAccesso As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DescAccesso() As String
        Get
            Return Me._DescAccesso
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescAccesso")
            Me._DescAccesso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("DescAccesso")
        End Set
    End Property
    Private _Op As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Commento As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=true), _
 EdmEntityType(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Domiciliari")> _
Public Class FL59BIS_Domiciliari
    Inherits EntityObject
    Public Shared Function CreateFL59BIS_Domiciliari(ByVal id As String) As FL59BIS_Domiciliari
        Dim entity As New FL59BIS_Domiciliari()
        entity.ID = id
        Return entity
    End Function
    Private _ID As String
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
     DataMember()> _
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal value As String)
            If (Not (_ID = value)) Then
                Me.ReportPropertyChanging("ID")
                Me._ID = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _FlussoID As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property FlussoID() As Nullable(Of Integer)
        Get
            Return Me._FlussoID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("FlussoID")
            Me._FlussoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _Codcli As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Codcli() As Nullable(Of Integer)
        Get
            Return Me._Codcli
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Codcli")
            Me._Codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _CodVisita As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property CodVisita() As String
        Get
            Return Me._CodVisita
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodVisita")
            Me._CodVisita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CodVisita")
        End Set
    End Property
    Private _DescVisita As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DescVisita() As String
        Get
            Return Me._DescVisita
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescVisita")
            Me._DescVisita = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("DescVisita")
        End Set
    End Property
    Private _DataVisita As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DataVisita() As Nullable(Of Date)
        Get
            Return Me._DataVisita
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataVisita")
            Me._DataVisita = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataVisita")
        End Set
    End Property
    Private _Op As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Commento As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=true), _
 EdmEntityType(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Flussi")> _
Public Class FL59BIS_Flussi
    Inherits EntityObject
    Public Shared Function CreateFL59BIS_Flussi(ByVal flussoID As Int32) As FL59BIS_Flussi
        Dim entity As New FL59BIS_Flussi()
        entity.FlussoID = flussoID
        Return entity
    End Function
    Private _FlussoID As Int32
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
     DataMember()> _
    Public Property FlussoID() As Int32
        Get
            Return Me._FlussoID
        End Get
        Set(ByVal value As Int32)
            If (Not (Me._FlussoID = value)) Then
                Me.ReportPropertyChanging("FlussoID")
                Me._FlussoID = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("FlussoID")
            End If
        End Set
    End Property
    Private _DataCreazione As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DataCreazione() As Nullable(Of Date)
        Get
            Return Me._DataCreazione
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataCreazione")
            Me._DataCreazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataCreazione")
        End Set
    End Property
    Private _Data1 As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Data1() As Nullable(Of Date)
        Get
            Return Me._Data1
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("Data1")
            Me._Data1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Data1")
        End Set
    End Property
    Private _Data2 As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Data2() As Nullable(Of Date)
        Get
            Return Me._Data2
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("Data2")
            Me._Data2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Data2")
        End Set
    End Property
    Private _Anno As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Anno() As String
        Get
            Return Me._Anno
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Anno")
            Me._Anno = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Anno")
        End Set
    End Property
    Private _Mese As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Mese() As String
        Get
            Return Me._Mese
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Mese")
            Me._Mese = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Mese")
        End Set
    End Property
    Private _Tipo As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _UtGarrinix As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property UtGarrinix() As String
        Get
            Return Me._UtGarrinix
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("UtGarrinix")
            Me._UtGarrinix = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("UtGarrinix")
        End Set
    End Property
    Private _ComputerUser As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property ComputerUser() As String
        Get
            Return Me._ComputerUser
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ComputerUser")
            Me._ComputerUser = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ComputerUser")
        End Set
    End Property
    Private _ComputerName As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property ComputerName() As String
        Get
            Return Me._ComputerName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ComputerName")
            Me._ComputerName = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ComputerName")
        End Set
    End Property
    Private _Inviato As Nullable(Of Boolean)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Inviato() As Nullable(Of Boolean)
        Get
            Return Me._Inviato
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("Inviato")
            Me._Inviato = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Inviato")
        End Set
    End Property
    Private _DataInvio As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DataInvio() As Nullable(Of Date)
        Get
            Return Me._DataInvio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataInvio")
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    Private _Op As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Flusso As Byte()
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Flusso() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Flusso)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Flusso")
            Me._Flusso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Flusso")
        End Set
    End Property
    Private _Esito As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Esito() As String
        Get
            Return Me._Esito
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Esito")
            Me._Esito = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Esito")
        End Set
    End Property
    Private _Risposta As Byte()
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Risposta() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Risposta)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Risposta")
            Me._Risposta = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Risposta")
        End Set
    End Property
    Private _Commento As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _CodMed As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property CodMed() As String
        Get
            Return Me._CodMed
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodMed")
            Me._CodMed = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CodMed")
        End Set
    End Property
End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=true), _
 EdmEntityType(NamespaceName:="GARRINIXModel", Name:="FL59BIS_Pip")> _
Public Class FL59BIS_Pip
    Inherits EntityObject
    Public Shared Function CreateFL59BIS_Pip(ByVal id As String) As FL59BIS_Pip
        Dim entity As New FL59BIS_Pip()
        entity.ID = id
        Return entity
    End Function
    Private _ID As String
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
     DataMember()> _
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal value As String)
            If (Not (_ID = value)) Then
                Me.ReportPropertyChanging("ID")
                Me._ID = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("ID")
            End If
        End Set
    End Property
    Private _FlussoID As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property FlussoID() As Nullable(Of Integer)
        Get
            Return Me._FlussoID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("FlussoID")
            Me._FlussoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlussoID")
        End Set
    End Property
    Private _Codcli As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Codcli() As Nullable(Of Integer)
        Get
            Return Me._Codcli
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Codcli")
            Me._Codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Codcli")
        End Set
    End Property
    Private _Npresc As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Npresc() As Nullable(Of Integer)
        Get
            Return Me._Npresc
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Npresc")
            Me._Npresc = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Npresc")
        End Set
    End Property
    Private _DataPip As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DataPip() As Nullable(Of Date)
        Get
            Return Me._DataPip
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataPip")
            Me._DataPip = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataPip")
        End Set
    End Property
    Private _CodPip As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property CodPip() As String
        Get
            Return Me._CodPip
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodPip")
            Me._CodPip = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CodPip")
        End Set
    End Property
    Private _DescPip As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property DescPip() As String
        Get
            Return Me._DescPip
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescPip")
            Me._DescPip = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("DescPip")
        End Set
    End Property
    Private _Op As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Op() As String
        Get
            Return Me._Op
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Op")
            Me._Op = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Op")
        End Set
    End Property
    Private _Commento As String
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
     DataMember()> _
    Public Property Commento() As String
        Get
            Return Me._Commento
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Commento")
            Me._Commento = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Commento")
        End Set
    End Property
End Class
