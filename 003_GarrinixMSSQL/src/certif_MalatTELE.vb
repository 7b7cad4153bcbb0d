' Holds one certif_MalatTELE row for Entity Framework object services and also publishes the class
' to COM clients. A caller either uses Createcertif_MalatTELE, which fills the three key values,
' or sets properties one at a time. Every setter sends its value through
' StructuralObject.SetValidValue and wraps the field write in ReportPropertyChanging and
' ReportPropertyChanged, which is how an attached context learns of edits. Key setters skip all of
' that when the value is unchanged, while every non-key setter reports each assignment. The
' DataMember attributes sit on the properties, so data contract deserialization also runs through
' these setters.
Option Strict Off
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one row of the certif_MalatTELE type in the ModelGarrinixBTR model. Entity
''' Framework matches this class to the model through the NamespaceName and Name strings, so
''' those strings must keep matching the model even if the class is renamed. IsReference:=True
''' makes the data contract serializer write an object reached twice only once and refer back to
''' it. A row is identified by codcli, codcert and data together.
''' </summary>
<DataContract(IsReference:=True), Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="certif_MalatTELE")>
<ComClass("89623dc4-9069-4e56-a554-70a2bb34c7ca", "2de3fce9-56cb-486c-b0af-73e538c3f4a4", "d377458c-367e-45a5-bf12-0456cb21c9c9")>
Public Class certif_MalatTELE
    Inherits EntityObject
    ''' <summary>
    ''' The three constants repeat the GUIDs written literally in the ComClass attribute. COM
    ''' clients bind to these identities, so a GUID changed in one place must be changed in the
    ''' other as well.
    ''' </summary>
    Public Const ClassId As String = "89623dc4-9069-4e56-a554-70a2bb34c7ca"
    ''' <summary>
    ''' Identifies the class interface that ComClass builds from the public members, including every
    ''' entity property below.
    ''' </summary>
    Public Const InterfaceId As String = "2de3fce9-56cb-486c-b0af-73e538c3f4a4"
    ''' <summary>
    ''' Identifies the events interface that ComClass builds for the class.
    ''' </summary>
    Public Const EventsId As String = "d377458c-367e-45a5-bf12-0456cb21c9c9"
#Region "Factory Method"

    ''' <summary>
    ''' Create a new certif_MalatTELE object.
    ''' </summary>
    ''' <param name="codcli">Initial value of the codcli property.</param>
    ''' <param name="codcert">Initial value of the codcert property.</param>
    ''' <param name="data">Initial value of the data property.</param>
    Public Shared Function Createcertif_MalatTELE(ByVal codcli As Integer, ByVal codcert As Short, ByVal data As Double) As certif_MalatTELE
        ' A new object starts with codcli 0, codcert 0 and data 0.0. Because the keys are set
        ' through their properties, passing 0 for any of them takes the unchanged branch and
        ' raises no notification, while non-zero values do.
        Dim certif_MalatTELE As New certif_MalatTELE()
        certif_MalatTELE.codcli = codcli
        certif_MalatTELE.codcert = codcert
        certif_MalatTELE.data = data
        Return certif_MalatTELE
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property codcli() As Integer
        Get
            ' Getters read the backing field directly and raise no events, so reads do not touch
            ' the change tracker.
            Return Me._codcli
        End Get
        Set(ByVal value As Integer)
            ' Object Services does not let the key of a tracked entity change, so reporting only a
            ' real change lets the same key be assigned again without going through that rule.
            ' Example: codcli 42 set to 42 does nothing, while set to 43 it notifies and writes.
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                ' SetValidValue on a non-nullable Integer has no null to reject and returns value
                ' as it is.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property codcert() As Short
        Get
            Return Me._codcert
        End Get
        Set(ByVal value As Short)
            ' Under Option Strict Off, an Integer assigned to this Short property is narrowed
            ' implicitly before the setter runs. With VB's default overflow checking, a value
            ' outside -32768 to 32767 fails there with an OverflowException.
            If Me._codcert <> value Then
                Me.ReportPropertyChanging("codcert")
                Me._codcert = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcert")
            End If
        End Set
    End Property
    Private _codcert As Short

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property data() As Double
        Get
            Return Me._data
        End Get
        Set(ByVal value As Double)
            ' data is a Double key, so comparison is exact: 1.0 and 1.0000000001 are different
            ' keys. NaN is never equal to itself, so assigning NaN reports a change even when the
            ' field already holds NaN.
            If Me._data <> value Then
                Me.ReportPropertyChanging("data")
                Me._data = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data")
            End If
        End Set
    End Property
    Private _data As Double

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property DataPrognosi() As Nullable(Of Integer)
        Get
            Return Me._DataPrognosi
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' There is no equality test here, so assigning the value already held, Nothing over
            ' Nothing included, still raises both notifications.
            Me.ReportPropertyChanging("DataPrognosi")
            ' SetValidValue returns the Nullable(Of Integer) unchanged, so Nothing is stored as an
            ' empty Nullable whose HasValue is False.
            Me._DataPrognosi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataPrognosi")
        End Set
    End Property
    Private _DataPrognosi As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property DataDiMalattia() As Nullable(Of Integer)
        Get
            Return Me._DataDiMalattia
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("DataDiMalattia")
            Me._DataDiMalattia = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataDiMalattia")
        End Set
    End Property
    Private _DataDiMalattia As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FlagS() As Nullable(Of Short)
        Get
            Return Me._FlagS
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Same pattern as DataPrognosi but typed Nullable(Of Short). With Option Strict Off, a
            ' larger Integer assigned here is narrowed at the caller's assignment, not in this
            ' setter.
            Me.ReportPropertyChanging("FlagS")
            Me._FlagS = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("FlagS")
        End Set
    End Property
    Private _FlagS As Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ICD9() As String
        Get
            Return Me._ICD9
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ICD9")
            ' True lets SetValidValue accept Nothing. An empty string is stored as given and is
            ' not turned into Nothing, and no length limit is checked.
            Me._ICD9 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ICD9")
        End Set
    End Property
    Private _ICD9 As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Diagnosi() As String
        Get
            Return Me._Diagnosi
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Diagnosi")
            ' Diagnosi and ICD9 are set independently; nothing in this class keeps one consistent
            ' with the other.
            Me._Diagnosi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Diagnosi")
        End Set
    End Property
    Private _Diagnosi As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property protocollo() As String
        Get
            Return Me._protocollo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("protocollo")
            ' protocollo and exProtocollo have separate backing fields; setting one never touches
            ' the other.
            Me._protocollo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("protocollo")
        End Set
    End Property
    Private _protocollo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property exProtocollo() As String
        Get
            Return Me._exProtocollo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("exProtocollo")
            Me._exProtocollo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("exProtocollo")
        End Set
    End Property
    Private _exProtocollo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RepNome() As String
        Get
            Return Me._RepNome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepNome")
            ' The five Rep properties are independent nullable strings with no rule tying them
            ' together, so any subset can be set while the rest stay Nothing.
            Me._RepNome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RepNome")
        End Set
    End Property
    Private _RepNome As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RepVia() As String
        Get
            Return Me._RepVia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepVia")
            Me._RepVia = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RepVia")
        End Set
    End Property
    Private _RepVia As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RepCitta() As String
        Get
            Return Me._RepCitta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepCitta")
            Me._RepCitta = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RepCitta")
        End Set
    End Property
    Private _RepCitta As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RepCap() As String
        Get
            Return Me._RepCap
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepCap")
            Me._RepCap = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RepCap")
        End Set
    End Property
    Private _RepCap As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property RepPro() As String
        Get
            Return Me._RepPro
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RepPro")
            Me._RepPro = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RepPro")
        End Set
    End Property
    Private _RepPro As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property remoto() As String
        Get
            Return Me._remoto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("remoto")
            ' remoto and utente follow the same nullable-string pattern as every other non-key
            ' property in this class.
            Me._remoto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("remoto")
        End Set
    End Property
    Private _remoto As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property utente() As String
        Get
            Return Me._utente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("utente")
            Me._utente = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("utente")
        End Set
    End Property
    Private _utente As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property militare() As String
        Get
            Return Me._militare
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("militare")
            ' When a setter block is copied to add a property, all three name strings must be
            ' changed together, or the tracker is told about the wrong member.
            Me._militare = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("militare")
        End Set
    End Property
    Private _militare As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property domiciliare() As String
        Get
            Return Me._domiciliare
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("domiciliare")
            ' domiciliare, like the other nullable strings, reports a change even when the same
            ' text is assigned again.
            Me._domiciliare = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("domiciliare")
        End Set
    End Property
    Private _domiciliare As String
#End Region

End Class
