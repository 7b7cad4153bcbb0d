' Defines an Entity Framework entity whose properties each wrap a private field. Every setter
' calls ReportPropertyChanging before writing the field and ReportPropertyChanged after it, so the
' change tracker sees the edit. The shared factory builds a detached instance and fills the three
' non-nullable members through those setters, so their null checks already run at creation. Only
' the key setter compares the old and new values first; the other setters report every assignment.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity "RicetteCDA2" of ModelGarrinixBTR, keyed by NumeroRicetta alone, so each string value
''' identifies one row. IsReference keeps shared instances shared when serialized by DataContract.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityType(NamespaceName:="ModelGarrinixBTR", _
                                               Name:="RicetteCDA2"), _
 DataContract(IsReference:=True)> _
Public Class RicetteCDA2
    Inherits System.Data.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new RicetteCDA2 object.
    '''</summary>
    '''<param name="numeroRicetta">Initial value of NumeroRicetta.</param>
    '''<param name="tipoInvio">Initial value of TipoInvio.</param>
    '''<param name="messaggioXML">Initial value of MessaggioXML.</param>
    Public Shared Function CreateRicetteCDA2(numeroRicetta As String, tipoInvio As String, messaggioXML As String) As RicetteCDA2
        ' The object is new and not attached to any context, so setting the key here cannot meet
        ' the tracker's rule on key changes. Each argument goes through its setter:
        ' CreateRicetteCDA2("A1", Nothing, "m") throws ConstraintException at TipoInvio, and no
        ' object is returned.
        Dim RicetteCDA2 As New RicetteCDA2()
        RicetteCDA2.NumeroRicetta = numeroRicetta
        RicetteCDA2.TipoInvio = tipoInvio
        RicetteCDA2.MessaggioXML = messaggioXML
        Return RicetteCDA2
    End Function

#End Region
#Region "Scalar Properties"

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property NumeroRicetta() As String
        Get
            Return Me._NumeroRicetta
        End Get
        Set(value As String)
            ' Entity Framework can refuse a changed key on a tracked entity, so this comparison
            ' lets the current key be assigned again without reaching ReportPropertyChanging. VB
            ' string <> treats Nothing and "" as equal. On a new object whose field is Nothing,
            ' assigning Nothing or "" therefore skips the whole block, raises no
            ' ConstraintException and leaves the field Nothing.
            If (Me._NumeroRicetta <> value) Then
                Me.ReportPropertyChanging("NumeroRicetta")
                ' With False, SetValidValue throws ConstraintException for Nothing.
                ' ReportPropertyChanging has already run at that point, but the field keeps its
                ' old value and ReportPropertyChanged is not raised.
                Me._NumeroRicetta = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("NumeroRicetta")
            End If
        End Set
    End Property
    Private _NumeroRicetta As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceFiscale() As String
        Get
            Return Me._CodiceFiscale
        End Get
        Set(value As String)
            ' This setter has no equality check, unlike the key, so assigning the value already
            ' held still raises both notifications. True lets SetValidValue accept Nothing.
            Me.ReportPropertyChanging("CodiceFiscale")
            Me._CodiceFiscale = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceFiscale")
        End Set
    End Property
    Private _CodiceFiscale As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataInvio() As Nullable(Of Date)
        Get
            Return Me._DataInvio
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataInvio")
            ' The Nullable(Of Date) overload of SetValidValue takes no flag, because Nothing is an
            ' allowed value for this property.
            Me._DataInvio = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataInvio")
        End Set
    End Property
    Private _DataInvio As Nullable(Of Date)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    Public Property TipoInvio() As String
        Get
            Return Me._TipoInvio
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("TipoInvio")
            ' False makes Nothing throw ConstraintException after the changing notice, and
            ' _TipoInvio stays unchanged. An empty string is accepted, stored and reported like
            ' any other value.
            Me._TipoInvio = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("TipoInvio")
        End Set
    End Property
    Private _TipoInvio As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Stato() As String
        Get
            Return Me._Stato
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Stato")
            Me._Stato = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Stato")
        End Set
    End Property
    Private _Stato As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    Public Property MessaggioXML() As String
        Get
            Return Me._MessaggioXML
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("MessaggioXML")
            ' Same rule as TipoInvio: Nothing is rejected, so MessaggioXML can never be set back
            ' to Nothing once the object exists.
            Me._MessaggioXML = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("MessaggioXML")
        End Set
    End Property
    Private _MessaggioXML As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property MetadatiXML() As String
        Get
            Return Me._MetadatiXML
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("MetadatiXML")
            Me._MetadatiXML = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MetadatiXML")
        End Set
    End Property
    Private _MetadatiXML As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Errori() As String
        Get
            Return Me._Errori
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Errori")
            Me._Errori = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Errori")
        End Set
    End Property
    Private _Errori As String

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataCreazione() As Nullable(Of Date)
        Get
            Return Me._DataCreazione
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("DataCreazione")
            Me._DataCreazione = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataCreazione")
        End Set
    End Property
    Private _DataCreazione As Nullable(Of Date)

    <DataMember(), _
     Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Autore() As String
        Get
            Return Me._Autore
        End Get
        Set(value As String)
            ' Any string, including Nothing, is stored as given, and both notifications fire on
            ' every write.
            Me.ReportPropertyChanging("Autore")
            Me._Autore = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Autore")
        End Set
    End Property
    Private _Autore As String

#End Region

End Class
