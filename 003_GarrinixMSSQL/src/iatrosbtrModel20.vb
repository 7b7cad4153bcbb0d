' Defines two Entity Framework entity classes, ginecol and grafi, that an object context fills
' from the ModelGarrinixBTR conceptual model and writes back on save. Each class keeps one private
' backing field per mapped column. Each field is exposed through a property whose setter notifies
' the EntityObject change tracker before and after the write, so the context knows which columns
' changed. The shared Create functions return a new, detached instance with only its key members
' filled, and every other member starts as Nothing. ginecol is keyed by codcli alone, while grafi
' uses the pair codcli and nomegrafo as a composite key.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The attribute ties this class to the entity type ginecol in the ModelGarrinixBTR namespace, and
''' the context uses that pair to map query results onto it, so both strings must match the model
''' metadata. IsReference on the data contract makes the serializer preserve object identity: an
''' entity reached twice in a graph is written once and referenced afterwards.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ginecol")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class ginecol
    Inherits EntityObject

    ''' <summary>
    ''' Builds a detached entity carrying only its key. The nullable members stay Nothing, so adding
    ''' the result to a context and saving inserts a row with only codcli set unless other
    ''' properties are assigned first. Example: Createginecol(42) yields an object whose codcli is
    ''' 42 and whose mestr_eta.HasValue is False.
    ''' </summary>
    Public Shared Function Createginecol(ByVal codcli As Integer) As ginecol
        Dim ginecol As New ginecol
        ginecol.codcli = codcli
        Return ginecol
    End Function

    ''' <summary>
    ''' Backing field for the entity key. A plain New leaves it at 0, which is why the factory
    ''' assigns it explicitly.
    ''' </summary>
    Private _codcli As Integer

    ''' <summary>
    ''' EntityKeyProperty True makes codcli the identity the ObjectStateManager uses to find and
    ''' attach this entity. IsNullable False matches the Integer type, which cannot hold Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set(ByVal value As Integer)
            ' The equality guard means that assigning the key its current value raises no change
            ' notifications, so an unchanged key on a tracked entity is never reported as edited.
            ' Example: with codcli at 42, setting 42 again skips the block, while setting 43 runs
            ' it.
            If Me._codcli <> value Then
                ' ReportPropertyChanging must come before the field write so the change tracker
                ' can capture the original value, and ReportPropertyChanged after it records the
                ' new one. Reversing or dropping either call leaves the state entry out of step
                ' with the field.
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Short) lets the column be empty. Nothing is kept distinct from 0 and is written
    ''' as a database null.
    ''' </summary>
    Private _mestr_eta As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property mestr_eta() As Nullable(Of Short)
        Get
            Return _mestr_eta
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Unlike the key setter, non-key setters have no equality check. Any assignment, even
            ' of the current value, is reported, and a tracked entity then has this property
            ' marked modified.
            Me.ReportPropertyChanging("mestr_eta")
            ' For a nullable value type SetValidValue passes the value through, Nothing included.
            ' The accepted range is that of Short, -32768 to 32767, and a larger Integer fails at
            ' the conversion before this line is reached.
            Me._mestr_eta = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mestr_eta")
        End Set
    End Property

    Private _mestr_durata As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property mestr_durata() As Nullable(Of Short)
        Get
            Return _mestr_durata
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("mestr_durata")
            Me._mestr_durata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("mestr_durata")
        End Set
    End Property

    ''' <summary>
    ''' String members are reference types mapped as nullable columns. The field starts as Nothing,
    ''' not as an empty string.
    ''' </summary>
    Private _mestr_ritmo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property mestr_ritmo() As String
        Get
            Return _mestr_ritmo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("mestr_ritmo")
            ' Passing True to SetValidValue permits Nothing, so callers may clear the text. With
            ' False, as used for the grafi key, Nothing is rejected with a ConstraintException.
            Me._mestr_ritmo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mestr_ritmo")
        End Set
    End Property

    Private _mestr_flusso As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property mestr_flusso() As String
        Get
            Return _mestr_flusso
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("mestr_flusso")
            Me._mestr_flusso = StructuralObject.SetValidValue(value, True)
            ' The name given to ReportPropertyChanging and ReportPropertyChanged must equal the
            ' property name declared in the model. A setter copied for a new column without
            ' updating both strings reports the wrong member.
            Me.ReportPropertyChanged("mestr_flusso")
        End Set
    End Property

    Private _mestr_comm As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property mestr_comm() As String
        Get
            Return _mestr_comm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("mestr_comm")
            Me._mestr_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mestr_comm")
        End Set
    End Property

    Private _menop_eta As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property menop_eta() As Nullable(Of Short)
        Get
            Return _menop_eta
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("menop_eta")
            Me._menop_eta = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("menop_eta")
        End Set
    End Property

    ''' <summary>
    ''' Stored as a nullable Short like the other numeric fields in this group. No check ties it to
    ''' menop_eta or any other member.
    ''' </summary>
    Private _menop_anno As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property menop_anno() As Nullable(Of Short)
        Get
            Return _menop_anno
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("menop_anno")
            Me._menop_anno = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("menop_anno")
        End Set
    End Property

    Private _menop_comm As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property menop_comm() As String
        Get
            Return _menop_comm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("menop_comm")
            ' Free text with no length check in the setter, so an over-long value is accepted here
            ' and any size limit is met only when the context saves.
            Me._menop_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("menop_comm")
        End Set
    End Property

    Private _contr_tipo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property contr_tipo() As String
        Get
            Return _contr_tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("contr_tipo")
            Me._contr_tipo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("contr_tipo")
        End Set
    End Property

    Private _contr_comm As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property contr_comm() As String
        Get
            Return _contr_comm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("contr_comm")
            Me._contr_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("contr_comm")
        End Set
    End Property

    ''' <summary>
    ''' The members from nGravidok through abSpont are nullable Shorts. An unknown value is held as
    ''' Nothing rather than 0, and nothing in the class relates one member to another.
    ''' </summary>
    Private _nGravidok As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property nGravidok() As Nullable(Of Short)
        Get
            Return _nGravidok
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("nGravidok")
            Me._nGravidok = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("nGravidok")
        End Set
    End Property

    Private _eta1aGravidok As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property eta1aGravidok() As Nullable(Of Short)
        Get
            Return _eta1aGravidok
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("eta1aGravidok")
            Me._eta1aGravidok = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("eta1aGravidok")
        End Set
    End Property

    Private _etaultgra As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property etaultgra() As Nullable(Of Short)
        Get
            Return _etaultgra
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("etaultgra")
            Me._etaultgra = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("etaultgra")
        End Set
    End Property

    Private _abterap As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property abterap() As Nullable(Of Short)
        Get
            Return _abterap
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("abterap")
            Me._abterap = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("abterap")
        End Set
    End Property

    Private _abSpont As Nullable(Of Short)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property abSpont() As Nullable(Of Short)
        Get
            Return _abSpont
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.ReportPropertyChanging("abSpont")
            Me._abSpont = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("abSpont")
        End Set
    End Property

    ''' <summary>
    ''' Held as a nullable Double and passed through SetValidValue unchanged, so whatever numeric
    ''' encoding the caller uses is stored exactly as given.
    ''' </summary>
    Private _ultcheckSeno As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ultcheckSeno() As Nullable(Of Double)
        Get
            Return _ultcheckSeno
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ultcheckSeno")
            Me._ultcheckSeno = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ultcheckSeno")
        End Set
    End Property

    Private _comm_seno As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property comm_seno() As String
        Get
            Return _comm_seno
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("comm_seno")
            Me._comm_seno = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("comm_seno")
        End Set
    End Property

    ''' <summary>
    ''' AltreNote follows the same nullable-string pattern. Each assignment is reported to the
    ''' tracker even when the text is identical to what is already held.
    ''' </summary>
    Private _AltreNote As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property AltreNote() As String
        Get
            Return _AltreNote
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("AltreNote")
            Me._AltreNote = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("AltreNote")
        End Set
    End Property

    ''' <summary>
    ''' The seven profMat_ members share one pattern: nullable strings whose setters report every
    ''' assignment. Each suffix is its own column, and setting one never touches another.
    ''' </summary>
    Private _profMat_MC As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_MC() As String
        Get
            Return _profMat_MC
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_MC")
            Me._profMat_MC = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_MC")
        End Set
    End Property

    Private _profMat_FA As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_FA() As String
        Get
            Return _profMat_FA
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_FA")
            Me._profMat_FA = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_FA")
        End Set
    End Property

    Private _profMat_IT As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_IT() As String
        Get
            Return _profMat_IT
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_IT")
            Me._profMat_IT = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_IT")
        End Set
    End Property

    Private _profMat_AU As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_AU() As String
        Get
            Return _profMat_AU
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_AU")
            Me._profMat_AU = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_AU")
        End Set
    End Property

    Private _profMat_IC As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_IC() As String
        Get
            Return _profMat_IC
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_IC")
            Me._profMat_IC = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_IC")
        End Set
    End Property

    Private _profMat_DF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_DF() As String
        Get
            Return _profMat_DF
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_DF")
            Me._profMat_DF = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_DF")
        End Set
    End Property

    Private _profMat_DP As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property profMat_DP() As String
        Get
            Return _profMat_DP
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("profMat_DP")
            Me._profMat_DP = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("profMat_DP")
        End Set
    End Property

    ''' <summary>
    ''' The four rischi_ members are independent nullable strings. The class keeps no rule linking
    ''' them, so any combination of Nothing and text is valid here.
    ''' </summary>
    Private _rischi_fam As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property rischi_fam() As String
        Get
            Return _rischi_fam
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("rischi_fam")
            Me._rischi_fam = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("rischi_fam")
        End Set
    End Property

    Private _rischi_Ind As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property rischi_Ind() As String
        Get
            Return _rischi_Ind
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("rischi_Ind")
            Me._rischi_Ind = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("rischi_Ind")
        End Set
    End Property

    Private _rischi_Ost As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property rischi_Ost() As String
        Get
            Return _rischi_Ost
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("rischi_Ost")
            Me._rischi_Ost = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("rischi_Ost")
        End Set
    End Property

    Private _rischi_Att As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property rischi_Att() As String
        Get
            Return _rischi_Att
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("rischi_Att")
            Me._rischi_Att = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("rischi_Att")
        End Set
    End Property

    ''' <summary>
    ''' datapap1, datamamm and dataultmod are nullable Doubles. Each is paired by position with a
    ''' string member, but nothing in the class enforces that both are set together.
    ''' </summary>
    Private _datapap1 As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property datapap1() As Nullable(Of Double)
        Get
            Return _datapap1
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datapap1")
            Me._datapap1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datapap1")
        End Set
    End Property

    Private _Esitopap1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Esitopap1() As String
        Get
            Return _Esitopap1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Esitopap1")
            Me._Esitopap1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Esitopap1")
        End Set
    End Property

    Private _datamamm As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property datamamm() As Nullable(Of Double)
        Get
            Return _datamamm
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datamamm")
            Me._datamamm = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datamamm")
        End Set
    End Property

    Private _esitomamm As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property esitomamm() As String
        Get
            Return _esitomamm
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("esitomamm")
            Me._esitomamm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("esitomamm")
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class updates dataultmod when other properties change. It holds whatever the
    ''' caller last assigned.
    ''' </summary>
    Private _dataultmod As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dataultmod() As Nullable(Of Double)
        Get
            Return _dataultmod
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("dataultmod")
            Me._dataultmod = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataultmod")
        End Set
    End Property

    ''' <summary>
    ''' filler is mapped and serialized like any other column, so it is carried in data contracts
    ''' and written on save even though the class itself never reads it.
    ''' </summary>
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property

