' Defines an Entity Framework entity of the GARRINIXModel model that stores one log row, keyed by
' a Guid, with a required CodiceFiscale and DataInvio and optional MessaggioXML, Errori and Autore
' texts. Callers build an instance with CreateCertificatiINPSLogErrori, which fills the required
' columns, and then set the optional ones. Each setter wraps its write between
' ReportPropertyChanging and ReportPropertyChanged so the EntityObject change tracker records the
' edit. StructuralObject.SetValidValue enforces the nullability declared in the EdmScalarProperty
' attributes. The Serializable and reference-preserving DataContract markings let instances be
' serialized with shared references kept intact.
Option Strict On
Option Explicit On
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="CertificatiINPSLogErrori"), _
 Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Partial Public Class CertificatiINPSLogErrori
    Inherits EntityObject
    ''' <summary>
    ''' Create a new CertificatiINPSLogErrori object.
    ''' </summary>
    ''' <param name="id">Initial value of the Id property.</param>
    ''' <param name="codiceFiscale">Initial value of the CodiceFiscale property.</param>
    ''' <param name="dataInvio">Initial value of the DataInvio property.</param>
    Public Shared Function CreateCertificatiINPSLogErrori(ByVal id As System.Guid, ByVal codiceFiscale As String, ByVal dataInvio As Date) As CertificatiINPSLogErrori
        ' Sets exactly the non-nullable properties. A Nothing codiceFiscale makes SetValidValue
        ' throw a ConstraintException inside this function, so no half-built object is returned.
        Dim certificatiINPSLogErrori As New CertificatiINPSLogErrori()
        certificatiINPSLogErrori.Id = id
        certificatiINPSLogErrori.CodiceFiscale = codiceFiscale
        certificatiINPSLogErrori.DataInvio = dataInvio
        Return certificatiINPSLogErrori
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property Id() As System.Guid
        Get
            Return Me._Id
        End Get
        Set(ByVal value As System.Guid)
            ' Only the key setter skips unchanged values, because the change tracker rejects key
            ' changes on an attached entity, and reassigning the same Guid must not report one.
            ' Example: a new object already holds Guid.Empty, so passing Guid.Empty to the factory
            ' skips this branch and raises no notification.
            If (Me._Id <> value) Then
                Me.ReportPropertyChanging("Id")
                ' The order Changing, assign, Changed must be kept, because the tracker reads the
                ' original value during the Changing call.
                Me._Id = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As Global.System.Guid
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property CodiceFiscale() As String
        Get
            Return Me._CodiceFiscale
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodiceFiscale")
            ' False marks the column as required, so assigning Nothing throws a
            ' ConstraintException. Unlike the key, this setter reports a change even when the
            ' value is equal, so a same-value assignment still flags the property as modified on a
            ' tracked entity.
            Me._CodiceFiscale = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CodiceFiscale")
        End Set
    End Property
    Private _CodiceFiscale As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property DataInvio() As Date
        Get
            Return Me._DataInvio
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("DataInvio")
            ' Date is a value type, so this call cannot reject the value. An unset DataInvio is
            ' stored as the default Date.
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    Private _DataInvio As Date
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property MessaggioXML() As String
        Get
            Return Me._MessaggioXML
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MessaggioXML")
            ' True allows Nothing, which matches IsNullable:=True. Errori and Autore below follow
            ' the same rule.
            Me._MessaggioXML = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MessaggioXML")
        End Set
    End Property
    Private _MessaggioXML As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Errori() As String
        Get
            Return Me._Errori
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Errori")
            Me._Errori = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Errori")
        End Set
    End Property
    Private _Errori As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Autore() As String
        Get
            Return Me._Autore
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Autore")
            Me._Autore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Autore")
        End Set
    End Property
    Private _Autore As String

End Class
