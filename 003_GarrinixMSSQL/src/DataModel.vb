' Declares Entity Framework entity classes, each mapped by attribute to a conceptual type in the
' ModelGarrinixBTR namespace and tracked through the EntityObject base class. Every property
' setter wraps its field write between ReportPropertyChanging and ReportPropertyChanged, and that
' pair is how an object context's change tracker learns of edits. Code that writes a backing field
' directly bypasses tracking. Key properties compare the incoming value first and report nothing
' when it is unchanged, while non-key properties report on every assignment. Each class has a
' shared factory that builds an instance and assigns its key through the property setter, so
' creation goes through the same checks as a later edit.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The Name here must match the entity type in the conceptual model. Serializable allows binary
''' serialization. DataContract with IsReference makes data-contract serialization keep a shared
''' instance as one referenced object rather than writing it out repeatedly.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabapf")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tabapf
    Inherits EntityObject

    ''' <summary>
    ''' This is the sole key of tabapf and is declared non-nullable. As a Short it already holds 0
    ''' on a new instance, before the factory assigns anything.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codpat As Short
        Get
            Return Me._codpat
        End Get
        Set(ByVal value As Short)
            ' The equality guard makes reassigning the current key a no-op. This matters because
            ' the change tracker rejects key edits on an entity it already tracks as unchanged or
            ' modified. Example: Createtabapf(0) on a fresh object compares 0 with 0, reports
            ' nothing and leaves the default 0 in place, which is the same end state.
            If (Me._codpat <> value) Then
                Me.ReportPropertyChanging("codpat")
                ' For a Short this overload returns the value as given. The call keeps the setter
                ' in the same shape as the string and nullable setters.
                Me._codpat = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codpat")
            End If
        End Set
    End Property
    Private _codpat As Short
    ''' <summary>
    ''' This is a nullable column with no equality guard. Assigning the value it already holds still
    ''' raises both notifications, and the tracker receives them as an edit.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dexPat As String
        Get
            Return Me._dexPat
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dexPat")
            ' Passing True declares the column nullable, so assigning Nothing stores Nothing
            ' instead of raising a constraint error.
            Me._dexPat = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dexPat")
        End Set
    End Property
    Private _dexPat As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ICD As String
        Get
            Return Me._ICD
        End Get
        Set(ByVal value As String)
            ' Changing is reported before the write so that the tracker sees the property before
            ' it is overwritten. Changed is reported after the write so that it sees the new
            ' value. Swapping or dropping either call breaks that bracket.
            Me.ReportPropertyChanging("ICD")
            Me._ICD = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ICD")
        End Set
    End Property
    Private _ICD As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            ' This follows the same unguarded pattern as the other nullable strings, so repeated
            ' identical assignments still notify.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' Create a new tabapf object.
    ''' </summary>
    ''' <param name="codpat">Initial value of the codpat property.</param>
    Public Shared Function Createtabapf(codpat As Short) As tabapf
        Dim tabapf As New tabapf()
        ' Assigning through the property rather than the field runs the guard and the
        ' notifications. On an object not yet attached to a context, those notifications have no
        ' tracker state to update.
        tabapf.codpat = codpat
        Return tabapf
    End Function

End Class

