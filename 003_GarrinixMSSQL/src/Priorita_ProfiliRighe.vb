' Maps a Priorita_ProfiliRighe row of the GARRINIXModel model with a three-part string key:
' CodUlss, codProfilo and codPriorita. It also holds optional text fields, an optional flag and a
' modification date. Every setter brackets its write with ReportPropertyChanging and
' ReportPropertyChanged so the EntityObject change tracker records it. Key setters write only on a
' real change; the others report every assignment. The factory fills the three key parts, and
' ordine is a string, so any ordering on it is textual.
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
 EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="Priorita_ProfiliRighe")> _
Partial Public Class Priorita_ProfiliRighe
    Inherits EntityObject
    ''' <summary>
    ''' Unlike the sibling entity types, the first key property is spelled CodUlss with a capital C.
    ''' The property-name strings passed to the change notifications must match this spelling
    ''' exactly.
    ''' </summary>
    Private _CodUlss As String
    Private _codProfilo As String
    Private _codPriorita As String
    Private _ordine As String
    Private _dexPriorita As String
    Private _attiva As System.Nullable(Of Boolean)
    Private _tempoEsecuzione As String
    Private _caratteristicheCliniche As String
    Private _dataModifica As System.Nullable(Of Date)

    '''<summary>
    ''' Factory method for creating new Priorita_ProfiliRighe objects.
    '''</summary>
    '''<param name="codUlss">Initial value of the CodUlss property.</param>
    '''<param name="codProfilo">Initial value of the codProfilo property.</param>
    '''<param name="codPriorita">Initial value of the codPriorita property.</param>
    Public Shared Function CreatePriorita_ProfiliRighe(ByVal codUlss As String, ByVal codProfilo As String, ByVal codPriorita As String) As Priorita_ProfiliRighe
        ' Assigning through the properties fires notifications for each key part that actually
        ' changes. A null or "" argument compared against the initial Nothing is treated as equal
        ' by VB, so that part stays Nothing and nothing is thrown.
        Dim riga As New Priorita_ProfiliRighe()
        riga.CodUlss = codUlss
        riga.codProfilo = codProfilo
        riga.codPriorita = codPriorita
        Return riga
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property CodUlss() As String
        Get
            Return Me._CodUlss
        End Get
        Set(ByVal value As String)
            ' Guarded so that setting a key to its current value never reaches
            ' ReportPropertyChanging. On a tracked entity, that call would reject a key change.
            If Me._CodUlss <> value Then
                Me.ReportPropertyChanging("CodUlss")
                Me._CodUlss = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("CodUlss")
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
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property codPriorita() As String
        Get
            Return Me._codPriorita
        End Get
        Set(ByVal value As String)
            ' Same guard as the other key parts. Changing an existing codPriorita to Nothing
            ' passes the guard, and SetValidValue with False then throws a ConstraintException.
            If Me._codPriorita <> value Then
                Me.ReportPropertyChanging("codPriorita")
                Me._codPriorita = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codPriorita")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ordine() As String
        Get
            Return Me._ordine
        End Get
        Set(ByVal value As String)
            ' ordine is stored as text, so ordering rows by it compares characters: "10" sorts
            ' before "9".
            Me.ReportPropertyChanging("ordine")
            Me._ordine = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ordine")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dexPriorita() As String
        Get
            Return Me._dexPriorita
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dexPriorita")
            Me._dexPriorita = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dexPriorita")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property attiva() As System.Nullable(Of Boolean)
        Get
            Return Me._attiva
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' The flag has three states: True, False and Nothing. A plain VB If treats Nothing
            ' like False, so code that must tell an unset flag from an inactive one has to test
            ' HasValue.
            Me.ReportPropertyChanging("attiva")
            Me._attiva = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("attiva")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property tempoEsecuzione() As String
        Get
            Return Me._tempoEsecuzione
        End Get
        Set(ByVal value As String)
            ' Free text with no format enforced here, and null is accepted; like the other non-key
            ' setters, an unchanged value is still reported.
            Me.ReportPropertyChanging("tempoEsecuzione")
            Me._tempoEsecuzione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tempoEsecuzione")
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property caratteristicheCliniche() As String
        Get
            Return Me._caratteristicheCliniche
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("caratteristicheCliniche")
            Me._caratteristicheCliniche = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("caratteristicheCliniche")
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
            ' Like the other non-key setters, this reports even an unchanged value. Assigning
            ' dataModifica on every save therefore marks the entity modified regardless.
            Me.ReportPropertyChanging("dataModifica")
            Me._dataModifica = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataModifica")
        End Set
    End Property

End Class
