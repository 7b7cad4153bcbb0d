' Maps one row of the AslComu entity in the ModelGarrinixBTR model to an Entity Framework object
' that the context tracks for changes. Identity is the pair ComIstat plus ASLCodice, and
' CreateAslComu fills both; ASLRegione and ASLNome stay Nothing until assigned. Every setter wraps
' its write in ReportPropertyChanging and ReportPropertyChanged so the context sees the edit. The
' data contract attributes, with IsReference, keep shared references when a graph is serialized.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="AslComu")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class AslComu
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new AslComu object.
    ''' </summary>
    Public Shared Function CreateAslComu(comIstat As String, aSLCodice As String) As AslComu
        ' The keys are set here, before the object joins any context. An entity the tracker
        ' already holds as existing rejects any change to a key value.
        Dim aslComu As New AslComu()
        aslComu.ComIstat = comIstat
        aslComu.ASLCodice = aSLCodice
        Return aslComu
    End Function

#End Region
#Region "Primitive Properties"


    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property ComIstat() As String
        Get
            Return Me._ComIstat
        End Get
        Set(value As String)
            ' Equal values skip the notifications. VB's string <> is a case-sensitive binary
            ' compare that treats Nothing as equal to Nothing, so assigning Nothing to a fresh
            ' instance never reaches SetValidValue.
            If Me._ComIstat <> value Then
                Me.ReportPropertyChanging("ComIstat")
                ' Passing False makes SetValidValue throw a ConstraintException on Nothing, which
                ' enforces IsNullable=False for this key column.
                Me._ComIstat = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("ComIstat")
            End If
        End Set
    End Property
    Private _ComIstat As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property ASLRegione() As String
        Get
            Return Me._ASLRegione
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ASLRegione")
            ' Passing True lets Nothing through, so an unset region is saved as NULL.
            Me._ASLRegione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ASLRegione")
        End Set
    End Property
    Private _ASLRegione As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property ASLCodice() As String
        Get
            Return Me._ASLCodice
        End Get
        Set(value As String)
            If Me._ASLCodice <> value Then
                Me.ReportPropertyChanging("ASLCodice")
                Me._ASLCodice = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("ASLCodice")
            End If
        End Set
    End Property
    Private _ASLCodice As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property ASLNome() As String
        Get
            Return Me._ASLNome
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ASLNome")
            Me._ASLNome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ASLNome")
        End Set
    End Property
    Private _ASLNome As String

#End Region

End Class