''' <summary>
''' Unlike tabapf, this class is keyed by a string. The key's setter therefore deals with VB string
''' comparison and rejects a null value.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabauxt")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tabauxt
    Inherits EntityObject

    ''' <summary>
    ''' This is a nullable string written without a guard. Every assignment notifies, even one that
    ''' repeats the current value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property tipo As String
        Get
            Return Me._tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("tipo")
            Me._tipo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String
    ''' <summary>
    ''' The key is declared non-nullable both in the attribute and in the False passed to
    ''' SetValidValue below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property cod As String
        Get
            Return Me._cod
        End Get
        Set(ByVal value As String)
            ' VB's <> operator on strings treats Nothing and an empty string as equal. On a fresh
            ' instance, whose field is Nothing, assigning "" or Nothing skips the whole block. For
            ' example, Createtabauxt(Nothing) returns an object whose key is still Nothing, and
            ' SetValidValue never runs to object. The comparison also follows the project's Option
            ' Compare setting, so under Text a change only in letter case is skipped too.
            If (Me._cod <> value) Then
                Me.ReportPropertyChanging("cod")
                ' False makes SetValidValue throw a ConstraintException on Nothing. That path is
                ' reached only when the field currently holds a non-empty string. The exception is
                ' raised after ReportPropertyChanging has already run, so ReportPropertyChanged is
                ' not reached and the field keeps its old value.
                Me._cod = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("cod")
            End If
        End Set
    End Property
    Private _cod As String
    ''' <summary>
    ''' For Nullable(Of Integer), SetValidValue passes the value through unchanged. Assigning
    ''' Nothing clears the column, and no range check is applied.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property impMax As Nullable(Of Integer)
        Get
            Return Me._impMax
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("impMax")
            Me._impMax = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("impMax")
        End Set
    End Property
    Private _impMax As Nullable(Of Integer)
    ''' <summary>
    ''' This description-like string is optional here, unlike Tabesob.dex, which is part of a key
    ''' and non-nullable.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dex As String
        Get
            Return Me._dex
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex")
            Me._dex = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex")
        End Set
    End Property
    Private _dex As String
    ''' <summary>
    ''' This is a nullable integer with the same pass-through handling as impMax. Both setters
    ''' notify on every write.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ticket As Nullable(Of Integer)
        Get
            Return Me._ticket
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ticket")
            Me._ticket = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Nullable(Of Integer)
    ''' <summary>
    ''' This is a plain nullable string. The setter performs no length or format check, so any
    ''' limits come from the store when the context saves.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codnaz As String
        Get
            Return Me._codnaz
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codnaz")
            Me._codnaz = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codnaz")
        End Set
    End Property
    Private _codnaz As String
    ''' <summary>
    ''' This nullable string setter has no guard, so reassigning the same text is still reported to
    ''' the tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cValuta As String
        Get
            Return Me._cValuta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String
    ''' <summary>
    ''' This follows the same unguarded nullable pattern as the filler members of the other classes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' Create a new tabauxt object.
    ''' </summary>
    ''' <param name="cod">Initial value of the cod property.</param>
    Public Shared Function Createtabauxt(cod As String) As tabauxt
        Dim tabauxt As New tabauxt()
        tabauxt.cod = cod
        Return tabauxt
    End Function

End Class

