' Defines two Entity Framework entity classes, esdat1 and esdat2, which an ObjectContext maps to
' the entity types of the same names in the ModelGarrinixBTR model. Each value lives in a private
' field behind a public property, and every setter wraps the field write in ReportPropertyChanging
' and ReportPropertyChanged so the context's change tracker records the edit. Properties marked
' EntityKeyProperty:=True together form a composite key: five parts for esdat1 and four for
' esdat2. The shared Create functions set every key part on a new instance, which must be done
' before the context adds or attaches it. Key setters skip unchanged values, while the nullable
' setters report on every assignment.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Serializable allows binary serialization of the entity. IsReference:=True makes WCF write an
''' instance reachable twice only once and refer to it afterwards. The EdmEntityType names must
''' match the entity type in the ModelGarrinixBTR model, or the context cannot map this class.
''' </summary>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="esdat1")> _
<DataContractAttribute(IsReference:=True)> _
Public Class esdat1
    Inherits EntityObject

#Region "Factory Method"
    ''' <summary>
    ''' Create a new esdat1 object.
    ''' </summary>
    ''' <param name="npresc">Initial value of the Npresc property.</param>
    ''' <param name="codcli">Initial value of the Codcli property.</param>
    ''' <param name="dataEsec">Initial value of the DataEsec property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    ''' <param name="codEs">Initial value of the CodEs property.</param>
    Public Shared Function Createesdat1(ByVal npresc As Int32, ByVal codcli As Int32, ByVal dataEsec As Double, ByVal tipo As String, ByVal codEs As String) As esdat1
        ' Builds the entity through the public setters rather than the fields, so each key part
        ' passes its setter's equality guard and SetValidValue check; the nullable columns are
        ' left at Nothing.
        Dim esdat1 As New esdat1()
        esdat1.Npresc = npresc
        esdat1.Codcli = codcli
        esdat1.DataEsec = dataEsec
        esdat1.Tipo = tipo
        esdat1.CodEs = codEs
        Return esdat1
    End Function
