' Holds one record of the EsenzioniMEF entity as an Entity Framework EntityObject: a Guid key plus
' nullable text and date columns. Each property setter wraps the write to its backing field in
' ReportPropertyChanging and ReportPropertyChanged, so an ObjectContext tracking the instance
' learns which columns to persist. Instances come either from the context when it materialises
' rows or from CreateEsenzioniMEF, which fills only the key. The DataContract attributes expose
' every property to data-contract serialization with object references preserved.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for the national exemption list. The EdmEntityType names tie this class to the entity
''' ModelGarrinixBTR.EsenzioniMEF, so renaming either the class or the model entity breaks the
''' mapping.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="EsenzioniMEF")>
<DataContract(IsReference:=True)>
Public Class EsenzioniMEF
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields should be written only through the property setters below; assigning them
    ''' directly skips change notification, so the tracker would never see the new value and would
    ''' not persist it.
    ''' </summary>
    Private _id As Guid
    Private _codiceFiscale As String
    Private _cognome As String
    Private _nome As String
    Private _codiceEsenzione As String
    Private _dataInizio As Nullable(Of DateTime)
    Private _dataFine As Nullable(Of DateTime)

    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Sets the key through the id property rather than the field, so it follows the same guarded
    ''' notification path; every other column stays Nothing, which the nullable mappings accept.
    ''' </summary>
    Public Shared Function CreateEsenzioniMEF(ByVal id As Guid) As EsenzioniMEF
        Dim c As New EsenzioniMEF()
        c.id = id
        Return c
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property id() As Guid
        Get
            Return _id
        End Get
        Set(ByVal value As Guid)
            ' Notifies only when the key really changes, so reassigning the same id never raises
            ' change events for the key.
            If _id <> value Then
                ReportPropertyChanging("id")
                _id = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("id")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codiceFiscale() As String
        Get
            Return _codiceFiscale
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("codiceFiscale")
            ' The True argument declares the value nullable, so Nothing is stored as is instead of
            ' being rejected with a constraint exception.
            _codiceFiscale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codiceFiscale")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property cognome() As String
        Get
            Return _cognome
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cognome")
            _cognome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cognome")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property nome() As String
        Get
            Return _nome
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("nome")
            _nome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("nome")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property codiceEsenzione() As String
        Get
            Return _codiceEsenzione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("codiceEsenzione")
            _codiceEsenzione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codiceEsenzione")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property dataInizio() As Nullable(Of DateTime)
        Get
            Return _dataInizio
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Unlike the key setter, non-key setters report a change on every assignment, even
            ' when the new value equals the current one.
            ReportPropertyChanging("dataInizio")
            _dataInizio = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataInizio")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property dataFine() As Nullable(Of DateTime)
        Get
            Return _dataFine
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("dataFine")
            _dataFine = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataFine")
        End Set
    End Property

End Class
