' Defines two Entity Framework entity classes bound to the ModelGarrinixBTR model: misure, with a
' three-part key, and note, keyed by one string. Both derive from EntityObject, and each property
' setter wraps its field write between ReportPropertyChanging and ReportPropertyChanged so that an
' ObjectContext tracking the object records the change. Key setters compare the old and new values
' first and report only when they differ, while non-key setters report on every assignment.
' StructuralObject.SetValidValue checks every write and rejects Nothing for the non-nullable
' string keys. The shared Create methods fill in only the key properties, leaving every other
' column at its default.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' Maps to the misure entity of ModelGarrinixBTR. codcli, datam and braccio together form the
''' key, so there is at most one row per patient, datam value and arm. IsReference keeps object
''' identity when serialized with DataContractSerializer.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="misure"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class misure
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new misure object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="datam">Initial value of the datam property.</param>
    '''<param name="braccio">Initial value of the braccio property.</param>
    Public Shared Function Createmisure(ByVal codcli As Integer, ByVal datam As Double, ByVal braccio As String) As misure
        ' A new instance starts with 0, 0.0 and Nothing in its key fields. If an argument equals
        ' that default, for example codcli 0, the setter's equality check skips the notifications
        ' and the field simply keeps the default.
        Dim misure As New misure()
        misure.codcli = codcli
        misure.datam = datam
        misure.braccio = braccio
        Return misure
    End Function

    #End Region

    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Key column. ReportPropertyChanging throws if a different key value is assigned while the
    ''' entity is attached and tracked in a state other than Added, so keys are set before the
    ''' object is added to a context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set(ByVal value As Integer)
            ' Because of this guard, assigning the value the key already holds raises nothing, so
            ' code can rewrite an unchanged key on a tracked entity without hitting the key-change
            ' check.
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                ' For a value type, SetValidValue returns the value unchanged.
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()>  _
    Public Property datam() As Double
        Get
            Return Me._datam
        End Get
        Set(ByVal value As Double)
            ' The Double key is compared by exact binary value, so 1.0 and 1.0000000001 count as
            ' different keys. NaN never equals itself, so assigning NaN always reports a change.
            If (Me._datam <> value) Then
                Me.ReportPropertyChanging("datam")
                Me._datam = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("datam")
            End If
        End Set
    End Property
    Private _datam As Double
    
    ''' <summary>
    ''' Nullable Short column: Nothing is stored as it is, and any other value must fit the Short
    ''' range of -32768 to 32767. The same holds for pmin, fc, altezza, torace, addome, vita, bacino
    ''' and cosce.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property pmax() As Nullable(Of Short)
        Get
            Return Me._pmax
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Unlike the key setters, there is no equality check here, so assigning the value
            ' already held still raises both notifications. A tracking context is therefore told
            ' of a change even when nothing differs.
            Me.ReportPropertyChanging("pmax")
            Me._pmax = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pmax")
        End Set
    End Property
    Private _pmax As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property pmin() As Nullable(Of Short)
        Get
            Return Me._pmin
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("pmin")
            Me._pmin = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pmin")
        End Set
    End Property
    Private _pmin As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property fc() As Nullable(Of Short)
        Get
            Return Me._fc
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("fc")
            Me._fc = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("fc")
        End Set
    End Property
    Private _fc As Nullable(Of Short)
    
    ''' <summary>
    ''' Single precision, so values keep about seven significant digits. For example, 72.123456789
    ''' is read back as roughly 72.12346.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property peso() As Nullable(Of Single)
        Get
            Return Me._peso
        End Get
        Set(ByVal value As Nullable(Of Single))
            Me.ReportPropertyChanging("peso")
            Me._peso = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("peso")
        End Set
    End Property
    Private _peso As Nullable(Of Single)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property altezza() As Nullable(Of Short)
        Get
            Return Me._altezza
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("altezza")
            Me._altezza = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("altezza")
        End Set
    End Property
    Private _altezza As Nullable(Of Short)
    
    ''' <summary>
    ''' Third part of the key. Unlike codcli and datam it is a reference type, so Nothing is
    ''' possible at the language level and is stopped by SetValidValue below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()>  _
    Public Property braccio() As String
        Get
            Return Me._braccio
        End Get
        Set(ByVal value As String)
            ' VB's <> operator on strings treats Nothing and "" as equal. On a new instance,
            ' assigning "" therefore raises no notification and the field stays Nothing. The
            ' chiave setter of note uses String.Equals instead, which tells the two apart.
            If (Me._braccio <> value) Then
                Me.ReportPropertyChanging("braccio")
                ' With isNullable False, SetValidValue throws a ConstraintException when value is
                ' Nothing, so this key cannot be cleared through the setter. An empty string
                ' passes.
                Me._braccio = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("braccio")
            End If
        End Set
    End Property
    Private _braccio As String
    
    ''' <summary>
    ''' Optional text column. Passing True to SetValidValue accepts Nothing, and no length is
    ''' checked here, so any size limit is left to the store. ritmo, remota and filler follow the
    ''' same pattern.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property mod_() As String
        Get
            Return Me._mod_
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("mod_")
            Me._mod_ = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("mod_")
        End Set
    End Property
    Private _mod_ As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property ritmo() As String
        Get
            Return Me._ritmo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ritmo")
            Me._ritmo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ritmo")
        End Set
    End Property
    Private _ritmo As String
    
    ''' <summary>
    ''' Held as its own column. Nothing in this class computes it from the other properties, so
    ''' whatever value is assigned is stored and reported as it is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property bmi() As Nullable(Of Single)
        Get
            Return Me._bmi
        End Get
        Set(ByVal value As Nullable(Of Single))
            Me.ReportPropertyChanging("bmi")
            Me._bmi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("bmi")
        End Set
    End Property
    Private _bmi As Nullable(Of Single)
    
    ''' <summary>
    ''' Nullable string, written without trimming or validation beyond the null allowance.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property remota() As String
        Get
            Return Me._remota
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("remota")
            Me._remota = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("remota")
        End Set
    End Property
    Private _remota As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property torace() As Nullable(Of Short)
        Get
            Return Me._torace
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("torace")
            Me._torace = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("torace")
        End Set
    End Property
    Private _torace As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property addome() As Nullable(Of Short)
        Get
            Return Me._addome
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("addome")
            Me._addome = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("addome")
        End Set
    End Property
    Private _addome As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property vita() As Nullable(Of Short)
        Get
            Return Me._vita
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("vita")
            Me._vita = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("vita")
        End Set
    End Property
    Private _vita As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property bacino() As Nullable(Of Short)
        Get
            Return Me._bacino
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("bacino")
            Me._bacino = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("bacino")
        End Set
    End Property
    Private _bacino As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property cosce() As Nullable(Of Short)
        Get
            Return Me._cosce
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("cosce")
            Me._cosce = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("cosce")
        End Set
    End Property
    Private _cosce As Nullable(Of Short)
    
    ''' <summary>
    ''' Each assignment reports a change, even one that repeats the current text.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    
    ''' <summary>
    ''' This note is a string column of misure and is separate from the note entity class that
    ''' follows. It accepts Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As String

    #End Region

    #Region "Complex Properties"

    #End Region

    #Region "Navigation Properties"

    #End Region

End Class

''' <summary>
''' Maps to the note entity of ModelGarrinixBTR: a single string key, chiave, plus one nullable text
''' column, buffer. Like misure, it is marked Serializable and a DataContract with IsReference, so
''' object identity survives DataContractSerializer round trips.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="note"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class note
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new note object.
    '''</summary>
    '''<param name="chiave">Initial value of the chiave property.</param>
    Public Shared Function Createnote(ByVal chiave As String) As note
        ' Only the key is set, and buffer stays Nothing until it is assigned. Because the instance
        ' is detached, no key-change check can fail here.
        Dim note As New note()
        note.chiave = chiave
        Return note
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()>  _
    Public Property chiave() As String
        Get
            Return Me._chiave
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive and treats Nothing and "" as different.
            ' Changing "A" to "a" is reported as a key change, while assigning the same text again
            ' is not reported.
            If Not String.Equals(Me._chiave, value) Then
                Me.ReportPropertyChanging("chiave")
                ' False makes SetValidValue reject Nothing with a ConstraintException, so the key
                ' can never be cleared. An empty string is accepted as a key.
                Me._chiave = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("chiave")
            End If
        End Set
    End Property
    Private _chiave As String
    
    ''' <summary>
    ''' Nullable text with no size or format check in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()>  _
    Public Property buffer() As String
        Get
            Return Me._buffer
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("buffer")
            ' There is no equality guard, so every assignment, even an identical one, raises both
            ' notifications. Nothing is accepted because True is passed.
            Me._buffer = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("buffer")
        End Set
    End Property
    Private _buffer As String

    #End Region

    #Region "Complex Properties"

    #End Region

    #Region "Navigation Properties"

    #End Region

End Class
