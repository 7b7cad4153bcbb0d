' Defines an Entity Framework entity object that holds one configuration row keyed by username,
' plus nullable text, integer and boolean settings. Each property setter places its field write
' between ReportPropertyChanging and ReportPropertyChanged, so the object context's change tracker
' records the edit. The key setter skips both calls when the value is unchanged, while the other
' setters report on every assignment. The shared factory builds an instance with only the key set
' and leaves every other setting Nothing.
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="ConfigUlss8")>
<DataContract(IsReference:=True)>
Public Class ConfigUlss8
    Inherits EntityObject

    ''' <summary>
    ''' The getters read these backing fields directly, and writing a field bypasses change
    ''' tracking, so assign values through the properties.
    ''' </summary>
    Private _Username As String
    Private _Password As String
    Private _IdApplicativo As String
    Private _Endpoint As String
    Private _PinCarta As String
    Private _IdLettoreCarta As Nullable(Of Integer)
    Private _FirmaAttiva As Nullable(Of Boolean)

    ''' <summary>
    ''' Factory method for the GARRINIX.ConfigUlss8 Entity.
    ''' </summary>
    ''' <param name="username">Initial value of the username property.</param>
    Public Shared Function CreateConfigUlss8(username As String) As ConfigUlss8
        ' The key is assigned through its property, so the factory applies the same validation and
        ' notifications as any later assignment.
        Dim configUlss8 As New ConfigUlss8
        configUlss8.Username = username
        Return configUlss8
    End Function

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    Public Property Username() As String
        Get
            Return _Username
        End Get
        Set(value As String)
            ' In Visual Basic, Nothing and an empty string compare equal, so if the key is Nothing
            ' and an empty string is assigned, no notification is raised and the field stays
            ' Nothing.
            If _Username <> value Then
                ReportPropertyChanging("Username")
                ' Passing False makes SetValidValue throw for Nothing, which matches the
                ' non-nullable key mapping.
                _Username = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("Username")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Password() As String
        Get
            Return _Password
        End Get
        Set(value As String)
            ' There is no equality check here, so assigning the current value again still reports
            ' a change.
            ReportPropertyChanging("Password")
            _Password = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Password")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property IdApplicativo() As String
        Get
            Return _IdApplicativo
        End Get
        Set(value As String)
            ReportPropertyChanging("IdApplicativo")
            _IdApplicativo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("IdApplicativo")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property Endpoint() As String
        Get
            Return _Endpoint
        End Get
        Set(value As String)
            ReportPropertyChanging("Endpoint")
            _Endpoint = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Endpoint")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property PinCarta() As String
        Get
            Return _PinCarta
        End Get
        Set(value As String)
            ReportPropertyChanging("PinCarta")
            _PinCarta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PinCarta")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property IdLettoreCarta() As Nullable(Of Integer)
        Get
            Return _IdLettoreCarta
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("IdLettoreCarta")
            ' The Nullable overload lets Nothing through, so a missing reader id is stored as
            ' null.
            _IdLettoreCarta = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("IdLettoreCarta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FirmaAttiva() As Nullable(Of Boolean)
        Get
            Return _FirmaAttiva
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("FirmaAttiva")
            ' Nothing is a third state, distinct from False, and it persists as a null column.
            _FirmaAttiva = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("FirmaAttiva")
        End Set
    End Property

End Class
