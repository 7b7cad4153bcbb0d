' Defines the GARRINIXModel entity for a named setting keyed by Nome, with a required Descrizione
' and optional Valore, Data and Autore. CreateConfig fills the key and the description. The other
' columns are set afterward and may stay Nothing. Each setter notifies the EntityObject tracker
' around the write and validates it with StructuralObject.SetValidValue.
Option Strict On
Option Explicit On


Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Config"), _
 Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Partial Public Class Config
    Inherits EntityObject
    ''' <summary>
    ''' Create a new Config object.
    ''' </summary>
    ''' <param name="nome">Initial value of the Nome property.</param>
    ''' <param name="descrizione">Initial value of the Descrizione property.</param>
    Public Shared Function CreateConfig(ByVal nome As String, ByVal descrizione As String) As Config
        ' Both arguments are required strings. If either is Nothing, SetValidValue throws a
        ' ConstraintException during the assignment.
        Dim config As New Config()
        config.Nome = nome
        config.Descrizione = descrizione
        Return config
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            ' Only the key skips equal values, so reassigning the same Nome on a tracked entity
            ' reports no key change. Nothing and "" compare equal here, so "" on a new object
            ' leaves Nome as Nothing.
            If (Me._Nome <> value) Then
                Me.ReportPropertyChanging("Nome")
                Me._Nome = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("Nome")
            End If
        End Set
    End Property
    Private _Nome As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Valore() As String
        Get
            Return Me._Valore
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Valore")
            ' Valore is a nullable string, so a setting can exist with no value at all.
            Me._Valore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Valore")
        End Set
    End Property
    Private _Valore As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Data() As Nullable(Of Date)
        Get
            Return Me._Data
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("Data")
            ' The Nullable(Of Date) overload accepts Nothing. Clearing Data still raises both
            ' notifications and marks the property as modified.
            Me._Data = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Data")
        End Set
    End Property
    Private _Data As Nullable(Of Date)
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
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descrizione")
            ' Descrizione is the only non-key column that rejects Nothing. A setting needs a
            ' description even when Valore is empty.
            Me._Descrizione = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Descrizione")
        End Set
    End Property
    Private _Descrizione As String

End Class
