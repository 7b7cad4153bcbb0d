' Declares four Entity Framework entity classes over the ModelGarrinixBTR conceptual model:
' routines, rubr, rubnote and rmarc02. Each derives from EntityObject, so an ObjectContext can
' materialize, track and save it. Every class pairs private backing fields with public properties
' whose setters call ReportPropertyChanging, then StructuralObject.SetValidValue, then
' ReportPropertyChanged, which is how the change tracker learns of edits. Key properties skip all
' three steps when the new value equals the old one, while non-key properties always run them. A
' shared Create function on each class sets only the key members and leaves every other property
' at its default.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Maps this class to the "routines" entity type in the ModelGarrinixBTR conceptual model.
''' NamespaceName and Name must match the model, because the class name alone is not used for
''' mapping. IsReference:=True makes DataContractSerializer keep object identity, so an instance
''' reached twice in one graph is written once and reads back as one object. The entity key is
''' codRout alone.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="routines")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class routines
    Inherits EntityObject

    ''' <summary>
    ''' Backing field of the single key. It is Nothing on a new instance and stays Nothing after
    ''' Createroutines(Nothing) or Createroutines(""), because the setter's guard sees no change in
    ''' either case.
    ''' </summary>
    Private _codRout As String
    Private _NomeRout As String
    Private _singolo As String
    ''' <summary>
    ''' es1 through es30 are thirty nullable string fields handled identically. Each backs the
    ''' property of the same name without the leading underscore.
    ''' </summary>
    Private _es1 As String
    Private _es2 As String
    Private _es3 As String
    Private _es4 As String
    Private _es5 As String
    Private _es6 As String
    Private _es7 As String
    Private _es8 As String
    Private _es9 As String
    Private _es10 As String
    Private _es11 As String
    Private _es12 As String
    Private _es13 As String
    Private _es14 As String
    Private _es15 As String
    Private _es16 As String
    Private _es17 As String
    Private _es18 As String
    Private _es19 As String
    Private _es20 As String
    Private _es21 As String
    Private _es22 As String
    Private _es23 As String
    Private _es24 As String
    Private _es25 As String
    Private _es26 As String
    Private _es27 As String
    Private _es28 As String
    Private _es29 As String
    Private _es30 As String
    ''' <summary>
    ''' The only non-string field of routines. Nothing means the value is absent, and the nullable
    ''' SetValidValue overload stores it without any check.
    ''' </summary>
    Private _data_agg As Nullable(Of Double)
    ''' <summary>
    ''' Nullable like every other non-key field, and set only through its property like the rest.
    ''' </summary>
    Private _filler As String

#Region "Factory Method"

    ''' <summary>
    ''' Create a new routines object.
    ''' </summary>
    ''' <param name="codRout">Initial value of the codRout property.</param>
    Public Shared Function Createroutines(ByVal codRout As String) As routines
        ' The new object belongs to no context, so assigning the key here cannot clash with
        ' tracked state. The caller still has to add the instance to a context before it can be
        ' saved.
        Dim routines As New routines
        ' Assigns through the property rather than the field, so the key passes the equality guard
        ' and the non-null check in the setter.
        routines.codRout = codRout
        Return routines
    End Function

