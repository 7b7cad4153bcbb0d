' Maps one record of the ModelGarrinixBTR conceptual model for Entity Framework. Its entity key
' has three parts: Npresc, codcli and vetcodes1. It also holds a nullable filler column and
' fifty-nine nullable string columns, vetcodes2 through vetcodes60. Each property wraps a private
' backing field. Its setter surrounds the store with ReportPropertyChanging and
' ReportPropertyChanged, so an ObjectContext change tracker and any event subscribers see the
' edit. The value also passes through StructuralObject.SetValidValue, which enforces the
' nullability declared on the property. The shared factory builds a detached instance with the
' three key parts assigned, and every other column starts as Nothing.
Imports System.Runtime.Serialization
Imports System.Data.Objects.DataClasses
''' <summary>
''' Binary formatters copy the private backing fields directly rather than calling the setters, so
''' on that path no change events are raised and no nullability check runs.
''' </summary>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="esDaReg")>
Public Class esDaReg
Inherits EntityObject
#Region "Factory Method"
''' <summary>
''' Create a new esDaReg object.
''' </summary>
''' <param name="npresc">Initial value of Npresc.</param>
''' <param name="codcli">Initial value of codcli.</param>
''' <param name="vetcodes1">Initial value of vetcodes1.</param>
Public Shared Function CreateesDaReg(ByVal npresc As Integer, ByVal codcli As Integer, ByVal vetcodes1 As String) As esDaReg
    ' The local variable shares the class name, and inside this method the identifier binds to the
    ' local. The following assignments therefore set properties on the new instance, which belongs
    ' to no context yet.
    Dim esDaReg As New esDaReg()
    ' A new instance already holds 0 in Npresc, and the setter skips equal values. Worked example:
    ' CreateesDaReg(0, 7, "A") raises no events for Npresc, and the stored value stays 0.
    esDaReg.Npresc = npresc
    ' The left side reaches the property through the instance, while the bare codcli on the right
    ' is the parameter, which shadows the property name in this method.
    esDaReg.codcli = codcli
    ' The field starts as Nothing, and VB's string <> treats Nothing and "" as equal, so passing
    ' either skips the setter body without a ConstraintException. Worked example: CreateesDaReg(5,
    ' 12, Nothing) returns an instance whose vetcodes1 is still Nothing even though the property
    ' is declared non-nullable.
    esDaReg.vetcodes1 = vetcodes1
    ' The returned entity is attached to no context, and it is tracked only after the caller adds
    ' it to one.
    Return esDaReg
End Function
#End Region
#Region "Primitive Properties"
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property Npresc() As System.Int32
    Get
        ' Returns the backing field with no notification and no database access, so reading it on
        ' a fresh instance gives 0.
        Return Me._Npresc
    End Get
    Set(ByVal value As System.Int32)
        ' The guard means that assigning the current value raises no events and leaves the
        ' property unmarked. Only a real change reaches the tracker.
        If Me._Npresc <> value Then
            ' Npresc is part of the entity key. For an entity that is attached and not in the
            ' Added state, the tracker refuses the key change at this call, before the field is
            ' touched.
            Me.ReportPropertyChanging("Npresc")
            ' For Int32 this overload hands the value back unchanged, because every integer is
            ' valid, including 0 and negative values. The call keeps the same pattern as the
            ' string properties.
            Me._Npresc = StructuralObject.SetValidValue(value)
            ' Raised after the field is written, so handlers read the new value. On an attached
            ' Unchanged entity it moves the entry to Modified and flags this member.
            Me.ReportPropertyChanged("Npresc")
        End If
    End Set
