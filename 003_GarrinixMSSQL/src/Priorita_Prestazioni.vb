' Maps one row of the Priorita_Prestazioni entity in the GARRINIXModel Entity Framework model. The
' row is keyed by four strings, codULSS, TP, codPrest and codProfilo, and carries three optional
' dates. Each property writes its private field only between ReportPropertyChanging and
' ReportPropertyChanged, so the EntityObject change tracker sees every edit and can mark the
' entity modified. The key setters skip the write when the value is unchanged. The date setters
' always report, even when the same date is assigned again. The shared factory builds an instance
' with all four key parts filled in before it is added to a context.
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
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Priorita_Prestazioni"), _
 [Serializable](), _
 DataContract(IsReference:=True)> _
Partial Public Class Priorita_Prestazioni
    Inherits EntityObject
    ''' <summary>
    ''' Backing fields hold the state the properties expose. Writing them directly bypasses change
    ''' notification, so edits that must reach the database go through the properties.
    ''' </summary>
    Private _codULSS As String
    Private _TP As String
    Private _codPrest As String
    Private _codProfilo As String
    Private _dataInizio As System.Nullable(Of Date)
    Private _dataFine As System.Nullable(Of Date)
    Private _dataModifica As System.Nullable(Of Date)

    '''<summary>
    ''' Factory method for creating new Priorita_Prestazioni objects.
    '''</summary>
    '''<param name="codULSS">Initial value of the codULSS property.</param>
    '''<param name="tP">Initial value of the TP property.</param>
    '''<param name="codPrest">Initial value of the codPrest property.</param>
    '''<param name="codProfilo">Initial value of the codProfilo property.</param>
    Public Shared Function CreatePriorita_Prestazioni( _
                            ByVal codULSS As String, _
                            ByVal tP As String, _
                            ByVal codPrest As String, _
                            ByVal codProfilo As String) _
                            As Priorita_Prestazioni

        ' A new instance starts with every key field Nothing, so each assignment below is compared
        ' by the key setter's guard before anything is stored or reported.
        Dim prestazione As New Priorita_Prestazioni()
        ' On a fresh instance a null or empty argument never reaches SetValidValue. VB's <> treats
        ' both Nothing and "" as equal to the Nothing field, so the guard skips the write and the
        ' key part stays Nothing, with no exception and no notification.
        prestazione.codULSS = codULSS
        prestazione.TP = tP
        prestazione.codPrest = codPrest
        prestazione.codProfilo = codProfilo
        Return prestazione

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
            ' The guard keeps reassignment of the current key value a no-op. Without it,
            ' ReportPropertyChanging would run on a key property of a tracked entity, and the
            ' change tracker rejects key modification there.
            If Me._codULSS <> value Then
                Me.ReportPropertyChanging("codULSS")
                ' A null gets here only when the field already holds a non-empty value, as in "A"
                ' to Nothing. The False flag then makes SetValidValue throw instead of storing
                ' null in a non-nullable key.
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
    Public Property TP() As String
        Get
            Return Me._TP
        End Get
        Set(ByVal value As String)
            If Me._TP <> value Then
                Me.ReportPropertyChanging("TP")
                Me._TP = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("TP")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property codPrest() As String
        Get
            Return Me._codPrest
        End Get
        Set(ByVal value As String)
            If Me._codPrest <> value Then
                Me.ReportPropertyChanging("codPrest")
                Me._codPrest = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codPrest")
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
    Public Property dataInizio() As System.Nullable(Of Date)
        Get
            Return Me._dataInizio
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' There is no equality check, so assigning the current date again still reports a
            ' change and can mark the entity modified. Nothing is accepted because the column is
            ' nullable.
            Me.ReportPropertyChanging("dataInizio")
            Me._dataInizio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataInizio")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dataFine() As System.Nullable(Of Date)
        Get
            Return Me._dataFine
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.ReportPropertyChanging("dataFine")
            Me._dataFine = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataFine")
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
            Me.ReportPropertyChanging("dataModifica")
            Me._dataModifica = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataModifica")
        End Set
    End Property

End Class
