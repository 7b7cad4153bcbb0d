' Defines an Entity Framework entity for Log rows keyed by a Long Id, with required Data and
' Descrizione and optional Tipo and Autore. Setters follow the same notify, validate, notify
' sequence as the other entities, and CreateLog fills exactly the three non-nullable properties.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps to the Log entity of GARRINIXModel, and the Name must match the conceptual model
''' exactly.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Log"), DataContract(IsReference:=True)> _
Public Class Log
    Inherits EntityObject
#Region "Factory Method"
    ''' <summary>
    ''' Descrizione is the only required reference-typed value here, so a Nothing description makes
    ''' its setter throw. Id and Data are structures and are always accepted.
    ''' </summary>
    Public Shared Function CreateLog(id As Long, data As Date, descrizione As String) As Log
        Dim log1 As New Log()
        log1.Id = id
        log1.Data = data
        log1.Descrizione = descrizione
        Return log1
    End Function
#End Region
#Region "Primitive Properties"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property Id() As Long
        Get
            Return Me._Id
        End Get
        Set(value As Long)
            ' This compares Long values. A new instance starts at 0, so setting Id to 0 reports no
            ' change and skips SetValidValue.
            If Me._Id <> value Then
                Me.ReportPropertyChanging("Id")
                Me._Id = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As Long
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Data() As Date
        Get
            Return Me._Data
        End Get
        Set(value As Date)
            Me.ReportPropertyChanging("Data")
            Me._Data = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Data")
        End Set
    End Property
    Private _Data As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Descrizione")
            ' The False flag enforces the IsNullable:=False declaration by refusing Nothing, while
            ' Tipo and Autore pass True and may be cleared.
            Me._Descrizione = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Descrizione")
        End Set
    End Property
    Private _Descrizione As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Autore() As String
        Get
            Return Me._Autore
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Autore")
            Me._Autore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Autore")
        End Set
    End Property
    Private _Autore As String
#End Region

End Class