End Property
''' <summary>
''' Defaults to 0 until assigned, and the shared factory always assigns it from its parameter.
''' </summary>
Private _Npresc As System.Int32
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property codcli() As System.Int32
    Get
        Return Me._codcli
    End Get
    Set(ByVal value As System.Int32)
        ' Worked example: if codcli holds 12, assigning 12 does nothing. Assigning 13 raises
        ' Changing("codcli"), stores 13, then raises Changed("codcli").
        If Me._codcli <> value Then
            ' The string must spell the property exactly as the model names it, because the
            ' tracker resolves the member by this literal. Renaming the property means changing
            ' both literals in this setter.
            Me.ReportPropertyChanging("codcli")
            Me._codcli = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli")
        End If
    End Set
End Property
''' <summary>
''' This is the second key part. An ObjectContext cannot track two instances that share the same
''' Npresc, codcli and vetcodes1 values.
''' </summary>
Private _codcli As System.Int32
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property filler() As System.String
    Get
        ' Returns Nothing when the column was never assigned or was loaded as NULL, so callers
        ' must handle Nothing.
        Return Me._filler
    End Get
    Set(ByVal value As System.String)
        ' Unlike the key setters, there is no equality guard here. Every assignment, including one
        ' that repeats the stored value, raises both notifications and, on an attached entity,
        ' marks the member modified.
        Me.ReportPropertyChanging("filler")
        ' Passing True as the second argument lets Nothing through. Nothing and "" are stored as
        ' given, so one persists as NULL and the other as an empty string.
        Me._filler = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("filler")
    End Set
End Property
Private _filler As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property vetcodes1() As System.String
    Get
        Return Me._vetcodes1
    End Get
    Set(ByVal value As System.String)
        ' Because VB's <> sees Nothing and "" as equal, switching between those two values is
        ' skipped entirely. Any other difference, however small, reaches the body.
        If Me._vetcodes1 <> value Then
            ' Changing is raised before validation. If value is Nothing while the field holds
            ' text, the event fires, SetValidValue then throws ConstraintException, the field
            ' keeps its old text, and Changed is never raised.
            Me.ReportPropertyChanging("vetcodes1")
            ' False declares the member non-nullable, so SetValidValue rejects Nothing here
            ' instead of storing it.
            Me._vetcodes1 = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("vetcodes1")
        End If
    End Set
End Property
''' <summary>
''' This is the third key part and the only string in the key. Together with the two integers, it
''' identifies the instance within a context.
''' </summary>
Private _vetcodes1 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes2() As System.String
    Get
        Return Me._vetcodes2
    End Get
    Set(ByVal value As System.String)
        ' From here through vetcodes60, every column repeats the unguarded, nullable pattern of
        ' filler, so the 59 setters behave identically apart from their member names.
        Me.ReportPropertyChanging("vetcodes2")
        Me._vetcodes2 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes2")
    End Set
End Property
Private _vetcodes2 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes3() As System.String
    Get
        Return Me._vetcodes3
    End Get
    Set(ByVal value As System.String)
        ' Assigning Nothing clears the column, and once saved the value is stored as NULL.
        Me.ReportPropertyChanging("vetcodes3")
        Me._vetcodes3 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes3")
    End Set
End Property
Private _vetcodes3 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes4() As System.String
    Get
        Return Me._vetcodes4
    End Get
    Set(ByVal value As System.String)
        ' Subscribers to PropertyChanging run while the field still holds the old value, so
        ' reading the property inside their handlers returns the previous text.
        Me.ReportPropertyChanging("vetcodes4")
        Me._vetcodes4 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes4")
    End Set
End Property
Private _vetcodes4 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes5() As System.String
    Get
        Return Me._vetcodes5
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes5")
        ' Only nullability is checked. No length, trimming or content rule is applied here, so the
        ' value is stored exactly as passed.
        Me._vetcodes5 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes5")
    End Set
End Property
Private _vetcodes5 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes6() As System.String
    Get
        Return Me._vetcodes6
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes6")
        Me._vetcodes6 = StructuralObject.SetValidValue(value, True)
        ' For an attached entity, this call flags the member so the next save includes vetcodes6
        ' in the update, even when the text did not differ.
        Me.ReportPropertyChanged("vetcodes6")
    End Set
End Property
Private _vetcodes6 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes7() As System.String
    Get
        Return Me._vetcodes7
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes7")
        Me._vetcodes7 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes7")
    End Set
End Property
''' <summary>
''' Starts as Nothing, and the shared factory never assigns it.
''' </summary>
Private _vetcodes7 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes8() As System.String
    Get
        Return Me._vetcodes8
    End Get
    Set(ByVal value As System.String)
        ' Worked example: assigning "X" to vetcodes8 twice in a row raises four events, Changing
        ' then Changed each time, because nothing compares the old and new values.
        Me.ReportPropertyChanging("vetcodes8")
        Me._vetcodes8 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes8")
    End Set
