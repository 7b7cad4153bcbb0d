' Maps a Priorita_Profili row of the GARRINIXModel entity model, identified by the pair codULSS
' and codProfilo. It also carries optional description and note strings, a binary BLOB and a
' modification date. Every property routes its write through ReportPropertyChanging and
' ReportPropertyChanged so the EntityObject base can track it. Only the two key setters compare
' before writing; every other setter reports a change on each assignment. The factory fills the
' two key parts, which are the only values the model declares non-nullable.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 DataContract(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Priorita_Profili")> _
Partial Public Class Priorita_Profili
    Inherits EntityObject
    Private _codULSS As String
    Private _codProfilo As String
    Private _DescrizioneProfilo As String
    Private _TitoloNoteProfilo As String
    Private _NomeNoteProfilo As String
    Private _BLOB As Byte()
    Private _dataModifica As System.Nullable(Of Date)

    '''<summary>
    ''' Factory method for creating new Priorita_Profili objects.
    '''</summary>
    '''<param name="codULSS">Initial value of the codULSS property.</param>
    '''<param name="codProfilo">Initial value of the codProfilo property.</param>
    Public Shared Function CreatePriorita_Profili(ByVal codULSS As String, ByVal codProfilo As String) As Priorita_Profili
        ' The keys are set through the properties, not the fields, so notifications fire. Both
        ' fields start as Nothing, so passing null or "" for either key counts as equal under VB's
        ' string comparison and leaves the field Nothing without an exception.
        Dim profilo As New Priorita_Profili()
        profilo.codULSS = codULSS
        profilo.codProfilo = codProfilo
        Return profilo
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property codULSS() As String
        Get
            Return Me._codULSS
        End Get
        Set(ByVal value As String)
            ' Compared before reporting, so reassigning the same key on a tracked instance is a
            ' no-op rather than a key modification the change tracker would refuse. Changing "A"
            ' to Nothing passes the guard and then throws in SetValidValue.
            If Me._codULSS <> value Then
                Me.ReportPropertyChanging("codULSS")
                Me._codULSS = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codULSS")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property codProfilo() As String
        Get
            Return Me._codProfilo
        End Get
        Set(ByVal value As String)
            If Me._codProfilo <> value Then
                Me.ReportPropertyChanging("codProfilo")
                Me._codProfilo = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codProfilo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DescrizioneProfilo() As String
        Get
            Return Me._DescrizioneProfilo
        End Get
        Set(ByVal value As String)
            ' The True flag lets null through, matching IsNullable:=True. Null and "" are stored
            ' as distinct values here, even though a VB <> test would treat them as equal.
            Me.ReportPropertyChanging("DescrizioneProfilo")
            Me._DescrizioneProfilo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DescrizioneProfilo")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property TitoloNoteProfilo() As String
        Get
            Return Me._TitoloNoteProfilo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TitoloNoteProfilo")
            Me._TitoloNoteProfilo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TitoloNoteProfilo")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NomeNoteProfilo() As String
        Get
            Return Me._NomeNoteProfilo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NomeNoteProfilo")
            Me._NomeNoteProfilo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("NomeNoteProfilo")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property BLOB() As Byte()
        Get
            ' The getter passes the array through StructuralObject.GetValidValue, the Entity
            ' Framework helper for binary properties, instead of returning the field directly.
            Return StructuralObject.GetValidValue(Me._BLOB)
        End Get
        Set(ByVal value As Byte())
            ' Any assignment is reported as a change, including the same array reference. Changing
            ' the contents of an array after reading it does not go through this setter, so that
            ' change is not reported here.
            Me.ReportPropertyChanging("BLOB")
            Me._BLOB = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("BLOB")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dataModifica() As System.Nullable(Of Date)
        Get
            Return Me._dataModifica
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' A nullable date with no validation beyond its type; assigning Nothing clears it and
            ' is still reported as a change.
            Me.ReportPropertyChanging("dataModifica")
            Me._dataModifica = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataModifica")
        End Set
    End Property

End Class
