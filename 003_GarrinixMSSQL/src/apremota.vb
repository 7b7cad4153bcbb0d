' Maps an apremota entity whose identity is a composite of eight non-null columns: codcli, anno,
' mese, h, codpat, tipo, patologia and gg. Only filler and comm are nullable. Createapremota takes
' every key part, so an instance built through it carries a full key before it is attached to a
' context. Key setters skip notification when the value is unchanged and reject Nothing through
' SetValidValue(value, False), while the two nullable setters always notify. Because anno, mese,
' gg and h are strings, two keys differ whenever their text differs.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="apremota")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class apremota
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new apremota object.
    ''' </summary>
    Public Shared Function Createapremota(codcli As Int32, anno As String, mese As String, h As String, codpat As String, tipo As Int16, patologia As String, gg As String) As apremota
        ' All eight key parts must be supplied because the context builds the EntityKey from every
        ' key property on attach. After that, none of them can be changed on an entity tracked as
        ' existing.
        Dim apremota As New apremota()
        apremota.codcli = codcli
        apremota.anno = anno
        apremota.mese = mese
        apremota.h = h
        apremota.codpat = codpat
        apremota.tipo = tipo
        apremota.patologia = patologia
        apremota.gg = gg
        Return apremota
    End Function

#End Region
#Region "Primitive Properties"


    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property codcli() As Int32
        Get
            Return Me._codcli
        End Get
        Set(value As Int32)
            ' Unchanged ids skip the notifications. A new id on an attached, non-Added entity
            ' makes ReportPropertyChanging throw because codcli is part of the key.
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property anno() As String
        Get
            Return Me._anno
        End Get
        Set(value As String)
            ' Under the default Option Compare Binary this compare is case-sensitive. Values that
            ' differ only in letter case count as a change and are reported as a key edit.
            If Me._anno <> value Then
                Me.ReportPropertyChanging("anno")
                ' False makes Nothing throw a ConstraintException. However, a fresh instance whose
                ' field is still Nothing skips this line when assigned Nothing, because VB
                ' compares Nothing equal to Nothing.
                Me._anno = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("anno")
            End If
        End Set
    End Property
    Private _anno As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property mese() As String
        Get
            Return Me._mese
        End Get
        Set(value As String)
            If Me._mese <> value Then
                Me.ReportPropertyChanging("mese")
                Me._mese = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("mese")
            End If
        End Set
    End Property
    Private _mese As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property h() As String
        Get
            Return Me._h
        End Get
        Set(value As String)
            If Me._h <> value Then
                Me.ReportPropertyChanging("h")
                Me._h = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("h")
            End If
        End Set
    End Property
    Private _h As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property codpat() As String
        Get
            Return Me._codpat
        End Get
        Set(value As String)
            If Me._codpat <> value Then
                Me.ReportPropertyChanging("codpat")
                Me._codpat = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codpat")
            End If
        End Set
    End Property
    Private _codpat As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property tipo() As Int16
        Get
            Return Me._tipo
        End Get
        Set(value As Int16)
            ' tipo is Int16, limited to -32768 through 32767. Under Option Strict On, callers
            ' holding an Integer must narrow it explicitly before assigning.
            If Me._tipo <> value Then
                Me.ReportPropertyChanging("tipo")
                ' The value-type overload returns the Int16 unchanged, so no null check applies.
                Me._tipo = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("tipo")
            End If
        End Set
    End Property
    Private _tipo As Int16

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property patologia() As String
        Get
            Return Me._patologia
        End Get
        Set(value As String)
            ' patologia is a key part like the short codes above. Editing it on a tracked existing
            ' row is refused, so a different value means a different row.
            If Me._patologia <> value Then
                Me.ReportPropertyChanging("patologia")
                Me._patologia = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("patologia")
            End If
        End Set
    End Property
    Private _patologia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property gg() As String
        Get
            Return Me._gg
        End Get
        Set(value As String)
            If Me._gg <> value Then
                Me.ReportPropertyChanging("gg")
                Me._gg = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("gg")
            End If
        End Set
    End Property
    Private _gg As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            ' No equality guard exists here. Each assignment reports a change and marks filler
            ' modified even when the text is unchanged.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property comm() As String
        Get
            Return Me._comm
        End Get
        Set(value As String)
            ' comm follows the same always-notify pattern as filler, and Nothing is allowed and
            ' saved as NULL.
            Me.ReportPropertyChanging("comm")
            Me._comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("comm")
        End Set
    End Property
    Private _comm As String

#End Region

End Class
