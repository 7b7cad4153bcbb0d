' Defines an Entity Framework entity for Flusso rows: a string Id key, the required DataInvio and
' MessaggioZip, and the optional ReportZip, CodiceErrore and DescrizioneErrore. Each setter
' validates through StructuralObject.SetValidValue between change notifications, and the byte
' arrays are also read back through GetValidValue. CreateFlusso supplies exactly the three
' non-nullable properties.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps to the Flusso entity of GARRINIXModel, and the Name must match the conceptual model
''' exactly.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Flusso"), DataContract(IsReference:=True)> _
Public Class Flusso
    Inherits EntityObject
#Region "Factory Method"
    ''' <summary>
    ''' Passing Nothing for messaggioZip makes the MessaggioZip setter throw, because that property
    ''' is validated as non-nullable. dataInvio is a structure and cannot be Nothing, so any Date is
    ''' accepted.
    ''' </summary>
    Public Shared Function CreateFlusso(id As String, dataInvio As Date, messaggioZip As Byte()) As Flusso
        Dim flusso1 As New Flusso()
        flusso1.Id = id
        flusso1.DataInvio = dataInvio
        flusso1.MessaggioZip = messaggioZip
        Return flusso1
    End Function
#End Region
#Region "Primitive Properties"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property Id() As String
        Get
            Return Me._Id
        End Get
        Set(value As String)
            If Me._Id <> value Then
                Me.ReportPropertyChanging("Id")
                Me._Id = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property DataInvio() As Date
        Get
            Return Me._DataInvio
        End Get
        Set(value As Date)
            ' Date is a structure, so this assignment never meets Nothing. An instance made with
            ' New rather than the factory keeps Date.MinValue here until it is set.
            Me.ReportPropertyChanging("DataInvio")
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    Private _DataInvio As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property MessaggioZip() As Byte()
        Get
            ' The byte array is read through StructuralObject.GetValidValue rather than returned
            ' straight from the field; ReportZip below is read the same way.
            Return StructuralObject.GetValidValue(Me._MessaggioZip)
        End Get
        Set(value As Byte())
            Me.ReportPropertyChanging("MessaggioZip")
            ' The False flag rejects Nothing, so the message payload is required. ReportZip below
            ' passes True and may be left as Nothing.
            Me._MessaggioZip = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("MessaggioZip")
        End Set
    End Property
    Private _MessaggioZip As Byte()
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ReportZip() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._ReportZip)
        End Get
        Set(value As Byte())
            Me.ReportPropertyChanging("ReportZip")
            Me._ReportZip = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ReportZip")
        End Set
    End Property
    Private _ReportZip As Byte()
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodiceErrore() As String
        Get
            Return Me._CodiceErrore
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodiceErrore")
            Me._CodiceErrore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceErrore")
        End Set
    End Property
    Private _CodiceErrore As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DescrizioneErrore() As String
        Get
            Return Me._DescrizioneErrore
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("DescrizioneErrore")
            Me._DescrizioneErrore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DescrizioneErrore")
        End Set
    End Property
    Private _DescrizioneErrore As String
#End Region

End Class
