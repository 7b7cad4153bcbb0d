' Defines the GARRINIXModel entity for a certificate row keyed by the string IdCertificato, with
' required DataInvio, DataRicezione, MessaggioXML, Tipo and CodiceFiscale and an optional Autore.
' The class is also exposed to COM through ComClass, and the three public constants repeat the
' GUIDs given to that attribute. CreateCertificatoINPS is the intended entry point because it sets
' every required column at once. Each setter reports changes to the EntityObject tracker and runs
' StructuralObject.SetValidValue, which rejects Nothing for the required strings.
Option Strict On
Option Explicit On
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="CertificatoINPS"), _
 Serializable(), _
 DataContractAttribute(IsReference:=True)> _
<ComClass("eeed5373-a190-453f-8c74-6720ff5f6d05", "e840757b-13e5-4492-adb2-84c8655da10a", "8bd3cf25-7bd9-4ba8-8443-f4f014d47e8f")> _
Partial Public Class CertificatoINPS
    Inherits EntityObject

    ''' <summary>
    ''' These three strings repeat the ComClass arguments in the same order: class, interface,
    ''' events. If one is edited without the other, the constants describe a COM identity different
    ''' from the one registered.
    ''' </summary>
    Public Const ClassId As String = "eeed5373-a190-453f-8c74-6720ff5f6d05"
    Public Const InterfaceId As String = "e840757b-13e5-4492-adb2-84c8655da10a"
    Public Const EventsId As String = "8bd3cf25-7bd9-4ba8-8443-f4f014d47e8f"

    ''' <summary>
    ''' Create a new CertificatoINPS object.
    ''' </summary>
    ''' <param name="idCertificato">Initial value of the IdCertificato property.</param>
    ''' <param name="dataInvio">Initial value of the DataInvio property.</param>
    ''' <param name="dataRicezione">Initial value of the DataRicezione property.</param>
    ''' <param name="messaggioXML">Initial value of the MessaggioXML property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    ''' <param name="codiceFiscale">Initial value of the CodiceFiscale property.</param>
    Public Shared Function CreateCertificatoINPS(ByVal idCertificato As String, _
                                                 ByVal dataInvio As Date, ByVal dataRicezione As Date, _
                                                 ByVal messaggioXML As String, ByVal tipo As String, _
                                                 ByVal codiceFiscale As String) As CertificatoINPS
        Dim certificatoINPS As New CertificatoINPS()
        ' The assignments run in this order. A Nothing string in a later argument throws only
        ' after the earlier properties were set on an object that is then discarded. All six
        ' arguments are required, so none may be Nothing.
        certificatoINPS.IdCertificato = idCertificato
        certificatoINPS.DataInvio = dataInvio
        certificatoINPS.DataRicezione = dataRicezione
        certificatoINPS.MessaggioXML = messaggioXML
        certificatoINPS.Tipo = tipo
        certificatoINPS.CodiceFiscale = codiceFiscale
        Return certificatoINPS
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
            ' VB string comparison treats Nothing and "" as equal. On a new object the field is
            ' Nothing, so assigning "" skips this branch and the key stays Nothing. Any other
            ' differing value, including Nothing replacing "abc", enters the branch and reaches
            ' SetValidValue.
            If (Me._IdCertificato <> value) Then
                Me.ReportPropertyChanging("IdCertificato")
                ' False makes SetValidValue throw a ConstraintException for Nothing. This happens
                ' after ReportPropertyChanging has already run.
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
    Public Property DataInvio() As Date
        Get
            Return Me._DataInvio
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("DataInvio")
            ' As a value type, Date passes SetValidValue unchanged. DataRicezione below behaves
            ' the same way.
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
    Public Property DataRicezione() As Date
        Get
            Return Me._DataRicezione
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("DataRicezione")
            Me._DataRicezione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataRicezione")
        End Set
    End Property
    Private _DataRicezione As Date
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
            ' In this entity MessaggioXML is required (False), whereas the log entity lets it be
            ' Nothing.
            Me._MessaggioXML = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("MessaggioXML")
        End Set
    End Property
    Private _MessaggioXML As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tipo")
            ' Tipo is stored as free text. No set of allowed values is checked here, only that it
            ' is not Nothing.
            Me._Tipo = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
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
            Me._CodiceFiscale = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CodiceFiscale")
        End Set
    End Property
    Private _CodiceFiscale As String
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
            ' Autore is the only column here that accepts Nothing, and the factory does not set
            ' it.
            Me._Autore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Autore")
        End Set
    End Property
    Private _Autore As String

End Class