#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' One of the five parts of esdat1's key, so it must not be Nothing. Entity Framework refuses a
    ''' change to a key value once the context tracks the entity, so assign keys before adding or
    ''' attaching.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Npresc() As Int32
        Get
            Return _Npresc
        End Get
        Set(ByVal value As Int32)
            ' The guard keeps a reassignment of the same value from counting as a key change; for
            ' example, setting Npresc to 7 when it already holds 7 reports nothing.
            If _Npresc <> value Then
                ReportPropertyChanging("Npresc")
                ' For a non-nullable Int32 there is nothing to check, so SetValidValue hands back
                ' the same number.
                _Npresc = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("Npresc")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until the factory or a setter assigns it, and 0 is an ordinary key value here.
    ''' </summary>
    Private _Npresc As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codcli() As Int32
        Get
            Return _Codcli
        End Get
        Set(ByVal value As Int32)
            ' Same guard as Npresc; Codcli is the second key part.
            If _Codcli <> value Then
                ReportPropertyChanging("Codcli")
                _Codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("Codcli")
            End If
        End Set
    End Property
    Private _Codcli As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property DataEsec() As Double
        Get
            Return _DataEsec
        End Get
        Set(ByVal value As Double)
            ' Plain Double inequality decides the guard, so 12.5 over 12.5 is skipped. NaN is
            ' never equal to itself, so assigning NaN reports a change every time.
            If _DataEsec <> value Then
                ReportPropertyChanging("DataEsec")
                _DataEsec = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("DataEsec")
            End If
        End Set
    End Property
    Private _DataEsec As Double

    ''' <summary>
    ''' Not part of the key and nullable, so Nothing is a valid stored value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Datareg() As Nullable(Of Double)
        Get
            Return _Datareg
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' Without an equality guard, reassigning the value it already holds still raises both
            ' notifications, so the context can still mark the entity modified.
            ReportPropertyChanging("Datareg")
            ' The Nullable(Of Double) overload lets Nothing through unchanged.
            _Datareg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Datareg")
        End Set
    End Property
    Private _Datareg As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Status")
            ' The True argument tells SetValidValue that Nothing is allowed, so Status may be
            ' cleared.
            _Status = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Status")
        End Set
    End Property
    Private _Status As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            ' VB's string <> treats Nothing and "" as equal. On a fresh instance, assigning
            ' Nothing or "" leaves the field Nothing and raises no notifications.
            If _Tipo <> value Then
                ReportPropertyChanging("Tipo")
                ' The False argument makes SetValidValue throw a ConstraintException on Nothing.
                ' For example, with _Tipo = "A", assigning Nothing passes the guard ("A" <>
                ' Nothing is True) and then throws here.
                _Tipo = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("Tipo")
            End If
        End Set
    End Property
    Private _Tipo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CodEs() As String
        Get
            Return _CodEs
        End Get
        Set(ByVal value As String)
            ' Same guard and Nothing/"" handling as Tipo; CodEs is the fifth key part.
            If _CodEs <> value Then
                ReportPropertyChanging("CodEs")
                ' A Nothing that gets past the guard throws here, the same as for Tipo.
                _CodEs = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("CodEs")
            End If
        End Set
    End Property
    Private _CodEs As String

    ''' <summary>
    ''' DataContract serializes only members that carry DataMember, so every property here keeps
    ''' that attribute to travel over WCF.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Reparto() As String
        Get
            Return _Reparto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Reparto")
            _Reparto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Reparto")
        End Set
    End Property
    Private _Reparto As String

    ''' <summary>
    ''' The property name is also the string passed to the notifications, so renaming one without
    ''' the other breaks change reporting.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Frima() As String
        Get
            Return _Frima
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Frima")
            _Frima = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Frima")
        End Set
    End Property
    Private _Frima As String

    ''' <summary>
    ''' The nullable string pattern is the same as Status: no equality guard, and Nothing is
    ''' accepted.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Ospedale() As String
        Get
            Return _Ospedale
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Ospedale")
            _Ospedale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Ospedale")
        End Set
    End Property
    Private _Ospedale As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Valutazione() As String
        Get
            Return _Valutazione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Valutazione")
            _Valutazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Valutazione")
        End Set
    End Property
    Private _Valutazione As String

    ''' <summary>
    ''' The name passed to ReportPropertyChanging and ReportPropertyChanged must match the property
    ''' name, including the lowercase start, or the change tracker cannot match the member.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codDRG() As String
        Get
            Return _codDRG
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("codDRG")
            _codDRG = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codDRG")
        End Set
    End Property
    Private _codDRG As String

    ''' <summary>
    ''' Stored and serialized like any other nullable column; no code here reads it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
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

    ''' <summary>
    ''' Last property of esdat1 and nullable, so an esdat1 built only by the factory holds Nothing
    ''' here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Esito() As String
        Get
            Return _Esito
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Esito")
            _Esito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Esito")
        End Set
    End Property
    Private _Esito As String

#End Region

End Class

''' <summary>
''' Same serialization and mapping attributes as esdat1. The EdmEntityType name must be esdat2 for
''' the context to map this class.
''' </summary>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="esdat2")> _
<DataContractAttribute(IsReference:=True)> _
Public Class esdat2
    Inherits EntityObject

