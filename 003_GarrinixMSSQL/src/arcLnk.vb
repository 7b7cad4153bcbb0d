' Represents an arcLnk entity keyed by the single Int16 lnkCod, with fifteen nullable String
' columns from lnkDes through Filler02. CreatearcLnk sets only lnkCod, so the other columns start
' as Nothing and are saved as NULL if never assigned. Every setter calls ReportPropertyChanging,
' SetValidValue and ReportPropertyChanged in that order, so the context captures the original
' value before the write and records the change after it. Only the key setter first checks whether
' the value actually differs.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="arcLnk")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class arcLnk
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new arcLnk object.
    ''' </summary>
    Public Shared Function CreatearcLnk(lnkCod As Int16) As arcLnk
        ' The Int16 key limits codes to -32768 through 32767. Under Option Strict On, an Integer
        ' argument must be narrowed explicitly by the caller.
        Dim arcLnk As New arcLnk()
        arcLnk.lnkCod = lnkCod
        Return arcLnk
    End Function

#End Region
#Region "Primitive Properties"


    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property lnkCod() As Int16
        Get
            Return Me._lnkCod
        End Get
        Set(value As Int16)
            ' Equal codes return without notifying. A different code on an entity tracked as
            ' Unchanged or Modified makes ReportPropertyChanging throw, since lnkCod is the key.
            If Me._lnkCod <> value Then
                Me.ReportPropertyChanging("lnkCod")
                ' The value-type overload returns the Int16 as is, and Int16 cannot be Nothing.
                Me._lnkCod = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lnkCod")
            End If
        End Set
    End Property
    Private _lnkCod As Int16

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkDes() As String
        Get
            Return Me._lnkDes
        End Get
        Set(value As String)
            ' The changing call must precede the field write so the tracker can snapshot the old
            ' lnkDes. Reversing the two lines would capture the new value as the original.
            Me.ReportPropertyChanging("lnkDes")
            ' True lets Nothing through and mirrors IsNullable=True on the attribute above, so
            ' change the two together.
            Me._lnkDes = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkDes")
        End Set
    End Property
    Private _lnkDes As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkImg() As String
        Get
            Return Me._lnkImg
        End Get
        Set(value As String)
            ' No equality guard exists, so assigning the same text still marks lnkImg modified and
            ' includes it in the next update.
            Me.ReportPropertyChanging("lnkImg")
            Me._lnkImg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkImg")
        End Set
    End Property
    Private _lnkImg As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkIco() As String
        Get
            Return Me._lnkIco
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkIco")
            Me._lnkIco = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkIco")
        End Set
    End Property
    Private _lnkIco As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkTpo() As String
        Get
            Return Me._lnkTpo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkTpo")
            Me._lnkTpo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkTpo")
        End Set
    End Property
    Private _lnkTpo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkNCR() As String
        Get
            Return Me._lnkNCR
        End Get
        Set(value As String)
            ' Like every text column here except the key, lnkNCR accepts any string or Nothing
            ' with no length or format check in the setter.
            Me.ReportPropertyChanging("lnkNCR")
            Me._lnkNCR = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkNCR")
        End Set
    End Property
    Private _lnkNCR As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkUCR() As String
        Get
            Return Me._lnkUCR
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkUCR")
            Me._lnkUCR = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkUCR")
        End Set
    End Property
    Private _lnkUCR As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkPCR() As String
        Get
            Return Me._lnkPCR
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkPCR")
            Me._lnkPCR = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkPCR")
        End Set
    End Property
    Private _lnkPCR As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkHST() As String
        Get
            Return Me._lnkHST
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkHST")
            Me._lnkHST = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkHST")
        End Set
    End Property
    Private _lnkHST As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkLIN() As String
        Get
            Return Me._lnkLIN
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkLIN")
            Me._lnkLIN = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkLIN")
        End Set
    End Property
    Private _lnkLIN As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkLIP() As String
        Get
            Return Me._lnkLIP
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkLIP")
            Me._lnkLIP = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkLIP")
        End Set
    End Property
    Private _lnkLIP As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkObj01() As String
        Get
            Return Me._lnkObj01
        End Get
        Set(value As String)
            ' lnkObj01 and lnkObj02 are plain nullable strings. Nothing here restricts or links
            ' their contents.
            Me.ReportPropertyChanging("lnkObj01")
            Me._lnkObj01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkObj01")
        End Set
    End Property
    Private _lnkObj01 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkObj02() As String
        Get
            Return Me._lnkObj02
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("lnkObj02")
            Me._lnkObj02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkObj02")
        End Set
    End Property
    Private _lnkObj02 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property lnkTbT() As String
        Get
            Return Me._lnkTbT
        End Get
        Set(value As String)
            ' lnkTbT uses the same notify, validate and notify sequence. Because the setter never
            ' compares values, repeated assignments each raise PropertyChanging and
            ' PropertyChanged.
            Me.ReportPropertyChanging("lnkTbT")
            Me._lnkTbT = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lnkTbT")
        End Set
    End Property
    Private _lnkTbT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Filler01() As String
        Get
            Return Me._Filler01
        End Get
        Set(value As String)
            ' Filler01 and Filler02 are ordinary mapped columns. Whatever they hold is saved and,
            ' through DataMemberAttribute, included in data-contract serialization.
            Me.ReportPropertyChanging("Filler01")
            Me._Filler01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Filler01")
        End Set
    End Property
    Private _Filler01 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Filler02() As String
        Get
            Return Me._Filler02
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Filler02")
            Me._Filler02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Filler02")
        End Set
    End Property
    Private _Filler02 As String

#End Region

End Class