End Class

''' <summary>
''' Maps grafi to its model entity type in the same way as ginecol. IsReference likewise keeps
''' shared references intact when a graph is serialized.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="grafi")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class grafi
    Inherits EntityObject

    ''' <summary>
    ''' Sets both parts of the composite key, codcli first and then nomegrafo. Because of the guard
    ''' in the nomegrafo setter, Creategrafi(1, Nothing) leaves nomegrafo as Nothing without raising
    ''' an error.
    ''' </summary>
    Public Shared Function Creategrafi(ByVal codcli As Integer, ByVal nomegrafo As String) As grafi
        Dim grafi As New grafi
        grafi.codcli = codcli
        grafi.nomegrafo = nomegrafo
        Return grafi
    End Function

    ''' <summary>
    ''' First half of the composite key. Two grafi objects may share codcli as long as their
    ''' nomegrafo values differ.
    ''' </summary>
    Private _codcli As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set(ByVal value As Integer)
            If Me._codcli <> value Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property

    Private _nomegrafo As String

    ''' <summary>
    ''' Second half of the composite key. IsNullable False means a saved row is expected to carry a
    ''' name for every codcli.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property nomegrafo() As String
        Get
            Return _nomegrafo
        End Get
        Set(ByVal value As String)
            ' In Visual Basic, <> on strings treats Nothing and "" as equal, and a fresh instance
            ' holds Nothing. As a result, assigning either Nothing or "" first skips the block and
            ' leaves the field Nothing. Assigning "A" runs it, and assigning "A" again does not.
            If Me._nomegrafo <> value Then
                Me.ReportPropertyChanging("nomegrafo")
                ' False makes SetValidValue throw a ConstraintException for Nothing. Given the
                ' guard, this is reached when changing from a non-empty name such as "A" to
                ' Nothing, and the exception is raised before the field is written, so the field
                ' keeps "A".
                Me._nomegrafo = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("nomegrafo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' codesame01 to codesame04 are four parallel nullable string slots. Each setter is
    ''' independent, and nothing keeps them filled in order or free of duplicates.
    ''' </summary>
    Private _codesame01 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codesame01() As String
        Get
            Return _codesame01
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codesame01")
            Me._codesame01 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codesame01")
        End Set
    End Property

    Private _codesame02 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codesame02() As String
        Get
            Return _codesame02
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codesame02")
            Me._codesame02 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codesame02")
        End Set
    End Property

    Private _codesame03 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codesame03() As String
        Get
            Return _codesame03
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codesame03")
            Me._codesame03 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codesame03")
        End Set
    End Property

    Private _codesame04 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property codesame04() As String
        Get
            Return _codesame04
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codesame04")
            Me._codesame04 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codesame04")
        End Set
    End Property

    ''' <summary>
    ''' This filler is separate from the one in ginecol but follows the same pattern: mapped,
    ''' serialized and saved, while unused by the class itself.
    ''' </summary>
    Private _filler As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' Like every non-key setter here, this one reports changing before the write and
            ' changed after it, with no equality check.
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property

End Class
