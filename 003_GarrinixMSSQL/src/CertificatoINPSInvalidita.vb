' Defines the GARRINIXModel entity for a certificate keyed by the string IdCertificato, with
' required CodiceFiscale, DataInvio and MessaggioXML plus optional byte-array columns Attestato
' and Certificato and an optional Autore. The class is registered for COM through ComClass, and
' its constants mirror the attribute GUIDs. CreateCertificatoINPSInvalidita sets the required
' columns. The binary and Autore columns are set afterward through their setters. Every setter
' reports the edit to the EntityObject change tracker and validates nullability with
' StructuralObject.SetValidValue. The byte-array getters also pass through
' StructuralObject.GetValidValue.
Option Strict On
Option Explicit On
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="CertificatoINPSInvalidita"), _
 Serializable(), _
 DataContractAttribute(IsReference:=True)> _
<ComClass("8ee7e151-9b6b-44cd-9b16-ef2284dcdd46", "0d2c2e2a-4d5f-4896-a1c7-6a7fc2c01214", "7a244875-e487-42bb-9f38-b8af977a5b50")> _
Partial Public Class CertificatoINPSInvalidita
    Inherits EntityObject

    ''' <summary>
    ''' These must stay identical to the ComClass arguments above, in the same class, interface,
    ''' events order.
    ''' </summary>
    Public Const ClassId As String = "8ee7e151-9b6b-44cd-9b16-ef2284dcdd46"
    Public Const InterfaceId As String = "0d2c2e2a-4d5f-4896-a1c7-6a7fc2c01214"
    Public Const EventsId As String = "7a244875-e487-42bb-9f38-b8af977a5b50"

    ''' <summary>
    ''' Create a new CertificatoINPSInvalidita object.
    ''' </summary>
    ''' <param name="idCertificato">Initial value of the IdCertificato property.</param>
    ''' <param name="codiceFiscale">Initial value of the CodiceFiscale property.</param>
    ''' <param name="dataInvio">Initial value of the DataInvio property.</param>
    ''' <param name="messaggioXML">Initial value of the MessaggioXML property.</param>
    Public Shared Function CreateCertificatoINPSInvalidita(ByVal idCertificato As String, ByVal codiceFiscale As String, ByVal dataInvio As Date, ByVal messaggioXML As String) As CertificatoINPSInvalidita
        ' Only the four required columns are filled. Attestato and Certificato remain Nothing
        ' until assigned, which their IsNullable:=True columns allow.
        Dim certificatoINPSInvalidita As New CertificatoINPSInvalidita()
        certificatoINPSInvalidita.IdCertificato = idCertificato
        certificatoINPSInvalidita.CodiceFiscale = codiceFiscale
        certificatoINPSInvalidita.DataInvio = dataInvio
        certificatoINPSInvalidita.MessaggioXML = messaggioXML
        Return certificatoINPSInvalidita
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property IdCertificato() As String
        Get
            Return Me._IdCertificato
        End Get
        Set(ByVal value As String)
            ' This guard works like the other string keys. Nothing and "" compare equal in VB, so
            ' setting "" on a new object leaves the field Nothing. Equal values raise no change
            ' notification, so the tracker's key-change check is not triggered.
            If (Me._IdCertificato <> value) Then
                Me.ReportPropertyChanging("IdCertificato")
                Me._IdCertificato = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("IdCertificato")
            End If
        End Set
    End Property
    Private _IdCertificato As String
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
            ' False rejects Nothing with a ConstraintException. Because there is no equality
            ' guard, the property is reported as changed even for an equal value.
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
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    Private _DataInvio As Date
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property MessaggioXML() As String
        Get
            Return Me._MessaggioXML
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MessaggioXML")
            Me._MessaggioXML = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("MessaggioXML")
        End Set
    End Property
    Private _MessaggioXML As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Attestato() As Byte()
        Get
            ' Byte-array getters go through GetValidValue, while the string getters return the
            ' field directly. Since an array is mutable, changing its content requires assigning a
            ' new array through the setter. Editing elements of the returned array raises no
            ' ReportPropertyChanged, so the tracker does not see the change.
            Return StructuralObject.GetValidValue(Me._Attestato)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Attestato")
            ' True allows Nothing, so the binary content can be cleared by assigning Nothing.
            Me._Attestato = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Attestato")
        End Set
    End Property
    Private _Attestato As Byte()
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Certificato() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Certificato)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Certificato")
            ' This follows the same pattern as Attestato, so the tracker records a change only
            ' when a whole array is assigned here.
            Me._Certificato = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Certificato")
        End Set
    End Property
    Private _Certificato As Byte()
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
