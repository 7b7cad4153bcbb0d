' Maps one dypl_vis row to an Entity Framework entity whose key is the pair lcodcli and lcodvis,
' followed by many optional string and numeric columns. Each setter reports the change to the
' context before and after writing its backing field, which is how edits to a tracked instance
' reach the next save. Only the two key setters compare the old and new values first, and every
' other setter reports even a same-value write. Createdypl_vis sets both key parts and leaves
' every other column Nothing. Because each property carries DataMemberAttribute, adding or
' renaming one changes the serialized shape as well as the column mapping.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Binds this class to the dypl_vis entity of ModelGarrinixBTR. NamespaceName and Name must match
''' the model, and IsReference keeps shared references as one object during serialization.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_vis")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class dypl_vis
    Inherits EntityObject
    #Region "Factory method"
    
    '''<summary>
    '''Create a new dypl_vis object.
    '''</summary>
    '''<param name="lcodcli">Initial value of the lcodcli property.</param>
    '''<param name="lcodvis">Initial value of the lcodvis property.</param>
    Public Shared Function Createdypl_vis(lcodcli As Integer, lcodvis As Integer) As dypl_vis
        ' Both key parts go through their setters, and a new instance starts with both at 0.
        ' Createdypl_vis(0, 0) therefore finds no difference and reports no change, while
        ' Createdypl_vis(5, 7) reports each assignment once.
        Dim dypl_vis As New dypl_vis()
        dypl_vis.lcodcli = lcodcli
        dypl_vis.lcodvis = lcodvis
        Return dypl_vis
    End Function
    
    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the first of two key members: a row is identified by lcodcli and lcodvis together.
    ''' Two instances with lcodcli 5 and lcodvis 1 and 2 are therefore different rows.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property lcodcli() As Integer
        Get
            Return Me._lcodcli
        End Get
        Set
            ' The Integer comparison guards the key. Setting 5 over 5 does nothing, so the context
            ' is not asked to accept an edit to a tracked key, while setting 6 over 5 goes through
            ' the change report.
            If (Me._lcodcli <> value) Then
                Me.ReportPropertyChanging("lcodcli")
                ' For a non-nullable Integer, SetValidValue returns the value as given, so any
                ' Integer, including 0 and negative numbers, is stored. The only rule applied is
                ' the key guard above.
                Me._lcodcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    Private _lcodcli As Integer
    
    ''' <summary>
    ''' This is the second key member. IsNullable false matches the non-nullable Integer type, so
    ''' neither part of the pair can hold Nothing, and an unset part reads as 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property lcodvis() As Integer
        Get
            Return Me._lcodvis
        End Get
        Set
            ' The same guard as lcodcli is applied independently: changing only lcodvis from 1 to
            ' 2 reports lcodvis alone and leaves lcodcli untouched.
            If (Me._lcodvis <> value) Then
                Me.ReportPropertyChanging("lcodvis")
                Me._lcodvis = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodvis")
            End If
        End Set
    End Property
    Private _lcodvis As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property tipovis() As String
        Get
            Return Me._tipovis
        End Get
        Set
            ' Non-key string setters call ReportPropertyChanging unconditionally, so writing
            ' tipovis with its current value still marks it modified in the tracker.
            Me.ReportPropertyChanging("tipovis")
            Me._tipovis = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tipovis")
        End Set
    End Property
    Private _tipovis As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property protocollo() As String
        Get
            Return Me._protocollo
        End Get
        Set
            Me.ReportPropertyChanging("protocollo")
            ' Passing true lets protocollo hold Nothing. An empty string and Nothing remain
            ' distinct values, since SetValidValue does not convert one into the other.
            Me._protocollo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("protocollo")
        End Set
    End Property
    Private _protocollo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property tipoamb() As String
        Get
            Return Me._tipoamb
        End Get
        Set
            ' tipoamb accepts any string, with no check against a fixed set of values in this
            ' class.
            Me.ReportPropertyChanging("tipoamb")
            Me._tipoamb = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tipoamb")
        End Set
    End Property
    Private _tipoamb As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler01() As String
        Get
            Return Me._filler01
        End Get
        Set
            Me.ReportPropertyChanging("filler01")
            Me._filler01 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler01")
        End Set
    End Property
    Private _filler01 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property completa() As String
        Get
            Return Me._completa
        End Get
        Set
            Me.ReportPropertyChanging("completa")
            ' completa is stored exactly as assigned, because this class applies no trimming,
            ' length check or format rule.
            Me._completa = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("completa")
        End Set
    End Property
    Private _completa As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property esterna() As String
        Get
            Return Me._esterna
        End Get
        Set
            Me.ReportPropertyChanging("esterna")
            ' Setters run the same way whether or not the entity is attached to a context. On a
            ' detached instance no tracker records the reports, and the value is simply stored.
            Me._esterna = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("esterna")
        End Set
    End Property
    Private _esterna As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property datasincro() As Nullable(Of Integer)
        Get
            Return Me._datasincro
        End Get
        Set
            ' datasincro is a Nullable(Of Integer), so Nothing clears it, and SetValidValue passes
            ' any Integer through unchanged.
            Me.ReportPropertyChanging("datasincro")
            Me._datasincro = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datasincro")
        End Set
    End Property
    Private _datasincro As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler02() As String
        Get
            Return Me._filler02
        End Get
        Set
            Me.ReportPropertyChanging("filler02")
            Me._filler02 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler02")
        End Set
    End Property
    Private _filler02 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property cuore() As String
        Get
            Return Me._cuore
        End Get
        Set
            ' The properties from cuore through sv follow the same pattern. Each is an independent
            ' optional string, and setting one reports only that property, leaving the others'
            ' tracked state as it was.
            Me.ReportPropertyChanging("cuore")
            Me._cuore = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cuore")
        End Set
    End Property
    Private _cuore As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property torace() As String
        Get
            Return Me._torace
        End Get
        Set
            Me.ReportPropertyChanging("torace")
            Me._torace = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("torace")
        End Set
    End Property
    Private _torace As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property addome() As String
        Get
            Return Me._addome
        End Get
        Set
            Me.ReportPropertyChanging("addome")
            Me._addome = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("addome")
        End Set
    End Property
    Private _addome As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property snc() As String
        Get
            Return Me._snc
        End Get
        Set
            Me.ReportPropertyChanging("snc")
            Me._snc = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("snc")
        End Set
    End Property
    Private _snc As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property sv() As String
        Get
            Return Me._sv
        End Get
        Set
            Me.ReportPropertyChanging("sv")
            Me._sv = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sv")
        End Set
    End Property
    Private _sv As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler03() As String
        Get
            Return Me._filler03
        End Get
        Set
            ' filler03 is mapped and serialized like the named columns, so it keeps its value
            ' through saves and serialization even though no member of this class reads it.
            Me.ReportPropertyChanging("filler03")
            Me._filler03 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler03")
        End Set
    End Property
    Private _filler03 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property piededx() As String
        Get
            Return Me._piededx
        End Get
        Set
            ' piededx and piedesx are separate columns, and assigning one never affects the other.
            Me.ReportPropertyChanging("piededx")
            Me._piededx = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("piededx")
        End Set
    End Property
    Private _piededx As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property piedesx() As String
        Get
            Return Me._piedesx
        End Get
        Set
            Me.ReportPropertyChanging("piedesx")
            Me._piedesx = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("piedesx")
        End Set
    End Property
    Private _piedesx As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property polsi() As String
        Get
            Return Me._polsi
        End Get
        Set
            Me.ReportPropertyChanging("polsi")
            Me._polsi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("polsi")
        End Set
    End Property
    Private _polsi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property riflessi() As String
        Get
            Return Me._riflessi
        End Get
        Set
            Me.ReportPropertyChanging("riflessi")
            Me._riflessi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("riflessi")
        End Set
    End Property
    Private _riflessi As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler04() As String
        Get
            Return Me._filler04
        End Get
        Set
            Me.ReportPropertyChanging("filler04")
            Me._filler04 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler04")
        End Set
    End Property
    Private _filler04 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property mispeso() As Nullable(Of Single)
        Get
            Return Me._mispeso
        End Get
        Set
            ' Nullable(Of Single) holds a 32-bit float, so a value such as 72.35 is stored as the
            ' nearest Single, about 72.349998, and may not compare equal to the same Double
            ' literal.
            Me.ReportPropertyChanging("mispeso")
            Me._mispeso = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mispeso")
        End Set
    End Property
    Private _mispeso As Nullable(Of Single)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misaltezza() As Nullable(Of Short)
        Get
            Return Me._misaltezza
        End Get
        Set
            ' Unlike mispeso, misaltezza is a Nullable(Of Short), so it holds only whole numbers
            ' from -32768 to 32767. Converting a larger value such as 40000 to Short fails in the
            ' caller before this setter runs.
            Me.ReportPropertyChanging("misaltezza")
            Me._misaltezza = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misaltezza")
        End Set
    End Property
    Private _misaltezza As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misbmi() As Nullable(Of Single)
        Get
            Return Me._misbmi
        End Get
        Set
            ' misbmi is a plain stored value: no setter here derives it from another property, so
            ' it changes only when assigned directly.
            Me.ReportPropertyChanging("misbmi")
            Me._misbmi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misbmi")
        End Set
    End Property
    Private _misbmi As Nullable(Of Single)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property mispaomax() As Nullable(Of Short)
        Get
            Return Me._mispaomax
        End Get
        Set
            ' mispaomax and mispaomin are set independently and no setter compares them, so any
            ' pair of values is accepted.
            Me.ReportPropertyChanging("mispaomax")
            Me._mispaomax = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mispaomax")
        End Set
    End Property
    Private _mispaomax As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property mispaomin() As Nullable(Of Short)
        Get
            Return Me._mispaomin
        End Get
        Set
            Me.ReportPropertyChanging("mispaomin")
            Me._mispaomin = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mispaomin")
        End Set
    End Property
    Private _mispaomin As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misfreqcard() As Nullable(Of Short)
        Get
            Return Me._misfreqcard
        End Get
        Set
            ' An unset Nullable(Of Short) compares as Nothing, which an If treats as False, so
            ' test HasValue to tell an unset value from a small one.
            Me.ReportPropertyChanging("misfreqcard")
            Me._misfreqcard = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misfreqcard")
        End Set
    End Property
    Private _misfreqcard As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misbrasx() As String
        Get
            Return Me._misbrasx
        End Get
        Set
            ' misbrasx, misorto and misritmo are strings, not numbers, so they take the nullable
            ' string form of SetValidValue and accept Nothing or any text.
            Me.ReportPropertyChanging("misbrasx")
            Me._misbrasx = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("misbrasx")
        End Set
    End Property
    Private _misbrasx As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misorto() As String
        Get
            Return Me._misorto
        End Get
        Set
            Me.ReportPropertyChanging("misorto")
            Me._misorto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("misorto")
        End Set
    End Property
    Private _misorto As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misritmo() As String
        Get
            Return Me._misritmo
        End Get
        Set
            Me.ReportPropertyChanging("misritmo")
            Me._misritmo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("misritmo")
        End Set
    End Property
    Private _misritmo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property mistorace() As Nullable(Of Short)
        Get
            Return Me._mistorace
        End Get
        Set
            ' The properties from mistorace through miscosce are Nullable(Of Short) columns
            ' handled identically: Nothing clears the value, and any Short is kept as given.
            Me.ReportPropertyChanging("mistorace")
            Me._mistorace = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mistorace")
        End Set
    End Property
    Private _mistorace As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misaddome() As Nullable(Of Short)
        Get
            Return Me._misaddome
        End Get
        Set
            Me.ReportPropertyChanging("misaddome")
            Me._misaddome = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misaddome")
        End Set
    End Property
    Private _misaddome As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misvita() As Nullable(Of Short)
        Get
            Return Me._misvita
        End Get
        Set
            Me.ReportPropertyChanging("misvita")
            Me._misvita = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misvita")
        End Set
    End Property
    Private _misvita As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property misbacino() As Nullable(Of Short)
        Get
            Return Me._misbacino
        End Get
        Set
            Me.ReportPropertyChanging("misbacino")
            Me._misbacino = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("misbacino")
        End Set
    End Property
    Private _misbacino As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property miscosce() As Nullable(Of Short)
        Get
            Return Me._miscosce
        End Get
        Set
            Me.ReportPropertyChanging("miscosce")
            Me._miscosce = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("miscosce")
        End Set
    End Property
    Private _miscosce As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler05() As String
        Get
            Return Me._filler05
        End Get
        Set
            ' filler05 and filler06 surround codreferto, and each is its own nullable string
            ' column with its own change report.
            Me.ReportPropertyChanging("filler05")
            Me._filler05 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler05")
        End Set
    End Property
    Private _filler05 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property codreferto() As String
        Get
            Return Me._codreferto
        End Get
        Set
            ' codreferto is an ordinary optional string. It is not a key, and this class declares
            ' no navigation property for it, so setting it changes only this column.
            Me.ReportPropertyChanging("codreferto")
            Me._codreferto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codreferto")
        End Set
    End Property
    Private _codreferto As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property filler06() As String
        Get
            Return Me._filler06
        End Get
        Set
            Me.ReportPropertyChanging("filler06")
            Me._filler06 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler06")
        End Set
    End Property
    Private _filler06 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            ' ReportPropertyChanging must come before the write so the tracker can capture the old
            ' value, and ReportPropertyChanged after it. Swapping them would record the new value
            ' as the original.
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As String
    
    #End Region

End Class
