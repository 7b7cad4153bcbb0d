' Defines an Entity Framework entity, VSpec, that is keyed by CodVs and serializable through data
' contracts, plus a small COM-visible class that carries three values. Every property setter on
' VSpec wraps its store in ReportPropertyChanging and ReportPropertyChanged, so the object
' context's change tracker sees each assignment. Values pass through
' StructuralObject.SetValidValue, which applies the nullability declared in each EdmScalarProperty
' attribute. certif_Ridotto has no logic and only holds its values for COM callers.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Runtime.InteropServices

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="VSpec")> _
<DataContractAttribute(IsReference:=True)> _
Public Class VSpec
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Builds a detached entity with only its key set, using the public parameterless constructor.
    ''' Passing Nothing leaves the key unset without an exception, because the setter's comparison
    ''' sees no change between Nothing and Nothing.
    ''' </summary>
    Public Shared Function CreateVSpec(ByVal codVs As String) As VSpec
        Dim c As New VSpec()
        c.CodVs = codVs
        Return c
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' This is the only property marked as part of the entity key and declared non-nullable. Entity
    ''' Framework uses it to identify the row, so it should not change once the entity is tracked.
    ''' </summary>
    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property CodVs() As String
        Get
            Return _CodVs
        End Get
        Set(ByVal value As String)
            ' Unlike the other setters, this one skips change notification when the same value is
            ' reassigned, so the key is not reported as modified needlessly.
            If _CodVs <> value Then
                ReportPropertyChanging("CodVs")
                ' The False argument makes SetValidValue reject Nothing with a
                ' ConstraintException, enforcing the non-nullable key.
                _CodVs = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("CodVs")
            End If
        End Set
    End Property
    Private _CodVs As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codNaz() As String
        Get
            Return _codNaz
        End Get
        Set(ByVal value As String)
            ' The nullable properties report a change on every assignment, even when the new value
            ' equals the stored one. The entity can therefore be marked modified by a redundant
            ' set.
            ReportPropertyChanging("codNaz")
            ' Passing True allows Nothing to be stored, matching IsNullable:=True in the
            ' attribute.
            _codNaz = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codNaz")
        End Set
    End Property
    Private _codNaz As String

    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DexVs() As String
        Get
            Return _DexVs
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DexVs")
            _DexVs = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DexVs")
        End Set
    End Property
    Private _DexVs As String

    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Prezzo() As Nullable(Of Integer)
        Get
            Return _Prezzo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("Prezzo")
            ' The Nullable(Of T) overload of SetValidValue accepts Nothing as it is, so no
            ' nullability flag is passed here.
            _Prezzo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Prezzo")
        End Set
    End Property
    Private _Prezzo As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Ticket() As Nullable(Of Integer)
        Get
            Return _Ticket
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("Ticket")
            _Ticket = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Ticket")
        End Set
    End Property
    Private _Ticket As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Escludi() As String
        Get
            Return _Escludi
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Escludi")
            _Escludi = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Escludi")
        End Set
    End Property
    Private _Escludi As String

    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Esenzioni() As String
        Get
            Return _Esenzioni
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Esenzioni")
            _Esenzioni = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Esenzioni")
        End Set
    End Property
    Private _Esenzioni As String

    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Data_agg() As Nullable(Of Double)
        Get
            Return _Data_agg
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("Data_agg")
            _Data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Data_agg")
        End Set
    End Property
    Private _Data_agg As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    <DataMember()> _
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Filler")
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

#End Region

End Class

    ''' <summary>
    ''' ComClass exposes the public members to COM under these three GUIDs: the class, its interface
    ''' and its events interface.
    ''' </summary>
    <Microsoft.VisualBasic.ComClass("bf3a1446-b0d5-496b-9ba2-7469c4b89633", _
    "b7efe5fb-eb16-4080-8b42-ceb70986e078", "fb53d31c-b7c0-4fa4-8bab-dccaf58962f3")> _
    Public Class certif_Ridotto

        ''' <summary>
        ''' The constants repeat the GUIDs given in the attribute, so each value must stay identical
        ''' to its attribute argument.
        ''' </summary>
        Public Const ClassId As String = "bf3a1446-b0d5-496b-9ba2-7469c4b89633"

        Public Const InterfaceId As String = "b7efe5fb-eb16-4080-8b42-ceb70986e078"

        Public Const EventsId As String = "fb53d31c-b7c0-4fa4-8bab-dccaf58962f3"
#Region "Constructor"

        ''' <summary>
        ''' COM clients can only create the class through a public constructor that takes no
        ''' parameters, so this one must remain.
        ''' </summary>
        Public Sub New()

        End Sub
#End Region

        ''' <summary>
        ''' Auto-implemented properties are published on the generated COM interface with no
        ''' validation.
        ''' </summary>
        Public Property codcli As Integer

        Public Property codcert As Short

        Public Property data As Double

    End Class
