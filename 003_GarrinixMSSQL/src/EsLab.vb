' Maps one Entity Framework entity, keyed by the string CodEs, onto a class whose properties all
' follow one template: a private backing field, a getter that returns it, and a setter that wraps
' the write in ReportPropertyChanging and ReportPropertyChanged so an attached ObjectContext sees
' both the old and the new value. CreateEsLab builds an instance with only the key filled in, and
' every other field starts as Nothing. Each write goes through StructuralObject.SetValidValue,
' which checks the nullability flag given at the call for strings and returns nullable numbers as
' given. Only the key setter skips its notifications when the value has not changed.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' EsLab describes one laboratory test. The namespace and name in the EdmEntityType attribute
''' must match the ModelGarrinixBTR conceptual model exactly, or Entity Framework cannot pair this
''' class with its metadata. With IsReference:=True, DataContractSerializer writes each instance
''' once and refers back to it, so shared references survive a round trip. That serializer
''' writes only DataMember properties.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="EsLab")>
<DataContractAttribute(IsReference:=True)>
Public Class EsLab
    Inherits EntityObject
    '''<summary>
    '''Create a new EsLab object.
    '''</summary>
    '''<param name="codEs">Initial value of the codEs property.</param>
    Public Shared Function CreateEsLab(codEs As String) As EsLab
        ' New runs the EntityObject base constructor, so the object starts detached, and nothing
        ' here adds it to a context; the caller must attach or add it before SaveChanges can see
        ' it.
        Dim newEsLab As New EsLab()
        ' The key is set through the property rather than the field, so it passes the equality
        ' guard and SetValidValue(value, False). The field starts as Nothing, and VB string
        ' comparison treats Nothing as equal to "", so CreateEsLab(Nothing) and CreateEsLab("")
        ' both skip the setter body: no exception is raised and the key stays Nothing.
        newEsLab.CodEs = codEs
        Return newEsLab
    End Function


    ''' <summary>
    ''' Backing field of the only key column. IsNullable:=False on the attribute below agrees with
    ''' the False passed to SetValidValue in the setter, so the model and the runtime check both
    ''' reject Nothing once a write reaches the setter body.
    ''' </summary>
    Dim _CodEs As [String]
    ''' <summary>
    ''' EntityKeyProperty:=True makes CodEs the whole key of EsLab, so one context cannot track two
    ''' instances with the same CodEs at once; attaching or adding the second one fails.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodEs() As [String]
        Get
            ' Reads return the field directly and never call the change tracker or the database.
            Return _CodEs
        End Get
        Set(value As [String])
            ' With VB string semantics an unchanged key, or a switch between Nothing and "",
            ' raises no notifications. Assigning the same key again to a tracked entity therefore
            ' never reaches the tracker, which does not allow the key of a tracked entity to
            ' change.
            If _CodEs <> value Then
                ' Changing must be reported before the field is written so that the tracker can
                ' record the original value. The literal must equal the property name exactly, or
                ' the tracker cannot match it to a mapped member.
                ReportPropertyChanging("CodEs")
                ' With False, SetValidValue throws a ConstraintException when value is Nothing, so
                ' this line never stores Nothing in the key.
                _CodEs = StructuralObject.SetValidValue(value, False)
                ' Changed comes after the write, so the tracker can compare the new value with the
                ' recorded original and mark the member modified; it also raises PropertyChanged
                ' for bound listeners.
                ReportPropertyChanged("CodEs")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CodNaz is an optional string column. The class declares no navigation properties, so nothing
    ''' here ties this value to another entity.
    ''' </summary>
    Dim _CodNaz As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodNaz() As [String]
        Get
            Return _CodNaz
        End Get
        Set(value As [String])
            ' Non-key setters have no equality guard. Assigning the value a property already holds
            ' still sends both notifications to the tracker and to listeners of PropertyChanging
            ' and PropertyChanged.
            ReportPropertyChanging("CodNaz")
            ' Passing True lets Nothing through: SetValidValue returns the string unchanged. Here
            ' Nothing and "" stay distinct values, unlike in the key's comparison.
            _CodNaz = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodNaz")
        End Set
    End Property

    Dim _DexEs As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DexEs() As [String]
        Get
            Return _DexEs
        End Get
        Set(value As [String])
            ' On a detached instance the two Report calls still raise the PropertyChanging and
            ' PropertyChanged events, but there is no state entry to update.
            ReportPropertyChanging("DexEs")
            _DexEs = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DexEs")
        End Set
    End Property

    ''' <summary>
    ''' Prezzo maps to a nullable integer column. HasValue = False stands for NULL in the store, not
    ''' for 0.
    ''' </summary>
    Dim _Prezzo As [Nullable](Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Prezzo() As [Nullable](Of Integer)
        Get
            Return _Prezzo
        End Get
        Set(value As [Nullable](Of Integer))
            ReportPropertyChanging("Prezzo")
            ' The Nullable(Of Integer) overload of SetValidValue takes no nullability flag and
            ' returns the value as given, so Nothing is accepted.
            _Prezzo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Prezzo")
        End Set
    End Property

    ''' <summary>
    ''' Ticket follows the same pattern as Prezzo. Reading .Value while HasValue is False throws
    ''' InvalidOperationException, so callers should test HasValue or use GetValueOrDefault first.
    ''' </summary>
    Dim _Ticket As [Nullable](Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ticket() As [Nullable](Of Integer)
        Get
            Return _Ticket
        End Get
        Set(value As [Nullable](Of Integer))
            ReportPropertyChanging("Ticket")
            ' The value arrives already typed as Integer, so this setter needs no range or
            ' overflow check; any conversion into that range happens in the caller.
            _Ticket = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Ticket")
        End Set
    End Property

    ''' <summary>
    ''' Composto, like the other string columns, is stored exactly as given: no trimming, no case
    ''' change and no length limit are applied in this class.
    ''' </summary>
    Dim _Composto As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Composto() As [String]
        Get
            Return _Composto
        End Get
        Set(value As [String])
            ReportPropertyChanging("Composto")
            _Composto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Composto")
        End Set
    End Property

    ''' <summary>
    ''' Minf, Min, Max and MaxF are all Nullable(Of Single). Each can be absent on its own, and the
    ''' class applies no ordering or consistency check between them.
    ''' </summary>
    Dim _Minf As [Nullable](Of [Single])
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Minf() As [Nullable](Of [Single])
        Get
            Return _Minf
        End Get
        Set(value As [Nullable](Of [Single]))
            ReportPropertyChanging("Minf")
            ' Single keeps about seven significant digits. For example, 16777217 assigned here is
            ' stored as 16777216 because Single cannot represent the odd integer above 2^24.
            _Minf = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Minf")
        End Set
    End Property

    Dim _Min As [Nullable](Of [Single])
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Min() As [Nullable](Of [Single])
        Get
            Return _Min
        End Get
        Set(value As [Nullable](Of [Single]))
            ReportPropertyChanging("Min")
            ' A missing Min reads back as Nothing rather than 0, so code that compares it must
            ' handle the empty case before using .Value.
            _Min = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Min")
        End Set
    End Property

    Dim _Max As [Nullable](Of [Single])
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Max() As [Nullable](Of [Single])
        Get
            Return _Max
        End Get
        Set(value As [Nullable](Of [Single]))
            ' Every write runs the Changing, write, Changed sequence even when Max is already
            ' equal to value, so the tracker is notified for each assignment.
            ReportPropertyChanging("Max")
            _Max = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Max")
        End Set
    End Property

    ''' <summary>
    ''' Falg, Tipoout, Secondario and Um are free strings. Their names are kept exactly as the
    ''' conceptual model spells them, because EF matches members by name.
    ''' </summary>
    Dim _Falg As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Falg() As [String]
        Get
            Return _Falg
        End Get
        Set(value As [String])
            ' The whole string is replaced on each write; " ab" and "ab" are stored as different
            ' values.
            ReportPropertyChanging("Falg")
            _Falg = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Falg")
        End Set
    End Property

    Dim _Tipoout As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipoout() As [String]
        Get
            Return _Tipoout
        End Get
        Set(value As [String])
            ReportPropertyChanging("Tipoout")
            _Tipoout = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Tipoout")
        End Set
    End Property

    Dim _Secondario As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Secondario() As [String]
        Get
            Return _Secondario
        End Get
        Set(value As [String])
            ReportPropertyChanging("Secondario")
            _Secondario = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Secondario")
        End Set
    End Property

    Dim _Um As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Um() As [String]
        Get
            Return _Um
        End Get
        Set(value As [String])
            ReportPropertyChanging("Um")
            _Um = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Um")
        End Set
    End Property

    ''' <summary>
    ''' MaxF sits apart from Minf in declaration order but follows the same Nullable(Of Single)
    ''' pattern. Declaration order does not affect mapping, which EF does by property name.
    ''' </summary>
    Dim _MaxF As [Nullable](Of [Single])
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MaxF() As [Nullable](Of [Single])
        Get
            Return _MaxF
        End Get
        Set(value As [Nullable](Of [Single]))
            ReportPropertyChanging("MaxF")
            _MaxF = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("MaxF")
        End Set
    End Property

    ''' <summary>
    ''' Valore holds text. No numeric parsing or conversion happens in this class, so any comparison
    ''' with the Single columns needs a conversion by the caller.
    ''' </summary>
    Dim _Valore As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Valore() As [String]
        Get
            Return _Valore
        End Get
        Set(value As [String])
            ReportPropertyChanging("Valore")
            _Valore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Valore")
        End Set
    End Property

    ''' <summary>
    ''' Buco is one more optional string column with the same template and no extra checks.
    ''' </summary>
    Dim _Buco As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Buco() As [String]
        Get
            Return _Buco
        End Get
        Set(value As [String])
            ReportPropertyChanging("Buco")
            _Buco = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Buco")
        End Set
    End Property

    ''' <summary>
    ''' codes1 through codes30 are thirty nullable string columns built from one template. Their
    ''' names are lowercase, and the literal passed to both Report calls must keep that exact
    ''' casing.
    ''' </summary>
    Dim _codes1 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes1() As [String]
        Get
            Return _codes1
        End Get
        Set(value As [String])
            ' To add or copy a column from this template, change the field, the property name and
            ' both name literals together. A literal left pointing at another property would tell
            ' the tracker that the wrong column changed.
            ReportPropertyChanging("codes1")
            _codes1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes1")
        End Set
    End Property

    Dim _codes2 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes2() As [String]
        Get
            Return _codes2
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes2")
            _codes2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes2")
        End Set
    End Property

    Dim _codes3 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes3() As [String]
        Get
            Return _codes3
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes3")
            _codes3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes3")
        End Set
    End Property

    Dim _codes4 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes4() As [String]
        Get
            Return _codes4
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes4")
            _codes4 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes4")
        End Set
    End Property

    ''' <summary>
    ''' Each codesN field is independent. Setting one never touches the others, and no shown code
    ''' requires them to be filled in any order or without gaps.
    ''' </summary>
    Dim _codes5 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes5() As [String]
        Get
            Return _codes5
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes5")
            _codes5 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes5")
        End Set
    End Property

    Dim _codes6 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes6() As [String]
        Get
            Return _codes6
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes6")
            _codes6 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes6")
        End Set
    End Property

    Dim _codes7 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes7() As [String]
        Get
            Return _codes7
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes7")
            _codes7 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes7")
        End Set
    End Property

    Dim _codes8 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes8() As [String]
        Get
            Return _codes8
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes8")
            _codes8 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes8")
        End Set
    End Property

    Dim _codes9 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes9() As [String]
        Get
            Return _codes9
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes9")
            _codes9 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes9")
        End Set
    End Property

    ''' <summary>
    ''' codes10 follows the same template; a Nothing here is written as NULL rather than as an empty
    ''' string.
    ''' </summary>
    Dim _codes10 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes10() As [String]
        Get
            Return _codes10
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes10")
            _codes10 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes10")
        End Set
    End Property

    Dim _codes11 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes11() As [String]
        Get
            Return _codes11
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes11")
            _codes11 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes11")
        End Set
    End Property

    Dim _codes12 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes12() As [String]
        Get
            Return _codes12
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes12")
            _codes12 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes12")
        End Set
    End Property

    ''' <summary>
    ''' Because every codesN setter reports changes even for equal values, copying all thirty
    ''' columns from one instance to another notifies the tracker thirty times, once per property.
    ''' </summary>
    Dim _codes13 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes13() As [String]
        Get
            Return _codes13
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes13")
            _codes13 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes13")
        End Set
    End Property

    Dim _codes14 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes14() As [String]
        Get
            Return _codes14
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes14")
            _codes14 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes14")
        End Set
    End Property

    Dim _codes15 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes15() As [String]
        Get
            Return _codes15
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes15")
            _codes15 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes15")
        End Set
    End Property

    Dim _codes16 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes16() As [String]
        Get
            Return _codes16
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes16")
            _codes16 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes16")
        End Set
    End Property

    Dim _codes17 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes17() As [String]
        Get
            Return _codes17
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes17")
            _codes17 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes17")
        End Set
    End Property

    Dim _codes18 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes18() As [String]
        Get
            Return _codes18
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes18")
            _codes18 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes18")
        End Set
    End Property

    Dim _codes19 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes19() As [String]
        Get
            Return _codes19
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes19")
            _codes19 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes19")
        End Set
    End Property

    ''' <summary>
    ''' codes20 uses the same template with SetValidValue(value, True), so it accepts Nothing.
    ''' </summary>
    Dim _codes20 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes20() As [String]
        Get
            Return _codes20
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes20")
            _codes20 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes20")
        End Set
    End Property

    Dim _codes21 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes21() As [String]
        Get
            Return _codes21
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes21")
            _codes21 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes21")
        End Set
    End Property

    Dim _codes22 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes22() As [String]
        Get
            Return _codes22
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes22")
            _codes22 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes22")
        End Set
    End Property

    Dim _codes23 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes23() As [String]
        Get
            Return _codes23
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes23")
            _codes23 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes23")
        End Set
    End Property

    Dim _codes24 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes24() As [String]
        Get
            Return _codes24
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes24")
            _codes24 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes24")
        End Set
    End Property

    Dim _codes25 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes25() As [String]
        Get
            Return _codes25
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes25")
            _codes25 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes25")
        End Set
    End Property

    Dim _codes26 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes26() As [String]
        Get
            Return _codes26
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes26")
            _codes26 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes26")
        End Set
    End Property

    Dim _codes27 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes27() As [String]
        Get
            Return _codes27
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes27")
            _codes27 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes27")
        End Set
    End Property

    Dim _codes28 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes28() As [String]
        Get
            Return _codes28
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes28")
            _codes28 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes28")
        End Set
    End Property

    Dim _codes29 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes29() As [String]
        Get
            Return _codes29
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes29")
            _codes29 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes29")
        End Set
    End Property

    ''' <summary>
    ''' codes30 is the last of the numbered series. A thirty-first would also need a matching member
    ''' in the ModelGarrinixBTR conceptual model and a column in the store, not only a property
    ''' here.
    ''' </summary>
    Dim _codes30 As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property codes30() As [String]
        Get
            Return _codes30
        End Get
        Set(value As [String])
            ReportPropertyChanging("codes30")
            _codes30 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codes30")
        End Set
    End Property

    ''' <summary>
    ''' NonVisualizzare is declared as a string, not a Boolean, and the class does not interpret its
    ''' content.
    ''' </summary>
    Dim _NonVisualizzare As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NonVisualizzare() As [String]
        Get
            Return _NonVisualizzare
        End Get
        Set(value As [String])
            ReportPropertyChanging("NonVisualizzare")
            _NonVisualizzare = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NonVisualizzare")
        End Set
    End Property

    ''' <summary>
    ''' Nota is an optional string with no length check in this class; any limit comes from the
    ''' store column when changes are saved.
    ''' </summary>
    Dim _Nota As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nota() As [String]
        Get
            Return _Nota
        End Get
        Set(value As [String])
            ReportPropertyChanging("Nota")
            _Nota = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Nota")
        End Set
    End Property

    ''' <summary>
    ''' Short names such as PL are kept exactly as the model spells them. Renaming the property
    ''' requires the same rename in the conceptual model and in both literals in the setter.
    ''' </summary>
    Dim _PL As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PL() As [String]
        Get
            Return _PL
        End Get
        Set(value As [String])
            ReportPropertyChanging("PL")
            _PL = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PL")
        End Set
    End Property

    ''' <summary>
    ''' CodEsenz is a plain optional string. Although its name resembles CodEs, nothing in this
    ''' class links or compares the two values.
    ''' </summary>
    Dim _CodEsenz As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodEsenz() As [String]
        Get
            Return _CodEsenz
        End Get
        Set(value As [String])
            ReportPropertyChanging("CodEsenz")
            _CodEsenz = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodEsenz")
        End Set
    End Property

    ''' <summary>
    ''' Data_Agg is stored as Nullable(Of Double), not as a Date. Any conversion to a calendar value
    ''' is left to the callers.
    ''' </summary>
    Dim _Data_Agg As [Nullable](Of [Double])
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Data_Agg() As [Nullable](Of [Double])
        Get
            Return _Data_Agg
        End Get
        Set(value As [Nullable](Of [Double]))
            ReportPropertyChanging("Data_Agg")
            ' The Nullable(Of Double) overload returns its argument unchanged, so NaN and
            ' infinities are stored as given.
            _Data_Agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Data_Agg")
        End Set
    End Property

    ''' <summary>
    ''' cValuta is an optional string handled by the same template; Nothing clears it.
    ''' </summary>
    Dim _cValuta As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property cValuta() As [String]
        Get
            Return _cValuta
        End Get
        Set(value As [String])
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property

    ''' <summary>
    ''' Filler is a DataMember like every other column, so DataContractSerializer writes it even
    ''' when it is Nothing, as a nil element.
    ''' </summary>
    Dim _Filler As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Filler() As [String]
        Get
            Return _Filler
        End Get
        Set(value As [String])
            ReportPropertyChanging("Filler")
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
End Class