#End Region
#Region "Simple Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True makes codRout the whole key. IsNullable:=False agrees with the False
    ''' passed to SetValidValue in the setter, so the attribute and the call must be changed
    ''' together.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property codRout() As String
        Get
            Return _codRout
        End Get
        Set(ByVal value As String)
            ' The guard keeps a same-value assignment from reaching ReportPropertyChanging, where
            ' a key change on a tracked entity can be refused with an exception. VB string
            ' comparison treats Nothing and "" as equal: with _codRout = Nothing, assigning "" is
            ' skipped and the field stays Nothing.
            If (_codRout <> value) Then
                ReportPropertyChanging("codRout")
                ' False forbids Nothing. Changing a key from "R1" to Nothing passes the guard and
                ' then fails here with a constraint exception, after ReportPropertyChanging has
                ' already been raised.
                _codRout = StructuralObject.SetValidValue(value, False)
                ' Raised only after the field holds the new value, so listeners and the state
                ' manager read the updated key.
                ReportPropertyChanged("codRout")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-key columns are nullable, and the True passed to SetValidValue in each setter must match
    ''' this IsNullable:=True.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NomeRout() As String
        Get
            Return _NomeRout
        End Get
        Set(ByVal value As String)
            ' Non-key setters have no equality guard. Assigning the current value still sends both
            ' notifications, so a tracked entity records NomeRout as modified and includes it in
            ' the next update.
            ReportPropertyChanging("NomeRout")
            ' True allows Nothing, so any string, Nothing included, is stored as given.
            _NomeRout = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeRout")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property singolo() As String
        Get
            Return _singolo
        End Get
        Set(ByVal value As String)
            ' The name string must equal the property and model member name, because the tracker
            ' looks the member up by this text.
            ReportPropertyChanging("singolo")
            _singolo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("singolo")
        End Set
    End Property

    ''' <summary>
    ''' es1 through es30 follow the NomeRout pattern exactly and differ only in the field and the
    ''' name string.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es1() As String
        Get
            Return _es1
        End Get
        Set(ByVal value As String)
            ' When copying this block for another column, all three occurrences of the name and
            ' the backing field must be changed together.
            ReportPropertyChanging("es1")
            _es1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es2() As String
        Get
            Return _es2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es2")
            _es2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es3() As String
        Get
            Return _es3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es3")
            _es3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es4() As String
        Get
            Return _es4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es4")
            _es4 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es5() As String
        Get
            Return _es5
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es5")
            _es5 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es5")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es6() As String
        Get
            Return _es6
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es6")
            _es6 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es6")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es7() As String
        Get
            Return _es7
        End Get
        Set(ByVal value As String)
            ' Same unconditional notification as the other es properties: even an unchanged value
            ' marks the member as modified.
            ReportPropertyChanging("es7")
            _es7 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es7")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es8() As String
        Get
            Return _es8
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es8")
            _es8 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es8")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es9() As String
        Get
            Return _es9
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es9")
            _es9 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es9")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es10() As String
        Get
            Return _es10
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es10")
            _es10 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es10")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es11() As String
        Get
            Return _es11
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es11")
            _es11 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es11")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es12() As String
        Get
            Return _es12
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es12")
            _es12 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es12")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es13() As String
        Get
            Return _es13
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es13")
            _es13 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es13")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es14() As String
        Get
            Return _es14
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es14")
            _es14 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es14")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es15() As String
        Get
            Return _es15
        End Get
        Set(ByVal value As String)
            ' Setting es15 to Nothing is accepted, the same as for every es property, because
            ' SetValidValue is given True.
            ReportPropertyChanging("es15")
            _es15 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es15")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es16() As String
        Get
            Return _es16
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es16")
            _es16 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es16")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es17() As String
        Get
            Return _es17
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es17")
            _es17 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es17")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es18() As String
        Get
            Return _es18
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es18")
            _es18 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es18")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es19() As String
        Get
            Return _es19
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es19")
            _es19 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es19")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es20() As String
        Get
            Return _es20
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es20")
            _es20 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es20")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es21() As String
        Get
            Return _es21
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es21")
            _es21 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es21")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es22() As String
        Get
            Return _es22
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es22")
            _es22 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es22")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es23() As String
        Get
            Return _es23
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es23")
            _es23 = StructuralObject.SetValidValue(value, True)
            ' The change notifications bracket the assignment, so a Changing listener still sees
            ' the old es23 value.
            ReportPropertyChanged("es23")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es24() As String
        Get
            Return _es24
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es24")
            _es24 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es24")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es25() As String
        Get
            Return _es25
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es25")
            _es25 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es25")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es26() As String
        Get
            Return _es26
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es26")
            _es26 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es26")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es27() As String
        Get
            Return _es27
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es27")
            _es27 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es27")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es28() As String
        Get
            Return _es28
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es28")
            _es28 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es28")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es29() As String
        Get
            Return _es29
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es29")
            _es29 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es29")
        End Set
    End Property

    ''' <summary>
    ''' Last of the thirty es properties. Another column added here needs a matching scalar member
    ''' in the model's routines type, because mapping goes through this attribute.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property es30() As String
        Get
            Return _es30
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("es30")
            _es30 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("es30")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property data_agg() As Nullable(Of Double)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("data_agg")
            ' The Nullable(Of Double) overload takes no nullability flag and passes Nothing
            ' through. For example, data_agg = Nothing clears the value and data_agg = 3.5 stores
            ' 3.5.
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            ' The same nullable-string handling as NomeRout, closing the routines properties.
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps to the rubr entity type in the same model, with the same serialization settings as
''' routines. The key is the Integer progr, and the other twenty members are nullable strings.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="rubr")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class rubr
    Inherits EntityObject

    ''' <summary>
    ''' Integer key field that starts at 0 on a new instance, so a rubr never has a Nothing key.
    ''' </summary>
    Private _progr As Integer
    Private _nome As String
    Private _ind1 As String
    Private _citta As String
    Private _cap As String
    Private _prov As String
    Private _telab As String
    Private _teluf1 As String
    Private _cellulare As String
    Private _teluf2 As String
    Private _fax As String
    Private _professione As String
    Private _k1 As String
    Private _k2 As String
    Private _k3 As String
    Private _k4 As String
    Private _ind2 As String
    Private _titolo As String
    Private _npi As String
    Private _email As String
    Private _filler As String

#Region "Factory Method"

    ''' <summary>
    ''' Create a new rubr object.
    ''' </summary>
    ''' <param name="progr">Initial value of the progr property.</param>
    Public Shared Function Createrubr(ByVal progr As Integer) As rubr
        ' Createrubr(0) leaves progr at 0 without notifications because the guard sees no change.
        ' Any other value is reported and stored.
        Dim rubr As New rubr
        rubr.progr = progr
        Return rubr
    End Function

#End Region
#Region "Simple Properties"

    ''' <summary>
    ''' IsNullable:=False needs no runtime check for an Integer, since the type cannot be Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property progr() As Integer
        Get
            Return _progr
        End Get
        Set(ByVal value As Integer)
            ' Integer comparison makes the guard exact: re-assigning 42 over 42 is skipped, while
            ' 42 to 43 is reported to the tracker.
            If (_progr <> value) Then
                ReportPropertyChanging("progr")
                ' The Integer overload of SetValidValue has no nullability flag and returns the
                ' value as given.
                _progr = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("progr")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property nome() As String
        Get
            Return _nome
        End Get
        Set(ByVal value As String)
            ' Same unconditional notify-assign-notify sequence as the routines string columns.
            ReportPropertyChanging("nome")
            ' True lets nome be cleared to Nothing.
            _nome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("nome")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ind1() As String
        Get
            Return _ind1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ind1")
            _ind1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ind1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property citta() As String
        Get
            Return _citta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("citta")
            _citta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("citta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property cap() As String
        Get
            Return _cap
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cap")
            _cap = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cap")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property prov() As String
        Get
            Return _prov
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("prov")
            _prov = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("prov")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property telab() As String
        Get
            Return _telab
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("telab")
            ' Assigning the same telab value still marks the member as modified on a tracked
            ' entity.
            _telab = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("telab")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property teluf1() As String
        Get
            Return _teluf1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("teluf1")
            _teluf1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("teluf1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property cellulare() As String
        Get
            Return _cellulare
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cellulare")
            _cellulare = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cellulare")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property teluf2() As String
        Get
            Return _teluf2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("teluf2")
            _teluf2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("teluf2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("fax")
            _fax = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("fax")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property professione() As String
        Get
            Return _professione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("professione")
            _professione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("professione")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property k1() As String
        Get
            Return _k1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("k1")
            ' k1 through k4 are plain nullable strings in the model and take no part in the key,
            ' unlike the key members of rmarc02.
            _k1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("k1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property k2() As String
        Get
            Return _k2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("k2")
            _k2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("k2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property k3() As String
        Get
            Return _k3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("k3")
            _k3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("k3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property k4() As String
        Get
            Return _k4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("k4")
            _k4 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("k4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ind2() As String
        Get
            Return _ind2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ind2")
            _ind2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ind2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property titolo() As String
        Get
            Return _titolo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("titolo")
            _titolo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("titolo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property npi() As String
        Get
            Return _npi
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("npi")
            _npi = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("npi")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("email")
            ' The string is stored as given, with no format check on its content.
            _email = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("email")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            ' The same filler pattern as in routines, ending the rubr properties.
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps to rubnote in the same model and holds one nullable string per Integer progr key. It shares
''' the key name and type with rubr, but no association between the two is declared here.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="rubnote")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class rubnote
    Inherits EntityObject

    ''' <summary>
    ''' Starts at 0, as in rubr.
    ''' </summary>
    Private _progr As Integer
    Private _note As String

#Region "Factory Method"

    ''' <summary>
    ''' Create a new rubnote object.
    ''' </summary>
    ''' <param name="progr">Initial value of the progr property.</param>
    Public Shared Function Createrubnote(ByVal progr As Integer) As rubnote
        ' Only the key is set. note stays Nothing until it is assigned.
        Dim rubnote As New rubnote
        rubnote.progr = progr
        Return rubnote
    End Function

#End Region
#Region "Simple Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property progr() As Integer
        Get
            Return _progr
        End Get
        Set(ByVal value As Integer)
            ' The guard makes assigning the current key a no-op, so re-setting progr on a tracked
            ' rubnote raises nothing.
            If (_progr <> value) Then
                ReportPropertyChanging("progr")
                _progr = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("progr")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            ' No guard, so every assignment to note, even an unchanged one, reaches the change
            ' tracker.
            ReportPropertyChanging("note")
            _note = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("note")
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps to rmarc02, whose key is composite: id_paziente, tp_informaz and id_k01 together. Two
''' instances may share one or two of these values, but an identical triple names the same entity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="rmarc02")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class rmarc02
    Inherits EntityObject

    ''' <summary>
    ''' First of three non-nullable key fields. All three start as Nothing on a new instance.
    ''' </summary>
    Private _id_paziente As String
    Private _tp_informaz As String
    Private _id_k01 As String
    Private _id_k02 As String
    Private _id_k03 As String

#Region "Factory Method"

    ''' <summary>
    ''' Create a new rmarc02 object.
    ''' </summary>
    ''' <param name="id_paziente">Initial value of the id_paziente property.</param>
    ''' <param name="tp_informaz">Initial value of the tp_informaz property.</param>
    ''' <param name="id_k01">Initial value of the id_k01 property.</param>
    Public Shared Function Creatermarc02(ByVal id_paziente As String, ByVal tp_informaz As String, ByVal id_k01 As String) As rmarc02
        ' The factory takes all three key members because each one is non-nullable. The non-key
        ' id_k02 and id_k03 remain Nothing.
        Dim rmarc02 As New rmarc02
        ' Each assignment starts from Nothing, so passing Nothing or "" for a key member leaves it
        ' Nothing, because the guard sees no change and the non-null check is never reached.
        rmarc02.id_paziente = id_paziente
        rmarc02.tp_informaz = tp_informaz
        rmarc02.id_k01 = id_k01
        Return rmarc02
    End Function

#End Region
#Region "Simple Properties"

    ''' <summary>
    ''' Every member flagged EntityKeyProperty:=True joins the composite key. Removing the flag here
    ''' would have to match a change in the model's key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_paziente() As String
        Get
            Return _id_paziente
        End Get
        Set(ByVal value As String)
            ' The same guard as codRout, with Nothing and "" treated as equal.
            If (_id_paziente <> value) Then
                ReportPropertyChanging("id_paziente")
                ' False rejects Nothing when an existing id_paziente such as "P1" is cleared,
                ' after the Changing notification has been sent.
                _id_paziente = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("id_paziente")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property tp_informaz() As String
        Get
            Return _tp_informaz
        End Get
        Set(ByVal value As String)
            ' Guarding each key member separately means reassigning one unchanged member of the
            ' triple causes no notifications.
            If (_tp_informaz <> value) Then
                ReportPropertyChanging("tp_informaz")
                _tp_informaz = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("tp_informaz")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id_k01() As String
        Get
            Return _id_k01
        End Get
        Set(ByVal value As String)
            ' Part of the key despite the k01 suffix it shares with the non-key k02 and k03
            ' properties.
            If (_id_k01 <> value) Then
                ReportPropertyChanging("id_k01")
                ' Non-nullable like the other two key members.
                _id_k01 = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("id_k01")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not part of the key, so this property is nullable and its setter has no guard.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property id_k02() As String
        Get
            Return _id_k02
        End Get
        Set(ByVal value As String)
            ' Always reports the change, even when id_k02 already holds the value.
            ReportPropertyChanging("id_k02")
            _id_k02 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("id_k02")
        End Set
    End Property

    ''' <summary>
    ''' The last property, mapped as a nullable non-key string like id_k02.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property id_k03() As String
        Get
            Return _id_k03
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("id_k03")
            ' True accepts Nothing, so id_k03 can be cleared freely.
            _id_k03 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("id_k03")
        End Set
    End Property

#End Region

End Class