#Region "Factory Method"
    ''' <summary>
    ''' Create a new esdat2 object.
    ''' </summary>
    ''' <param name="npresc">Initial value of the Npresc property.</param>
    ''' <param name="codcli">Initial value of the Codcli property.</param>
    ''' <param name="codes">Initial value of the Codes property.</param>
    ''' <param name="dataEs">Initial value of the DataEs property.</param>
    Public Shared Function Createesdat2(ByVal npresc As Int32, ByVal codcli As Int32, ByVal codes As String, ByVal dataEs As Double) As esdat2
        ' Assigns all four key parts (Npresc, Codcli, Codes, DataEs) so the instance has a
        ' complete key. The parameter order differs from the declaration order, but each setter is
        ' independent.
        Dim esdat2 As New esdat2()
        esdat2.Npresc = npresc
        esdat2.Codcli = codcli
        esdat2.Codes = codes
        esdat2.DataEs = dataEs
        Return esdat2
    End Function
#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' First part of esdat2's four-part key, with the same immutability rule once the context
    ''' tracks the entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Npresc() As Int32
        Get
            Return _Npresc
        End Get
        Set(ByVal value As Int32)
            ' A reassignment of the same number raises no change notification.
            If _Npresc <> value Then
                ReportPropertyChanging("Npresc")
                _Npresc = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("Npresc")
            End If
        End Set
    End Property
    Private _Npresc As Int32

    ''' <summary>
    ''' Second key part; Codcli with Npresc also appears as key parts in esdat1, but nothing in this
    ''' class links the two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codcli() As Int32
        Get
            Return _Codcli
        End Get
        Set(ByVal value As Int32)
            ' Same no-op guard for unchanged values as Npresc.
            If _Codcli <> value Then
                ReportPropertyChanging("Codcli")
                _Codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("Codcli")
            End If
        End Set
    End Property
    Private _Codcli As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codes() As String
        Get
            Return _Codes
        End Get
        Set(ByVal value As String)
            ' As in esdat1, Nothing and "" compare equal here, so assigning Nothing over a Nothing
            ' field is skipped and does not reach the null check below.
            If _Codes <> value Then
                ReportPropertyChanging("Codes")
                ' Rejects Nothing with a ConstraintException whenever the guard lets it through,
                ' such as when clearing "X".
                _Codes = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("Codes")
            End If
        End Set
    End Property
    Private _Codes As String

    ''' <summary>
    ''' Nullable string, not part of the key, and reported on every assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Um() As String
        Get
            Return _Um
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Um")
            _Um = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Um")
        End Set
    End Property
    Private _Um As String

    ''' <summary>
    ''' Nullable(Of Single) holds about seven significant digits, so a value such as 0.1 is stored
    ''' as the nearest Single, not the exact decimal.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Min() As Nullable(Of Single)
        Get
            Return _Min
        End Get
        Set(ByVal value As Nullable(Of Single))
            ' No guard, so writing the current value still reports a change.
            ReportPropertyChanging("Min")
            _Min = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Min")
        End Set
    End Property
    Private _Min As Nullable(Of Single)

    ''' <summary>
    ''' Independent of Min; the setter does not compare the two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Max() As Nullable(Of Single)
        Get
            Return _Max
        End Get
        Set(ByVal value As Nullable(Of Single))
            ReportPropertyChanging("Max")
            _Max = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Max")
        End Set
    End Property
    Private _Max As Nullable(Of Single)

    ''' <summary>
    ''' Same single-precision storage as Min and Max, and Nothing is allowed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Valore() As Nullable(Of Single)
        Get
            Return _Valore
        End Get
        Set(ByVal value As Nullable(Of Single))
            ReportPropertyChanging("Valore")
            _Valore = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Valore")
        End Set
    End Property
    Private _Valore As Nullable(Of Single)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tipout() As String
        Get
            Return _Tipout
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Tipout")
            _Tipout = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Tipout")
        End Set
    End Property
    Private _Tipout As String

    ''' <summary>
    ''' Fourth key part of esdat2. It is a Double compared with &lt;&gt;, so 3.0 over 3.0 is skipped
    ''' and NaN always reports.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property DataEs() As Double
        Get
            Return _DataEs
        End Get
        Set(ByVal value As Double)
            ' Limits change notifications to real changes of this key part.
            If _DataEs <> value Then
                ReportPropertyChanging("DataEs")
                _DataEs = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("DataEs")
            End If
        End Set
    End Property
    Private _DataEs As Double

    ''' <summary>
    ''' Nullable free-text column that reports on every assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Commento() As String
        Get
            Return _Commento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Commento")
            _Commento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Commento")
        End Set
    End Property
    Private _Commento As String

    ''' <summary>
    ''' Nullable string that follows the same pattern as Commento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Alert() As String
        Get
            Return _Alert
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Alert")
            _Alert = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Alert")
        End Set
    End Property
    Private _Alert As String

    ''' <summary>
    ''' Same shape as esdat1's Valutazione, but a separate field on a separate entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Valutazione() As String
        Get
            Return _Valutazione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Valutazione")
            _Valutazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Valutazione")
        End Set
    End Property
    Private _Valutazione As String

    ''' <summary>
    ''' Last property; an esdat2 built only by the factory holds Nothing here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set(ByVal value As String)
            ' Reported even when unchanged, like every other nullable setter in both classes.
            ReportPropertyChanging("Filler")
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

#End Region

End Class