End Property
Private _vetcodes8 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes9() As System.String
    Get
        Return Me._vetcodes9
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes9")
        Me._vetcodes9 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes9")
    End Set
End Property
''' <summary>
''' Ordinal member ordering places vetcodes59 before vetcodes9 in serialized output, because the
''' character '5' sorts before '9'.
''' </summary>
Private _vetcodes9 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes10() As System.String
    Get
        Return Me._vetcodes10
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes10")
        ' The empty string is kept distinct from Nothing here. Setting "" on a previously NULL
        ' column therefore counts as an edit and saves an empty string.
        Me._vetcodes10 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes10")
    End Set
End Property
Private _vetcodes10 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes11() As System.String
    Get
        Return Me._vetcodes11
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes11")
        Me._vetcodes11 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes11")
    End Set
End Property
Private _vetcodes11 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes12() As System.String
    Get
        Return Me._vetcodes12
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes12")
        ' No trimming happens, so trailing spaces in the assigned text are stored and later
        ' compared as part of the value.
        Me._vetcodes12 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes12")
    End Set
End Property
Private _vetcodes12 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes13() As System.String
    Get
        Return Me._vetcodes13
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes13")
        Me._vetcodes13 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes13")
    End Set
End Property
Private _vetcodes13 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes14() As System.String
    Get
        Return Me._vetcodes14
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes14")
        Me._vetcodes14 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes14")
    End Set
End Property
Private _vetcodes14 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes15() As System.String
    Get
        Return Me._vetcodes15
    End Get
    Set(ByVal value As System.String)
        ' If a PropertyChanging handler throws, the exception propagates out of the setter before
        ' this line runs, leaving the old value in place.
        Me.ReportPropertyChanging("vetcodes15")
        Me._vetcodes15 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes15")
    End Set
End Property
Private _vetcodes15 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes16() As System.String
    Get
        Return Me._vetcodes16
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes16")
        Me._vetcodes16 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes16")
    End Set
End Property
Private _vetcodes16 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes17() As System.String
    Get
        Return Me._vetcodes17
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes17")
        Me._vetcodes17 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes17")
    End Set
End Property
Private _vetcodes17 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes18() As System.String
    Get
        Return Me._vetcodes18
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes18")
        Me._vetcodes18 = StructuralObject.SetValidValue(value, True)
        ' A PropertyChanged handler runs after the store, so if it throws, the new value has
        ' already been kept.
        Me.ReportPropertyChanged("vetcodes18")
    End Set
End Property
Private _vetcodes18 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes19() As System.String
    Get
        Return Me._vetcodes19
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes19")
        Me._vetcodes19 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes19")
    End Set
End Property
Private _vetcodes19 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes20() As System.String
    Get
        Return Me._vetcodes20
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes20")
        Me._vetcodes20 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes20")
    End Set
End Property
''' <summary>
''' The numbered columns are separate fields rather than an array. Code that visits all of them must
''' name each one or read them through reflection or model metadata.
''' </summary>
Private _vetcodes20 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes21() As System.String
    Get
        Return Me._vetcodes21
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes21")
        Me._vetcodes21 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes21")
    End Set
End Property
Private _vetcodes21 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes22() As System.String
    Get
        Return Me._vetcodes22
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes22")
        ' When a column is added by copying a neighbouring property, both notification literals
        ' must be changed to the new name, because the tracker maps them to members by string.
        Me._vetcodes22 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes22")
    End Set