''' <summary>
''' This class is keyed by the Short numvoce. It carries ten codatc string slots, each independently
''' nullable. Nothing in the class orders those slots, requires them to be filled in sequence, or
''' checks them against each other.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabCatFar")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tabCatFar
    Inherits EntityObject

    ''' <summary>
    ''' This Short key starts at 0 on construction, like the other Short keys in this file.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property numvoce As Short
        Get
            Return Me._numvoce
        End Get
        Set(ByVal value As Short)
            ' An unchanged key value reports nothing. This keeps a repeated assignment from
            ' reaching the tracker's key-change rejection on an attached entity.
            If (Me._numvoce <> value) Then
                Me.ReportPropertyChanging("numvoce")
                Me._numvoce = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("numvoce")
            End If
        End Set
    End Property
    Private _numvoce As Short
    ''' <summary>
    ''' This is a nullable string. An assignment of Nothing is accepted and stored as is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property categorie As String
        Get
            Return Me._categorie
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("categorie")
            Me._categorie = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("categorie")
        End Set
    End Property
    Private _categorie As String
    ''' <summary>
    ''' This is the first of ten slots that share an identical setter. Each slot raises its own
    ''' property name, so the tracker records them separately.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc01 As String
        Get
            Return Me._codatc01
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc01")
            Me._codatc01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc01")
        End Set
    End Property
    Private _codatc01 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc02 As String
        Get
            Return Me._codatc02
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc02")
            Me._codatc02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc02")
        End Set
    End Property
    Private _codatc02 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc03 As String
        Get
            Return Me._codatc03
        End Get
        Set(ByVal value As String)
            ' The property name passed to both Report calls must match this property's name
            ' exactly. A mismatch would make the tracker reject or misattribute the change.
            Me.ReportPropertyChanging("codatc03")
            Me._codatc03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc03")
        End Set
    End Property
    Private _codatc03 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc04 As String
        Get
            Return Me._codatc04
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc04")
            Me._codatc04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc04")
        End Set
    End Property
    Private _codatc04 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc05 As String
        Get
            Return Me._codatc05
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc05")
            Me._codatc05 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc05")
        End Set
    End Property
    Private _codatc05 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc06 As String
        Get
            Return Me._codatc06
        End Get
        Set(ByVal value As String)
            ' Like every other codatc slot, this setter notifies even when the new value equals
            ' the old one.
            Me.ReportPropertyChanging("codatc06")
            Me._codatc06 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc06")
        End Set
    End Property
    Private _codatc06 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc07 As String
        Get
            Return Me._codatc07
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc07")
            Me._codatc07 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc07")
        End Set
    End Property
    Private _codatc07 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc08 As String
        Get
            Return Me._codatc08
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc08")
            Me._codatc08 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc08")
        End Set
    End Property
    Private _codatc08 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc09 As String
        Get
            Return Me._codatc09
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codatc09")
            Me._codatc09 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc09")
        End Set
    End Property
    Private _codatc09 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codatc10 As String
        Get
            Return Me._codatc10
        End Get
        Set(ByVal value As String)
            ' This is the last slot in the numbered run. Adding an eleventh slot would need its
            ' own field, both Report calls and the EdmScalarProperty attribute to be mapped.
            Me.ReportPropertyChanging("codatc10")
            Me._codatc10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codatc10")
        End Set
    End Property
    Private _codatc10 As String
    ''' <summary>
    ''' This nullable string setter has no guard.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' Create a new tabCatFar object.
    ''' </summary>
    ''' <param name="numvoce">Initial value of the numvoce property.</param>
    Public Shared Function CreatetabCatFar(numvoce As Short) As tabCatFar
        Dim tabCatFar As New tabCatFar()
        tabCatFar.numvoce = numvoce
        Return tabCatFar
    End Function

End Class

''' <summary>
''' This class is keyed by the Short codcert. All its other members are nullable strings except
''' costo, which is a nullable integer.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabcert")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tabcert
    Inherits EntityObject

    ''' <summary>
    ''' The key is non-nullable. Its default of 0 is indistinguishable from an explicit 0 passed to
    ''' the factory.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codcert As Short
        Get
            Return Me._codcert
        End Get
        Set(ByVal value As Short)
            ' The guard skips notification when the key is reassigned to its current value. This
            ' applies both at creation and on a tracked entity.
            If (Me._codcert <> value) Then
                Me.ReportPropertyChanging("codcert")
                Me._codcert = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcert")
            End If
        End Set
    End Property
    Private _codcert As Short
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dexCert As String
        Get
            Return Me._dexCert
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dexCert")
            Me._dexCert = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dexCert")
        End Set
    End Property
    Private _dexCert As String
    ''' <summary>
    ''' This is a nullable string, stored without any validation in the setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property modulo As String
        Get
            Return Me._modulo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("modulo")
            Me._modulo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("modulo")
        End Set
    End Property
    Private _modulo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property stampante As String
        Get
            Return Me._stampante
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("stampante")
            Me._stampante = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("stampante")
        End Set
    End Property
    Private _stampante As String
    ''' <summary>
    ''' This is held as a string rather than a number. The setter does not check that it parses as
    ''' anything, so conversion is left to whatever reads it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property copie As String
        Get
            Return Me._copie
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("copie")
            Me._copie = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("copie")
        End Set
    End Property
    Private _copie As String
    ''' <summary>
    ''' This is a nullable string with no restriction on its content. The setter accepts any text,
    ''' including an empty string or Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property disattiva As String
        Get
            Return Me._disattiva
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("disattiva")
            Me._disattiva = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("disattiva")
        End Set
    End Property
    Private _disattiva As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ctg As String
        Get
            Return Me._ctg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ctg")
            Me._ctg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    Private _ctg As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property font As String
        Get
            Return Me._font
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("font")
            Me._font = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("font")
        End Set
    End Property
    Private _font As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property fs1 As String
        Get
            Return Me._fs1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("fs1")
            Me._fs1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fs1")
        End Set
    End Property
    Private _fs1 As String
    ''' <summary>
    ''' This is another unvalidated nullable string. It is reported to the tracker on every
    ''' assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property solostampa As String
        Get
            Return Me._solostampa
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("solostampa")
            Me._solostampa = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("solostampa")
        End Set
    End Property
    Private _solostampa As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property fst1 As String
        Get
            Return Me._fst1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("fst1")
            Me._fst1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fst1")
        End Set
    End Property
    Private _fst1 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property fst2 As String
        Get
            Return Me._fst2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("fst2")
            Me._fst2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fst2")
        End Set
    End Property
    Private _fst2 As String
    ''' <summary>
    ''' This is a nullable integer passed through SetValidValue unchanged. Nothing clears the
    ''' column, and negative values are not rejected.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property costo As Nullable(Of Integer)
        Get
            Return Me._costo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("costo")
            Me._costo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("costo")
        End Set
    End Property
    Private _costo As Nullable(Of Integer)
    ''' <summary>
    ''' This is a nullable string with the same shape as the cValuta members of tabauxt and tabDRG.
    ''' Each one is a separate column on its own entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cValuta As String
        Get
            Return Me._cValuta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    ''' <summary>
    ''' Create a new tabcert object.
    ''' </summary>
    ''' <param name="codcert">Initial value of the codcert property.</param>
    Public Shared Function Createtabcert(codcert As Short) As tabcert
        Dim tabcert As New tabcert()
        tabcert.codcert = codcert
        Return tabcert
    End Function

End Class

''' <summary>
''' This class is keyed by a string, like tabauxt. The same rules therefore apply: Nothing and ""
''' compare as equal in the guard, and a null value that gets past the guard is rejected.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabDRG")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tabDRG
    Inherits EntityObject

    ''' <summary>
    ''' This is the sole key, declared non-nullable in both the attribute and the SetValidValue
    ''' call.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property cod_Drg As String
        Get
            Return Me._cod_Drg
        End Get
        Set(ByVal value As String)
            ' VB string inequality treats Nothing and "" as equal. CreatetabDRG("") on a fresh
            ' instance therefore skips this block and leaves the key as Nothing.
            If (Me._cod_Drg <> value) Then
                Me.ReportPropertyChanging("cod_Drg")
                ' False makes SetValidValue throw a ConstraintException on Nothing, after Changing
                ' has been reported but before the field or Changed is touched.
                Me._cod_Drg = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("cod_Drg")
            End If
        End Set
    End Property
    Private _cod_Drg As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dex_drg As String
        Get
            Return Me._dex_drg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("dex_drg")
            Me._dex_drg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dex_drg")
        End Set
    End Property
    Private _dex_drg As String
    ''' <summary>
    ''' This is a nullable integer with no range check. Nothing clears it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property prezzo As Nullable(Of Integer)
        Get
            Return Me._prezzo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cValuta As String
        Get
            Return Me._cValuta
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    ''' <summary>
    ''' Create a new tabDRG object.
    ''' </summary>
    ''' <param name="cod_Drg">Initial value of the cod_Drg property.</param>
    Public Shared Function CreatetabDRG(cod_Drg As String) As tabDRG
        ' The key goes through the guarded setter, so the empty-string and Nothing cases above
        ' apply to this factory as well.
        Dim tabDRG As New tabDRG()
        tabDRG.cod_Drg = cod_Drg
        Return tabDRG
    End Function

End Class

''' <summary>
''' This class has a composite key made of all three of its properties. Each key part is
''' non-nullable and guarded, and it has no non-key columns at all.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="Tabesob")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class Tabesob
    Inherits EntityObject

    ''' <summary>
    ''' This is the first part of the three-part key. A Short defaults to 0, so this part is always
    ''' populated.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codVoce As Short
        Get
            Return Me._codVoce
        End Get
        Set(ByVal value As Short)
            If (Me._codVoce <> value) Then
                Me.ReportPropertyChanging("codVoce")
                Me._codVoce = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codVoce")
            End If
        End Set
    End Property
    Private _codVoce As Short
    ''' <summary>
    ''' This is the second key part. Because it is part of the entity key, changing it on a tracked
    ''' entity is rejected by the change tracker, just as for single keys.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property argomento As String
        Get
            Return Me._argomento
        End Get
        Set(ByVal value As String)
            ' The guard uses VB string inequality, so on a new instance an assignment of "" or
            ' Nothing leaves the field as Nothing.
            If (Me._argomento <> value) Then
                Me.ReportPropertyChanging("argomento")
                ' False rejects Nothing with a ConstraintException whenever the guard lets a null
                ' through, which happens only after a non-empty value was stored.
                Me._argomento = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("argomento")
            End If
        End Set
    End Property
    Private _argomento As String
    ''' <summary>
    ''' Here dex is a non-nullable key part. This differs from the optional dex column on tabauxt,
    ''' and the two are unrelated.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property dex As String
        Get
            Return Me._dex
        End Get
        Set(ByVal value As String)
            If (Me._dex <> value) Then
                Me.ReportPropertyChanging("dex")
                Me._dex = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("dex")
            End If
        End Set
    End Property
    Private _dex As String

    ''' <summary>
    ''' Create a new Tabesob object.
    ''' </summary>
    ''' <param name="codVoce">Initial value of the codVoce property.</param>
    ''' <param name="argomento">Initial value of the argomento property.</param>
    ''' <param name="dex">Initial value of the dex property.</param>
    Public Shared Function CreateTabesob(codVoce As Short, argomento As String, dex As String) As Tabesob
        Dim newTabesob As New Tabesob()
        ' Each assignment goes through its guarded setter. On a fresh object the Short part
        ' reports only if it is non-zero, and each string part reports only if it is non-empty.
        newTabesob.codVoce = codVoce
        newTabesob.argomento = argomento
        ' This is the last key part assigned. If Nothing is passed, the guard skips the block and
        ' the field stays Nothing rather than raising an error here.
        newTabesob.dex = dex
        Return newTabesob
    End Function

End Class