End Property
Private _vetcodes22 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes23() As System.String
    Get
        Return Me._vetcodes23
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes23")
        Me._vetcodes23 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes23")
    End Set
End Property
Private _vetcodes23 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes24() As System.String
    Get
        Return Me._vetcodes24
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes24")
        Me._vetcodes24 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes24")
    End Set
End Property
Private _vetcodes24 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes25() As System.String
    Get
        Return Me._vetcodes25
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes25")
        Me._vetcodes25 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes25")
    End Set
End Property
''' <summary>
''' Backed by a plain field, so reads are cheap and have no side effects.
''' </summary>
Private _vetcodes25 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes26() As System.String
    Get
        Return Me._vetcodes26
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes26")
        Me._vetcodes26 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes26")
    End Set
End Property
Private _vetcodes26 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes27() As System.String
    Get
        Return Me._vetcodes27
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes27")
        Me._vetcodes27 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes27")
    End Set
End Property
Private _vetcodes27 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes28() As System.String
    Get
        Return Me._vetcodes28
    End Get
    Set(ByVal value As System.String)
        ' On a detached instance the events still reach direct subscribers, but no context records
        ' the edit.
        Me.ReportPropertyChanging("vetcodes28")
        Me._vetcodes28 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes28")
    End Set
End Property
Private _vetcodes28 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes29() As System.String
    Get
        Return Me._vetcodes29
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes29")
        Me._vetcodes29 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes29")
    End Set
End Property
Private _vetcodes29 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes30() As System.String
    Get
        Return Me._vetcodes30
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes30")
        Me._vetcodes30 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes30")
    End Set
End Property
''' <summary>
''' The column setters do not depend on each other, so they can be assigned in any order.
''' </summary>
Private _vetcodes30 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes31() As System.String
    Get
        Return Me._vetcodes31
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes31")
        Me._vetcodes31 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes31")
    End Set
End Property
Private _vetcodes31 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes32() As System.String
    Get
        Return Me._vetcodes32
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes32")
        Me._vetcodes32 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes32")
    End Set
End Property
Private _vetcodes32 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes33() As System.String
    Get
        Return Me._vetcodes33
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes33")
        Me._vetcodes33 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes33")
    End Set
End Property
Private _vetcodes33 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes34() As System.String
    Get
        Return Me._vetcodes34
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes34")
        Me._vetcodes34 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes34")
    End Set
End Property
Private _vetcodes34 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes35() As System.String
    Get
        Return Me._vetcodes35
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes35")
        Me._vetcodes35 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes35")
    End Set
End Property
Private _vetcodes35 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes36() As System.String
    Get
        Return Me._vetcodes36
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes36")
        Me._vetcodes36 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes36")
    End Set
End Property
Private _vetcodes36 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes37() As System.String
    Get
        Return Me._vetcodes37
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes37")
        Me._vetcodes37 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes37")
    End Set
End Property
Private _vetcodes37 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes38() As System.String
    Get
        Return Me._vetcodes38
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes38")
        Me._vetcodes38 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes38")
    End Set
End Property
Private _vetcodes38 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes39() As System.String
    Get
        Return Me._vetcodes39
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes39")
        Me._vetcodes39 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes39")
    End Set
End Property
Private _vetcodes39 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes40() As System.String
    Get
        Return Me._vetcodes40
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes40")
        ' During DataContract deserialization this setter runs once per member present in the
        ' stream, raising events on an instance that is not yet attached.
        Me._vetcodes40 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes40")
    End Set
End Property
Private _vetcodes40 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes41() As System.String
    Get
        Return Me._vetcodes41
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes41")
        Me._vetcodes41 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes41")
    End Set
End Property
Private _vetcodes41 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes42() As System.String
    Get
        Return Me._vetcodes42
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes42")
        Me._vetcodes42 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes42")
    End Set
End Property
Private _vetcodes42 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes43() As System.String
    Get
        Return Me._vetcodes43
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes43")
        Me._vetcodes43 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes43")
    End Set
End Property
Private _vetcodes43 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes44() As System.String
    Get
        Return Me._vetcodes44
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes44")
        Me._vetcodes44 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes44")
    End Set
End Property
Private _vetcodes44 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes45() As System.String
    Get
        Return Me._vetcodes45
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes45")
        ' On an attached entity the tracker pairs each Changed with the Changing that preceded it
        ' for the same member. The two calls must keep this order and use the same name.
        Me._vetcodes45 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes45")
    End Set
End Property
Private _vetcodes45 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes46() As System.String
    Get
        Return Me._vetcodes46
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes46")
        Me._vetcodes46 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes46")
    End Set
End Property
Private _vetcodes46 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes47() As System.String
    Get
        Return Me._vetcodes47
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes47")
        Me._vetcodes47 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes47")
    End Set
End Property
Private _vetcodes47 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes48() As System.String
    Get
        Return Me._vetcodes48
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes48")
        Me._vetcodes48 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes48")
    End Set
End Property
Private _vetcodes48 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes49() As System.String
    Get
        Return Me._vetcodes49
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes49")
        Me._vetcodes49 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes49")
    End Set
End Property
Private _vetcodes49 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes50() As System.String
    Get
        ' Returns whatever was last assigned or loaded, with no conversion.
        Return Me._vetcodes50
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes50")
        Me._vetcodes50 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes50")
    End Set
End Property
Private _vetcodes50 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes51() As System.String
    Get
        Return Me._vetcodes51
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes51")
        Me._vetcodes51 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes51")
    End Set
End Property
Private _vetcodes51 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes52() As System.String
    Get
        Return Me._vetcodes52
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes52")
        Me._vetcodes52 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes52")
    End Set
End Property
Private _vetcodes52 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes53() As System.String
    Get
        Return Me._vetcodes53
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes53")
        Me._vetcodes53 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes53")
    End Set
End Property
Private _vetcodes53 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes54() As System.String
    Get
        Return Me._vetcodes54
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes54")
        Me._vetcodes54 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes54")
    End Set
End Property
Private _vetcodes54 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes55() As System.String
    Get
        Return Me._vetcodes55
    End Get
    Set(ByVal value As System.String)
        ' Raising Changing here also raises the entity's PropertyChanging event for "vetcodes55",
        ' which bound views can use to react before the value moves.
        Me.ReportPropertyChanging("vetcodes55")
        Me._vetcodes55 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes55")
    End Set
End Property
Private _vetcodes55 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes56() As System.String
    Get
        Return Me._vetcodes56
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes56")
        Me._vetcodes56 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes56")
    End Set
End Property
Private _vetcodes56 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes57() As System.String
    Get
        Return Me._vetcodes57
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes57")
        Me._vetcodes57 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes57")
    End Set
End Property
Private _vetcodes57 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes58() As System.String
    Get
        Return Me._vetcodes58
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes58")
        Me._vetcodes58 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes58")
    End Set
End Property
Private _vetcodes58 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes59() As System.String
    Get
        Return Me._vetcodes59
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes59")
        Me._vetcodes59 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes59")
    End Set
End Property
''' <summary>
''' Like every column from vetcodes2 onward, this field defaults to Nothing and is never set by the
''' factory.
''' </summary>
Private _vetcodes59 As System.String
''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property vetcodes60() As System.String
    Get
        Return Me._vetcodes60
    End Get
    Set(ByVal value As System.String)
        Me.ReportPropertyChanging("vetcodes60")
        ' The last numbered column. A further column needs a matching property in the model and a
        ' property here with the same attributes, literals and nullability flag.
        Me._vetcodes60 = StructuralObject.SetValidValue(value, True)
        Me.ReportPropertyChanged("vetcodes60")
    End Set
End Property
''' <summary>
''' The backing field for the last numbered column. It holds Nothing until the column is assigned or
''' loaded.
''' </summary>
Private _vetcodes60 As System.String

#End Region

End Class
