' Holds one row of the "spesa" entity as an Entity Framework EntityObject: a composite key of anno
' (Short) and codcli (Integer), a string codreg, twelve numbered groups of eighteen nullable
' integer columns, and two trailing strings, cValuta and Filler. Every setter follows the same
' protocol: it calls ReportPropertyChanging, stores the value through
' StructuralObject.SetValidValue, then calls ReportPropertyChanged. That order lets an attached
' ObjectContext capture the old value before the write and learn of the new one after it. Only the
' two key setters skip all three steps when the value is unchanged; every other setter runs them
' on each assignment. Every property carries DataMember, so the data contract serializer
' round-trips the entity through these public setters.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' Entity mapped by the model "ModelGarrinixBTR" under the name "spesa". The key is the pair anno
''' plus codcli, and every other column is nullable. IsReference:=True makes the data contract
''' serializer keep object identity, so an instance reached twice in one graph is written once and
''' then referenced rather than copied.
''' </summary>
<Serializable(), EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="spesa"), DataContract(IsReference:=True)>
Public Class spesa
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new spesa object.
    ''' </summary>
    ''' <param name="anno">Initial value of the anno property.</param>
    ''' <param name="codcli">Initial value of the codcli property.</param>
    Public Shared Function Createspesa(anno As Short, codcli As Integer) As spesa
        ' Builds through the public constructor and then the key setters, so even the factory goes
        ' through the reporting protocol. On a fresh instance no context tracks it yet, so the
        ' reports only reach the entity's own PropertyChanging and PropertyChanged listeners.
        Dim _spesa as spesa = New spesa()
        ' _anno starts at 0, so passing anno = 0 makes the setter's equality check skip everything
        ' and the field simply stays 0. With anno = 7 the setter reports, stores 7 and reports
        ' again.
        _spesa.anno = anno
        ' The same rule applies to codcli: 0 raises nothing because the field already holds 0,
        ' while a value such as 42 runs Changing, SetValidValue and Changed in that order.
        _spesa.codcli = codcli
        ' Every non-key column is left at its default: Nothing for the strings and for every
        ' Nullable(Of Integer). The model allows that because those columns are declared
        ' IsNullable:=True.
        Return _spesa
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property anno As Short
        Get
            ' Reads the stored Short directly, with no tracker involvement. A new instance reads 0
            ' until a key is assigned or the row is materialized.
            Return Me._anno
        End Get
        Set(value As Short)
            ' Unlike the non-key setters, the key setters compare first. Reassigning the current
            ' value therefore raises no events, which keeps a no-op assignment from reaching the
            ' context's rule against changing the key of an attached entity.
            If Me._anno <> value Then
                ' Raised before the write so the tracker can record the old key value. For an
                ' entity already attached to a context, Entity Framework rejects a real key change
                ' here with an exception, and _anno keeps its old value.
                Me.ReportPropertyChanging("anno")
                ' For a non-nullable value type, SetValidValue returns its argument unchanged. The
                ' whole Short range, -32768 to 32767, is accepted with no further check.
                Me._anno = StructuralObject.SetValidValue(value)
                ' Raised only after the field is written, so PropertyChanged handlers that read
                ' anno see the new value rather than the old one.
                Me.ReportPropertyChanged("anno")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the first half of the key. Binary serialization under the Serializable
    ''' attribute copies this field directly, so that path bypasses the setter, its equality check
    ''' and both reports.
    ''' </summary>
    Private _anno As Short

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property codcli As Integer
        Get
            ' Returns the stored Integer directly; 0 is what an instance holds before the factory
            ' or a setter assigns a client key.
            Return Me._codcli
        End Get
        Set(value As Integer)
            ' Equality guard as in anno: assigning the current codcli, for example 42 over 42,
            ' leaves the field and the tracker untouched and raises no event.
            If Me._codcli <> value Then
                ' Raised before _codcli changes so the old key half is still readable. An attached
                ' entity refuses a different value at this point, and the assignment below never
                ' runs.
                Me.ReportPropertyChanging("codcli")
                ' SetValidValue on a plain Integer passes the value through, so negative numbers
                ' and 0 are stored as given. Any rule on valid client codes has to live outside
                ' this class.
                Me._codcli = StructuralObject.SetValidValue(value)
                ' The literal "codcli" identifies the member to the tracker and to listeners, so
                ' it must stay identical to the property name if the property is ever renamed.
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Second half of the composite key. Together with _anno it identifies the row, so two
    ''' instances with equal anno and codcli stand for the same database row.
    ''' </summary>
    Private _codcli As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codreg As String
        Get
            ' Returns the stored reference as is. Nothing is a legal value here, both for new
            ' instances and for rows whose column is null.
            Return Me._codreg
        End Get
        Set(value As String)
            ' No equality check for non-key members: assigning the same string, or Nothing over
            ' Nothing, still raises both reports and notifies an attached context.
            Me.ReportPropertyChanging("codreg")
            ' The True argument tells SetValidValue that Nothing is allowed, matching
            ' IsNullable:=True in the attribute above; the two have to agree. No length or format
            ' check runs here, so any column limit only shows up when the context saves.
            Me._codreg = StructuralObject.SetValidValue(value, True)
            ' Sent after the new string is stored, completing the Changing/Changed pair that the
            ' tracker expects around every write.
            Me.ReportPropertyChanged("codreg")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for codreg. It starts as Nothing, and binary serialization copies it without
    ''' passing through the setter.
    ''' </summary>
    Private _codreg As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property classeA1 As Nullable(Of Integer)
        Get
            ' First of the suffix-1 columns. The eighteen members from classeA1 to altro_paz1
            ' share one layout, which the eleven later numbered groups repeat in the same order.
            Return Me._classeA1
        End Get
        Set(value As Nullable(Of Integer))
            ' Fires on every assignment to classeA1, even when the new value equals the current
            ' one. An attached context is therefore told of a change each time the setter runs.
            Me.ReportPropertyChanging("classeA1")
            Me._classeA1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("classeA1")
        End Set
    End Property
    Private _classeA1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property classeb1 As Nullable(Of Integer)
        Get
            Return Me._classeb1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("classeb1")
            ' The Nullable(Of Integer) overload returns its argument unchanged, Nothing included.
            ' Any Integer is stored for classeb1, so a range rule would have to be enforced
            ' elsewhere.
            Me._classeb1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("classeb1")
        End Set
    End Property
    Private _classeb1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property classec1 As Nullable(Of Integer)
        Get
            Return Me._classec1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("classec1")
            Me._classec1 = StructuralObject.SetValidValue(value)
            ' Raised after _classec1 is written, so listeners read the new value. The literal
            ' keeps the lowercase spelling of this property, since the tracker matches members by
            ' exact name.
            Me.ReportPropertyChanged("classec1")
        End Set
    End Property
    Private _classec1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property classeh1 As Nullable(Of Integer)
        Get
            Return Me._classeh1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("classeh1")
            Me._classeh1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("classeh1")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for classeh1. It stays Nothing until a setter, materialization or
    ''' deserialization fills it, and binary serialization copies it with no reporting.
    ''' </summary>
    Private _classeh1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property eslab_stato1 As Nullable(Of Integer)
        Get
            ' Returns _eslab_stato1 as stored, with no reporting on reads. Callers should test
            ' HasValue before using .Value, because a null column reads as Nothing.
            Return Me._eslab_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("eslab_stato1")
            Me._eslab_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("eslab_stato1")
        End Set
    End Property
    Private _eslab_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property eslab_paz1 As Nullable(Of Integer)
        Get
            Return Me._eslab_paz1
        End Get
        Set(value As Nullable(Of Integer))
            ' Reported before the write so the tracker still sees the old eslab_paz1. Assigning
            ' Nothing over Nothing reports just the same, because nothing is compared first.
            Me.ReportPropertyChanging("eslab_paz1")
            Me._eslab_paz1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("eslab_paz1")
        End Set
    End Property
    Private _eslab_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property acc_stato1 As Nullable(Of Integer)
        Get
            Return Me._acc_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("acc_stato1")
            ' SetValidValue leaves acc_stato1 exactly as passed. A value of 0 and Nothing stay
            ' distinct: 0 is stored as a value, and Nothing as a null column.
            Me._acc_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("acc_stato1")
        End Set
    End Property
    Private _acc_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property acc_paz1 As Nullable(Of Integer)
        Get
            Return Me._acc_paz1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("acc_paz1")
            Me._acc_paz1 = StructuralObject.SetValidValue(value)
            ' Closes the change notification for acc_paz1 after the field holds the new value;
            ' handlers that read the property here get that new value.
            Me.ReportPropertyChanged("acc_paz1")
        End Set
    End Property
    Private _acc_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property vspec_stato1 As Nullable(Of Integer)
        Get
            Return Me._vspec_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("vspec_stato1")
            Me._vspec_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("vspec_stato1")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for vspec_stato1; its default of Nothing is what the factory leaves in place,
    ''' since Createspesa only sets the key.
    ''' </summary>
    Private _vspec_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property vspec_paz1 As Nullable(Of Integer)
        Get
            ' Plain read of _vspec_paz1. No conversion happens between the stored Nullable(Of
            ' Integer) and what the caller receives.
            Return Me._vspec_paz1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("vspec_paz1")
            Me._vspec_paz1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("vspec_paz1")
        End Set
    End Property
    Private _vspec_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property pspec_stato1 As Nullable(Of Integer)
        Get
            Return Me._pspec_stato1
        End Get
        Set(value As Nullable(Of Integer))
            ' Raised unconditionally for pspec_stato1. Code that assigns every column in a loop
            ' will report every column to an attached context, changed or not.
            Me.ReportPropertyChanging("pspec_stato1")
            Me._pspec_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pspec_stato1")
        End Set
    End Property
    Private _pspec_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property pspec_paz1 As Nullable(Of Integer)
        Get
            Return Me._pspec_paz1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("pspec_paz1")
            ' No validation beyond the type: SetValidValue hands back pspec_paz1 untouched, so
            ' Integer.MinValue, 0 and Integer.MaxValue are all stored.
            Me._pspec_paz1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pspec_paz1")
        End Set
    End Property
    Private _pspec_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property riab_stato1 As Nullable(Of Integer)
        Get
            Return Me._riab_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("riab_stato1")
            Me._riab_stato1 = StructuralObject.SetValidValue(value)
            ' Must follow the assignment, not precede it. Reversed, listeners of PropertyChanged
            ' for riab_stato1 would read the value being replaced.
            Me.ReportPropertyChanged("riab_stato1")
        End Set
    End Property
    Private _riab_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property riab_paz1 As Nullable(Of Integer)
        Get
            Return Me._riab_paz1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("riab_paz1")
            Me._riab_paz1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("riab_paz1")
        End Set
    End Property
    ''' <summary>
    ''' Holds riab_paz1. DataMember is on the property, not on this field, so the data contract
    ''' serializer writes and reads it through the property's getter and setter.
    ''' </summary>
    Private _riab_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property auxt_stato1 As Nullable(Of Integer)
        Get
            ' Returns the stored auxt_stato1. A Nothing here can mean the database column was null
            ' or that nothing ever assigned it; the type alone does not tell them apart.
            Return Me._auxt_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("auxt_stato1")
            Me._auxt_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("auxt_stato1")
        End Set
    End Property
    Private _auxt_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property auxt_paz1 As Nullable(Of Integer)
        Get
            Return Me._auxt_paz1
        End Get
        Set(value As Nullable(Of Integer))
            ' Reports the pending change of auxt_paz1 before _auxt_paz1 is overwritten, which is
            ' the point where the tracker can still read the original.
            Me.ReportPropertyChanging("auxt_paz1")
            Me._auxt_paz1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("auxt_paz1")
        End Set
    End Property
    Private _auxt_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property altro_stato1 As Nullable(Of Integer)
        Get
            Return Me._altro_stato1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("altro_stato1")
            ' The value for altro_stato1 passes through SetValidValue unchanged, so Nothing
            ' survives as Nothing and an integer keeps its sign and size.
            Me._altro_stato1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("altro_stato1")
        End Set
    End Property
    Private _altro_stato1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property altro_paz1 As Nullable(Of Integer)
        Get
            Return Me._altro_paz1
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("altro_paz1")
            Me._altro_paz1 = StructuralObject.SetValidValue(value)
            ' Last member of the suffix-1 group. The reported name keeps this property's lowercase
            ' spelling, and the tracker uses it to find the member.
            Me.ReportPropertyChanged("altro_paz1")
        End Set
    End Property
    Private _altro_paz1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA2 As Nullable(Of Integer)
        Get
            ' Start of the suffix-2 group. It has the same eighteen columns as suffix 1, but most
            ' names are capitalised differently, and each reported literal follows its own
            ' property's spelling.
            Return Me._ClasseA2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA2")
            ' SetValidValue returns ClasseA2 as given. Nothing stays a null column, and any
            ' Integer is accepted without range checks.
            Me._ClasseA2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA2")
        End Set
    End Property
    Private _ClasseA2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB2 As Nullable(Of Integer)
        Get
            Return Me._ClasseB2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB2")
            Me._ClasseB2 = StructuralObject.SetValidValue(value)
            ' Raised once _ClasseB2 holds the new value. The string "ClasseB2" has to match the
            ' property exactly, capital C included, for the tracker to find it.
            Me.ReportPropertyChanged("ClasseB2")
        End Set
    End Property
    Private _ClasseB2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC2 As Nullable(Of Integer)
        Get
            Return Me._ClasseC2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC2")
            Me._ClasseC2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC2")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for ClasseC2; Nothing by default, and filled directly by binary
    ''' deserialization without going through the setter.
    ''' </summary>
    Private _ClasseC2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH2 As Nullable(Of Integer)
        Get
            ' Reads _ClasseH2 with no side effects. Unlike the setter, the getter never notifies
            ' the tracker.
            Return Me._ClasseH2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH2")
            Me._ClasseH2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH2")
        End Set
    End Property
    Private _ClasseH2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato2 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato2
        End Get
        Set(value As Nullable(Of Integer))
            ' Eslab_stato2 reports a change on every set, because non-key setters never compare
            ' the old and new values.
            Me.ReportPropertyChanging("Eslab_stato2")
            Me._Eslab_stato2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato2")
        End Set
    End Property
    Private _Eslab_stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_paz2 As Nullable(Of Integer)
        Get
            Return Me._Eslab_paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_paz2")
            ' Eslab_paz2 keeps a lowercase p, unlike the later groups, and the literals in this
            ' setter follow that spelling. SetValidValue returns the value untouched.
            Me._Eslab_paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_paz2")
        End Set
    End Property
    Private _Eslab_paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato2 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato2")
            Me._Acc_Stato2 = StructuralObject.SetValidValue(value)
            ' The closing report for Acc_Stato2 comes after the write, so PropertyChanged
            ' subscribers reading the property see the value just stored.
            Me.ReportPropertyChanged("Acc_Stato2")
        End Set
    End Property
    Private _Acc_Stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz2 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz2")
            Me._Acc_Paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz2")
        End Set
    End Property
    ''' <summary>
    ''' Holds Acc_Paz2. Because the model marks it IsNullable:=True, leaving it Nothing is valid
    ''' when the entity is saved.
    ''' </summary>
    Private _Acc_Paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato2 As Nullable(Of Integer)
        Get
            ' Plain read of _Vspec_Stato2; check HasValue first, since .Value on a null column
            ' throws InvalidOperationException.
            Return Me._Vspec_Stato2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato2")
            Me._Vspec_Stato2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato2")
        End Set
    End Property
    Private _Vspec_Stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz2 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz2
        End Get
        Set(value As Nullable(Of Integer))
            ' Raised before overwriting _Vspec_Paz2, even when the incoming value is the same. A
            ' loop that copies rows field by field reports every field.
            Me.ReportPropertyChanging("Vspec_Paz2")
            Me._Vspec_Paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz2")
        End Set
    End Property
    Private _Vspec_Paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato2 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato2")
            ' Pspec_Stato2 is stored exactly as passed; SetValidValue adds no clamping or range
            ' test for nullable integers.
            Me._Pspec_Stato2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato2")
        End Set
    End Property
    Private _Pspec_Stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz2 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz2")
            Me._Pspec_Paz2 = StructuralObject.SetValidValue(value)
            ' Reported once the new Pspec_Paz2 is in place. The pair of reports around the
            ' assignment is what keeps an attached context's view of this property consistent.
            Me.ReportPropertyChanged("Pspec_Paz2")
        End Set
    End Property
    Private _Pspec_Paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato2 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato2")
            Me._Riab_stato2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato2")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Riab_stato2. Binary serialization copies it directly, while the data
    ''' contract serializer goes through the property.
    ''' </summary>
    Private _Riab_stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz2 As Nullable(Of Integer)
        Get
            ' Returns _Riab_Paz2 unchanged; reading never raises PropertyChanging or
            ' PropertyChanged.
            Return Me._Riab_Paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz2")
            Me._Riab_Paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz2")
        End Set
    End Property
    Private _Riab_Paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato2 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato2
        End Get
        Set(value As Nullable(Of Integer))
            ' The change for Auxt_Stato2 is announced before the field moves, so the tracker can
            ' keep the original value for the update it builds.
            Me.ReportPropertyChanging("Auxt_Stato2")
            Me._Auxt_Stato2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato2")
        End Set
    End Property
    Private _Auxt_Stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz2 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz2")
            ' Auxt_paz2 goes through SetValidValue, which returns the value unchanged. 0 and
            ' Nothing remain different stored states.
            Me._Auxt_paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz2")
        End Set
    End Property
    Private _Auxt_paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato2 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato2")
            Me._Altro_stato2 = StructuralObject.SetValidValue(value)
            ' Altro_stato2's setter ends with this report; dropping it would leave PropertyChanged
            ' listeners and the tracker without word of the new value.
            Me.ReportPropertyChanged("Altro_stato2")
        End Set
    End Property
    Private _Altro_stato2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz2 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz2
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz2")
            Me._Altro_Paz2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz2")
        End Set
    End Property
    ''' <summary>
    ''' Last column of the suffix-2 group. It starts as Nothing like all its neighbours.
    ''' </summary>
    Private _Altro_Paz2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA3 As Nullable(Of Integer)
        Get
            ' Start of the suffix-3 group, with the same eighteen columns and order as the groups
            ' before and after it. From here on, the column after the Eslab state is spelled
            ' Eslab_Paz with a capital P.
            Return Me._ClasseA3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA3")
            Me._ClasseA3 = StructuralObject.SetValidValue(value)
            ' After _ClasseA3 is written the change is reported, so listeners never see a
            ' half-finished update.
            Me.ReportPropertyChanged("ClasseA3")
        End Set
    End Property
    Private _ClasseA3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB3 As Nullable(Of Integer)
        Get
            Return Me._ClasseB3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB3")
            Me._ClasseB3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB3")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseB3; it stays Nothing unless set, and it is what binary serialization
    ''' reads and writes.
    ''' </summary>
    Private _ClasseB3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC3 As Nullable(Of Integer)
        Get
            ' Reads ClasseC3 from its field. A null database column arrives here as Nothing.
            Return Me._ClasseC3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC3")
            Me._ClasseC3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC3")
        End Set
    End Property
    Private _ClasseC3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH3 As Nullable(Of Integer)
        Get
            Return Me._ClasseH3
        End Get
        Set(value As Nullable(Of Integer))
            ' ClasseH3 reports every assignment, including one that writes the value already held.
            Me.ReportPropertyChanging("ClasseH3")
            Me._ClasseH3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH3")
        End Set
    End Property
    Private _ClasseH3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato3 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato3")
            ' Eslab_stato3 is taken as given by SetValidValue; nothing limits it beyond the
            ' Integer type.
            Me._Eslab_stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato3")
        End Set
    End Property
    Private _Eslab_stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz3 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz3")
            Me._Eslab_Paz3 = StructuralObject.SetValidValue(value)
            ' Reported after _Eslab_Paz3 holds the new value; the literal "Eslab_Paz3" matches
            ' this group's capitalised spelling.
            Me.ReportPropertyChanged("Eslab_Paz3")
        End Set
    End Property
    Private _Eslab_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato3 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato3")
            Me._Acc_Stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato3")
        End Set
    End Property
    ''' <summary>
    ''' Holds Acc_Stato3; by default Nothing, which the IsNullable:=True mapping allows to be saved
    ''' as a null column.
    ''' </summary>
    Private _Acc_Stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz3 As Nullable(Of Integer)
        Get
            ' Returns _Acc_Paz3 with no tracking side effect.
            Return Me._Acc_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz3")
            Me._Acc_Paz3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz3")
        End Set
    End Property
    Private _Acc_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato3 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato3
        End Get
        Set(value As Nullable(Of Integer))
            ' Reports the coming change of Vspec_Stato3 before the write, giving an attached
            ' context the chance to snapshot the old value.
            Me.ReportPropertyChanging("Vspec_Stato3")
            Me._Vspec_Stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato3")
        End Set
    End Property
    Private _Vspec_Stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz3 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz3")
            ' The Nullable(Of Integer) overload returns Vspec_Paz3 unchanged, so storing Nothing
            ' clears the column on the next save.
            Me._Vspec_Paz3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz3")
        End Set
    End Property
    Private _Vspec_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato3 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato3")
            Me._Pspec_Stato3 = StructuralObject.SetValidValue(value)
            ' Ends the write of Pspec_Stato3; PropertyChanged handlers run with the new value
            ' already in _Pspec_Stato3.
            Me.ReportPropertyChanged("Pspec_Stato3")
        End Set
    End Property
    Private _Pspec_Stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz3 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz3")
            Me._Pspec_Paz3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz3")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Pspec_Paz3, copied as is by binary serialization and left Nothing by the
    ''' factory.
    ''' </summary>
    Private _Pspec_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato3 As Nullable(Of Integer)
        Get
            ' Plain getter for Riab_stato3. Callers decide how to treat Nothing; this class
            ' supplies no default.
            Return Me._Riab_stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato3")
            Me._Riab_stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato3")
        End Set
    End Property
    Private _Riab_stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz3 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            ' No equality guard: writing Riab_Paz3 with its current value still reports a change
            ' to listeners and the tracker.
            Me.ReportPropertyChanging("Riab_Paz3")
            Me._Riab_Paz3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz3")
        End Set
    End Property
    Private _Riab_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato3 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato3")
            ' SetValidValue hands back Auxt_Stato3 unmodified; negative numbers and 0 are stored
            ' like any other value.
            Me._Auxt_Stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato3")
        End Set
    End Property
    Private _Auxt_Stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz3 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz3")
            Me._Auxt_paz3 = StructuralObject.SetValidValue(value)
            ' Reported after _Auxt_paz3 changes. The literal's lowercase p matches this property's
            ' own name.
            Me.ReportPropertyChanged("Auxt_paz3")
        End Set
    End Property
    Private _Auxt_paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato3 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato3")
            Me._Altro_stato3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato3")
        End Set
    End Property
    ''' <summary>
    ''' Holds Altro_stato3. Its initial value is Nothing, like every nullable column of the entity.
    ''' </summary>
    Private _Altro_stato3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz3 As Nullable(Of Integer)
        Get
            ' Last member of the suffix-3 group; it reads _Altro_Paz3 directly without notifying
            ' anyone.
            Return Me._Altro_Paz3
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz3")
            Me._Altro_Paz3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz3")
        End Set
    End Property
    Private _Altro_Paz3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA4 As Nullable(Of Integer)
        Get
            ' Start of the suffix-4 group, the same eighteen nullable integers with the same
            ' setter protocol as the other groups.
            Return Me._ClasseA4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA4")
            Me._ClasseA4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA4")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseA4; it is Nothing until assigned, and binary serialization copies it
    ''' directly.
    ''' </summary>
    Private _ClasseA4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB4 As Nullable(Of Integer)
        Get
            ' Returns the stored ClasseB4 value with no side effects on the change tracker.
            Return Me._ClasseB4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB4")
            Me._ClasseB4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB4")
        End Set
    End Property
    Private _ClasseB4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC4 As Nullable(Of Integer)
        Get
            Return Me._ClasseC4
        End Get
        Set(value As Nullable(Of Integer))
            ' Fired for ClasseC4 on every set, before the field changes, so the original value is
            ' still visible to the tracker.
            Me.ReportPropertyChanging("ClasseC4")
            Me._ClasseC4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC4")
        End Set
    End Property
    Private _ClasseC4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH4 As Nullable(Of Integer)
        Get
            Return Me._ClasseH4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH4")
            ' ClasseH4 passes through SetValidValue unchanged; Nothing is permitted because the
            ' property is mapped IsNullable:=True.
            Me._ClasseH4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH4")
        End Set
    End Property
    Private _ClasseH4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato4 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato4")
            Me._Eslab_stato4 = StructuralObject.SetValidValue(value)
            ' Completes the change to Eslab_stato4 after the assignment, so any bound listener
            ' refreshes with the stored value.
            Me.ReportPropertyChanged("Eslab_stato4")
        End Set
    End Property
    Private _Eslab_stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz4 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz4")
            Me._Eslab_Paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz4")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Eslab_Paz4, written by the setter and by binary deserialization alike.
    ''' </summary>
    Private _Eslab_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato4 As Nullable(Of Integer)
        Get
            ' Reads Acc_Stato4 straight from its field. HasValue tells a stored 0 apart from a
            ' null column.
            Return Me._Acc_Stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato4")
            Me._Acc_Stato4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato4")
        End Set
    End Property
    Private _Acc_Stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz4 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            ' Acc_Paz4 notifies before the write on every call, whether or not the value actually
            ' differs.
            Me.ReportPropertyChanging("Acc_Paz4")
            Me._Acc_Paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz4")
        End Set
    End Property
    Private _Acc_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato4 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato4")
            ' Vspec_Stato4 is not validated beyond its type: SetValidValue returns it unchanged,
            ' Nothing included.
            Me._Vspec_Stato4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato4")
        End Set
    End Property
    Private _Vspec_Stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz4 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz4")
            Me._Vspec_Paz4 = StructuralObject.SetValidValue(value)
            ' Reported once _Vspec_Paz4 is updated. Keeping this after the assignment is what lets
            ' handlers read the current value.
            Me.ReportPropertyChanged("Vspec_Paz4")
        End Set
    End Property
    Private _Vspec_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato4 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato4")
            Me._Pspec_Stato4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato4")
        End Set
    End Property
    ''' <summary>
    ''' Holds Pspec_Stato4, default Nothing, serialized through the property by the data contract
    ''' serializer.
    ''' </summary>
    Private _Pspec_Stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz4 As Nullable(Of Integer)
        Get
            ' Getter for Pspec_Paz4, a direct field read that raises no events.
            Return Me._Pspec_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz4")
            Me._Pspec_Paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz4")
        End Set
    End Property
    Private _Pspec_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato4 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato4
        End Get
        Set(value As Nullable(Of Integer))
            ' Riab_stato4's change is reported before the store, so the tracker can capture the
            ' value being replaced.
            Me.ReportPropertyChanging("Riab_stato4")
            Me._Riab_stato4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato4")
        End Set
    End Property
    Private _Riab_stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz4 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz4")
            ' SetValidValue returns Riab_Paz4 as given. No rounding, clamping or conversion
            ' happens in this setter.
            Me._Riab_Paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz4")
        End Set
    End Property
    Private _Riab_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato4 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato4")
            Me._Auxt_Stato4 = StructuralObject.SetValidValue(value)
            ' After _Auxt_Stato4 is written the change is announced; the literal matches the
            ' property name, capital S included.
            Me.ReportPropertyChanged("Auxt_Stato4")
        End Set
    End Property
    Private _Auxt_Stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz4 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz4")
            Me._Auxt_paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz4")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Auxt_paz4; it stays Nothing until one of the write paths fills it.
    ''' </summary>
    Private _Auxt_paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato4 As Nullable(Of Integer)
        Get
            ' Reads Altro_stato4 without reporting anything.
            Return Me._Altro_stato4
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato4")
            Me._Altro_stato4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato4")
        End Set
    End Property
    Private _Altro_stato4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz4 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz4
        End Get
        Set(value As Nullable(Of Integer))
            ' Last setter of the suffix-4 group. Altro_Paz4 is reported as changing even when the
            ' same value is assigned again.
            Me.ReportPropertyChanging("Altro_Paz4")
            Me._Altro_Paz4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz4")
        End Set
    End Property
    Private _Altro_Paz4 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA5 As Nullable(Of Integer)
        Get
            ' Start of the suffix-5 group. The getter returns _ClasseA5 as stored, and the group
            ' repeats the eighteen-column layout of the others.
            Return Me._ClasseA5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA5")
            Me._ClasseA5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA5")
        End Set
    End Property
    Private _ClasseA5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB5 As Nullable(Of Integer)
        Get
            Return Me._ClasseB5
        End Get
        Set(value As Nullable(Of Integer))
            ' Announced before _ClasseB5 is overwritten, on every call, whether the value differs
            ' or not.
            Me.ReportPropertyChanging("ClasseB5")
            Me._ClasseB5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB5")
        End Set
    End Property
    Private _ClasseB5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC5 As Nullable(Of Integer)
        Get
            Return Me._ClasseC5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC5")
            ' ClasseC5 is returned unchanged by SetValidValue; any Integer or Nothing is accepted.
            Me._ClasseC5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC5")
        End Set
    End Property
    Private _ClasseC5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH5 As Nullable(Of Integer)
        Get
            Return Me._ClasseH5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH5")
            Me._ClasseH5 = StructuralObject.SetValidValue(value)
            ' Sent after the write to ClasseH5, so PropertyChanged consumers observe the new
            ' value.
            Me.ReportPropertyChanged("ClasseH5")
        End Set
    End Property
    Private _ClasseH5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato5 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato5")
            Me._Eslab_stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato5")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for Eslab_stato5; Nothing by default and untouched by Createspesa.
    ''' </summary>
    Private _Eslab_stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz5 As Nullable(Of Integer)
        Get
            ' Returns Eslab_Paz5 as stored. A null column and a never-set value both read as
            ' Nothing.
            Return Me._Eslab_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz5")
            Me._Eslab_Paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz5")
        End Set
    End Property
    Private _Eslab_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato5 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato5
        End Get
        Set(value As Nullable(Of Integer))
            ' Acc_Stato5 reports a pending change before assignment, giving an attached context
            ' the old value.
            Me.ReportPropertyChanging("Acc_Stato5")
            Me._Acc_Stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato5")
        End Set
    End Property
    Private _Acc_Stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz5 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz5")
            ' SetValidValue passes Acc_Paz5 through; no check keeps it within any narrower range
            ' than Integer.
            Me._Acc_Paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz5")
        End Set
    End Property
    Private _Acc_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato5 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato5")
            Me._Vspec_Stato5 = StructuralObject.SetValidValue(value)
            ' Completes the write of Vspec_Stato5; the property name in the literal must stay
            ' exactly as declared.
            Me.ReportPropertyChanged("Vspec_Stato5")
        End Set
    End Property
    Private _Vspec_Stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz5 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz5")
            Me._Vspec_Paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz5")
        End Set
    End Property
    ''' <summary>
    ''' Holds Vspec_Paz5, copied field-to-field by binary serialization without reporting.
    ''' </summary>
    Private _Vspec_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato5 As Nullable(Of Integer)
        Get
            ' Plain read of Pspec_Stato5 with no tracker interaction.
            Return Me._Pspec_Stato5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato5")
            Me._Pspec_Stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato5")
        End Set
    End Property
    Private _Pspec_Stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz5 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            ' Pspec_Paz5 is reported before the field changes; there is no comparison that could
            ' skip this for identical values.
            Me.ReportPropertyChanging("Pspec_Paz5")
            Me._Pspec_Paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz5")
        End Set
    End Property
    Private _Pspec_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato5 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato5")
            ' Riab_stato5 goes through SetValidValue unchanged, so Nothing clears the column when
            ' the context saves.
            Me._Riab_stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato5")
        End Set
    End Property
    Private _Riab_stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz5 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz5")
            Me._Riab_Paz5 = StructuralObject.SetValidValue(value)
            ' Reported after _Riab_Paz5 is updated, so handlers and the tracker agree on the new
            ' value.
            Me.ReportPropertyChanged("Riab_Paz5")
        End Set
    End Property
    Private _Riab_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato5 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato5")
            Me._Auxt_Stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato5")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Auxt_Stato5, Nothing until assigned.
    ''' </summary>
    Private _Auxt_Stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz5 As Nullable(Of Integer)
        Get
            ' Returns _Auxt_paz5 without side effects; test HasValue before reading .Value.
            Return Me._Auxt_paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz5")
            Me._Auxt_paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz5")
        End Set
    End Property
    Private _Auxt_paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato5 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato5
        End Get
        Set(value As Nullable(Of Integer))
            ' Altro_stato5 reports every assignment, even an unchanged one.
            Me.ReportPropertyChanging("Altro_stato5")
            Me._Altro_stato5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato5")
        End Set
    End Property
    Private _Altro_stato5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz5 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz5
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz5")
            ' Last setter of the suffix-5 group. SetValidValue returns Altro_Paz5 untouched,
            ' Nothing included.
            Me._Altro_Paz5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz5")
        End Set
    End Property
    Private _Altro_Paz5 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA6 As Nullable(Of Integer)
        Get
            ' Start of the suffix-6 group. ClasseA6 through Altro_Paz6 follow the same column
            ' order and setter protocol as every other numbered group.
            Return Me._ClasseA6
        End Get
        Set(value As Nullable(Of Integer))
            ' Raised for ClasseA6 before the assignment, without first comparing old and new
            ' values.
            Me.ReportPropertyChanging("ClasseA6")
            Me._ClasseA6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA6")
        End Set
    End Property
    Private _ClasseA6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB6 As Nullable(Of Integer)
        Get
            Return Me._ClasseB6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB6")
            ' ClasseB6 is stored exactly as passed; SetValidValue adds no constraint beyond the
            ' Nullable(Of Integer) type.
            Me._ClasseB6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB6")
        End Set
    End Property
    Private _ClasseB6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC6 As Nullable(Of Integer)
        Get
            Return Me._ClasseC6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC6")
            Me._ClasseC6 = StructuralObject.SetValidValue(value)
            ' Reported once _ClasseC6 holds the new value, completing the pair begun before the
            ' write.
            Me.ReportPropertyChanged("ClasseC6")
        End Set
    End Property
    Private _ClasseC6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH6 As Nullable(Of Integer)
        Get
            Return Me._ClasseH6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH6")
            Me._ClasseH6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH6")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseH6, left as Nothing by the factory and by the constructor.
    ''' </summary>
    Private _ClasseH6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato6 As Nullable(Of Integer)
        Get
            ' Reads Eslab_stato6 directly; the getter never reports.
            Return Me._Eslab_stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato6")
            Me._Eslab_stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato6")
        End Set
    End Property
    Private _Eslab_stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz6 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            ' Eslab_Paz6 announces its change before the write, so the original value is still
            ' available to an attached context.
            Me.ReportPropertyChanging("Eslab_Paz6")
            Me._Eslab_Paz6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz6")
        End Set
    End Property
    Private _Eslab_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato6 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato6")
            ' Acc_Stato6 passes through SetValidValue unchanged; 0 is a stored value, distinct
            ' from Nothing.
            Me._Acc_Stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato6")
        End Set
    End Property
    Private _Acc_Stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz6 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz6")
            Me._Acc_Paz6 = StructuralObject.SetValidValue(value)
            ' Sent after _Acc_Paz6 changes. The literal has to match the property name for the
            ' tracker to find the member.
            Me.ReportPropertyChanged("Acc_Paz6")
        End Set
    End Property
    Private _Acc_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato6 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato6")
            Me._Vspec_Stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato6")
        End Set
    End Property
    ''' <summary>
    ''' Holds Vspec_Stato6; binary serialization copies this field without invoking the setter.
    ''' </summary>
    Private _Vspec_Stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz6 As Nullable(Of Integer)
        Get
            ' Returns the stored Vspec_Paz6 with no side effects.
            Return Me._Vspec_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz6")
            Me._Vspec_Paz6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz6")
        End Set
    End Property
    Private _Vspec_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato6 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato6
        End Get
        Set(value As Nullable(Of Integer))
            ' Pspec_Stato6 is reported as changing on every assignment, identical values included.
            Me.ReportPropertyChanging("Pspec_Stato6")
            Me._Pspec_Stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato6")
        End Set
    End Property
    Private _Pspec_Stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz6 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz6")
            ' SetValidValue hands Pspec_Paz6 back unchanged, so the column accepts any Integer or
            ' null.
            Me._Pspec_Paz6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz6")
        End Set
    End Property
    Private _Pspec_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato6 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato6")
            Me._Riab_stato6 = StructuralObject.SetValidValue(value)
            ' Follows the assignment to _Riab_stato6, so subscribers see the new value when
            ' notified.
            Me.ReportPropertyChanged("Riab_stato6")
        End Set
    End Property
    Private _Riab_stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz6 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz6")
            Me._Riab_Paz6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz6")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Riab_Paz6, Nothing until set.
    ''' </summary>
    Private _Riab_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato6 As Nullable(Of Integer)
        Get
            ' Reads Auxt_Stato6 without reporting; a null column reads as Nothing.
            Return Me._Auxt_Stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato6")
            Me._Auxt_Stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato6")
        End Set
    End Property
    Private _Auxt_Stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz6 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz6
        End Get
        Set(value As Nullable(Of Integer))
            ' Auxt_paz6 is announced before the field changes, with no equality test to skip
            ' unchanged writes.
            Me.ReportPropertyChanging("Auxt_paz6")
            Me._Auxt_paz6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz6")
        End Set
    End Property
    Private _Auxt_paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato6 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato6")
            ' Altro_stato6 is accepted as given; no range or sign check happens here.
            Me._Altro_stato6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato6")
        End Set
    End Property
    Private _Altro_stato6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz6 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz6
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz6")
            Me._Altro_Paz6 = StructuralObject.SetValidValue(value)
            ' Last report of the suffix-6 group, raised after _Altro_Paz6 is updated.
            Me.ReportPropertyChanged("Altro_Paz6")
        End Set
    End Property
    Private _Altro_Paz6 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA7 As Nullable(Of Integer)
        Get
            ' Start of the suffix-7 group, which repeats the eighteen nullable integer columns in
            ' the same order.
            Return Me._ClasseA7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA7")
            ' SetValidValue returns ClasseA7 unchanged, Nothing included, matching the
            ' IsNullable:=True mapping.
            Me._ClasseA7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA7")
        End Set
    End Property
    Private _ClasseA7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB7 As Nullable(Of Integer)
        Get
            Return Me._ClasseB7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB7")
            Me._ClasseB7 = StructuralObject.SetValidValue(value)
            ' Reported after _ClasseB7 changes, so listeners read the updated value.
            Me.ReportPropertyChanged("ClasseB7")
        End Set
    End Property
    Private _ClasseB7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC7 As Nullable(Of Integer)
        Get
            Return Me._ClasseC7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC7")
            Me._ClasseC7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC7")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseC7; binary serialization reads and writes it directly.
    ''' </summary>
    Private _ClasseC7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH7 As Nullable(Of Integer)
        Get
            ' Returns _ClasseH7 as stored, without notifying the tracker.
            Return Me._ClasseH7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH7")
            Me._ClasseH7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH7")
        End Set
    End Property
    Private _ClasseH7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato7 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato7
        End Get
        Set(value As Nullable(Of Integer))
            ' Eslab_stato7 reports before writing on every call, so even no-op assignments reach
            ' an attached context.
            Me.ReportPropertyChanging("Eslab_stato7")
            Me._Eslab_stato7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato7")
        End Set
    End Property
    Private _Eslab_stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz7 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz7")
            ' Eslab_Paz7 is stored as passed; SetValidValue performs no range check on nullable
            ' integers.
            Me._Eslab_Paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz7")
        End Set
    End Property
    Private _Eslab_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato7 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato7")
            Me._Acc_Stato7 = StructuralObject.SetValidValue(value)
            ' Completes the write of Acc_Stato7. The literal must stay equal to the property name,
            ' capitalisation included.
            Me.ReportPropertyChanged("Acc_Stato7")
        End Set
    End Property
    Private _Acc_Stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz7 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz7")
            Me._Acc_Paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz7")
        End Set
    End Property
    ''' <summary>
    ''' Holds Acc_Paz7, default Nothing, serialized through the property by the data contract
    ''' serializer.
    ''' </summary>
    Private _Acc_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato7 As Nullable(Of Integer)
        Get
            ' Direct read of Vspec_Stato7; callers must handle Nothing.
            Return Me._Vspec_Stato7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato7")
            Me._Vspec_Stato7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato7")
        End Set
    End Property
    Private _Vspec_Stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz7 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            ' Vspec_Paz7 is reported before the field changes, letting the tracker snapshot the
            ' old value.
            Me.ReportPropertyChanging("Vspec_Paz7")
            Me._Vspec_Paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz7")
        End Set
    End Property
    Private _Vspec_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato7 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato7")
            ' SetValidValue leaves Pspec_Stato7 as given; a negative value is stored without
            ' complaint.
            Me._Pspec_Stato7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato7")
        End Set
    End Property
    Private _Pspec_Stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz7 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz7")
            Me._Pspec_Paz7 = StructuralObject.SetValidValue(value)
            ' Raised after _Pspec_Paz7 holds the new value, closing the Changing/Changed pair.
            Me.ReportPropertyChanged("Pspec_Paz7")
        End Set
    End Property
    Private _Pspec_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato7 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato7")
            Me._Riab_stato7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato7")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Riab_stato7, Nothing until assigned by any write path.
    ''' </summary>
    Private _Riab_stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz7 As Nullable(Of Integer)
        Get
            ' Returns Riab_Paz7 from its field with no events.
            Return Me._Riab_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz7")
            Me._Riab_Paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz7")
        End Set
    End Property
    Private _Riab_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato7 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato7
        End Get
        Set(value As Nullable(Of Integer))
            ' Auxt_Stato7 announces every assignment, including one that does not change the
            ' value.
            Me.ReportPropertyChanging("Auxt_Stato7")
            Me._Auxt_Stato7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato7")
        End Set
    End Property
    Private _Auxt_Stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz7 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz7")
            ' Auxt_paz7 passes through SetValidValue untouched; 0 and Nothing remain distinct
            ' states.
            Me._Auxt_paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz7")
        End Set
    End Property
    Private _Auxt_paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato7 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato7")
            Me._Altro_stato7 = StructuralObject.SetValidValue(value)
            ' Reported after _Altro_stato7 is written, so handlers observe the new value.
            Me.ReportPropertyChanged("Altro_stato7")
        End Set
    End Property
    Private _Altro_stato7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz7 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz7
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz7")
            Me._Altro_Paz7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz7")
        End Set
    End Property
    ''' <summary>
    ''' Last field of the suffix-7 group; it holds Altro_Paz7 and starts as Nothing.
    ''' </summary>
    Private _Altro_Paz7 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA8 As Nullable(Of Integer)
        Get
            ' Start of the suffix-8 group, with the same layout and the same report-store-report
            ' setters as the other numbered groups.
            Return Me._ClasseA8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA8")
            Me._ClasseA8 = StructuralObject.SetValidValue(value)
            ' Sent after _ClasseA8 is updated; the literal "ClasseA8" identifies the member to the
            ' tracker.
            Me.ReportPropertyChanged("ClasseA8")
        End Set
    End Property
    Private _ClasseA8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB8 As Nullable(Of Integer)
        Get
            Return Me._ClasseB8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB8")
            Me._ClasseB8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB8")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseB8; it stays Nothing when the row's column is null.
    ''' </summary>
    Private _ClasseB8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC8 As Nullable(Of Integer)
        Get
            ' Reads ClasseC8 without reporting; check HasValue before using .Value.
            Return Me._ClasseC8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC8")
            Me._ClasseC8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC8")
        End Set
    End Property
    Private _ClasseC8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH8 As Nullable(Of Integer)
        Get
            Return Me._ClasseH8
        End Get
        Set(value As Nullable(Of Integer))
            ' ClasseH8 reports a pending change on every set, before the field is overwritten.
            Me.ReportPropertyChanging("ClasseH8")
            Me._ClasseH8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH8")
        End Set
    End Property
    Private _ClasseH8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato8 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato8")
            ' Eslab_stato8 is returned unchanged by SetValidValue, so any Integer or Nothing is
            ' stored.
            Me._Eslab_stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato8")
        End Set
    End Property
    Private _Eslab_stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz8 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz8")
            Me._Eslab_Paz8 = StructuralObject.SetValidValue(value)
            ' Completes the change to Eslab_Paz8 after the assignment, so listeners see the value
            ' just written.
            Me.ReportPropertyChanged("Eslab_Paz8")
        End Set
    End Property
    Private _Eslab_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato8 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato8")
            Me._Acc_Stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato8")
        End Set
    End Property
    ''' <summary>
    ''' Holds Acc_Stato8; binary serialization copies it directly, bypassing the setter.
    ''' </summary>
    Private _Acc_Stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz8 As Nullable(Of Integer)
        Get
            ' Plain getter for Acc_Paz8 with no tracker side effect.
            Return Me._Acc_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz8")
            Me._Acc_Paz8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz8")
        End Set
    End Property
    Private _Acc_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato8 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato8
        End Get
        Set(value As Nullable(Of Integer))
            ' Vspec_Stato8 is reported before the write, whatever the previous value was.
            Me.ReportPropertyChanging("Vspec_Stato8")
            Me._Vspec_Stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato8")
        End Set
    End Property
    Private _Vspec_Stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz8 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz8")
            ' SetValidValue passes Vspec_Paz8 through; no validation narrows the accepted range.
            Me._Vspec_Paz8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz8")
        End Set
    End Property
    Private _Vspec_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato8 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato8")
            Me._Pspec_Stato8 = StructuralObject.SetValidValue(value)
            ' Reported after _Pspec_Stato8 changes, keeping the Changing/Changed pair around the
            ' assignment intact.
            Me.ReportPropertyChanged("Pspec_Stato8")
        End Set
    End Property
    Private _Pspec_Stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz8 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz8")
            Me._Pspec_Paz8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz8")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Pspec_Paz8, Nothing until set.
    ''' </summary>
    Private _Pspec_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato8 As Nullable(Of Integer)
        Get
            ' Returns Riab_stato8 directly; reading never raises events.
            Return Me._Riab_stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato8")
            Me._Riab_stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato8")
        End Set
    End Property
    Private _Riab_stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz8 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            ' Riab_Paz8 notifies before every write, identical value or not.
            Me.ReportPropertyChanging("Riab_Paz8")
            Me._Riab_Paz8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz8")
        End Set
    End Property
    Private _Riab_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato8 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato8")
            ' Auxt_Stato8 is stored as given; SetValidValue adds no check.
            Me._Auxt_Stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato8")
        End Set
    End Property
    Private _Auxt_Stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz8 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz8")
            Me._Auxt_paz8 = StructuralObject.SetValidValue(value)
            ' Raised once _Auxt_paz8 holds the new value; the literal follows the property's
            ' lowercase p.
            Me.ReportPropertyChanged("Auxt_paz8")
        End Set
    End Property
    Private _Auxt_paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato8 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato8")
            Me._Altro_stato8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato8")
        End Set
    End Property
    ''' <summary>
    ''' Holds Altro_stato8, Nothing by default.
    ''' </summary>
    Private _Altro_stato8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz8 As Nullable(Of Integer)
        Get
            ' Last getter of the suffix-8 group, a direct read of _Altro_Paz8.
            Return Me._Altro_Paz8
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz8")
            Me._Altro_Paz8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz8")
        End Set
    End Property
    Private _Altro_Paz8 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA9 As Nullable(Of Integer)
        Get
            ' Start of the suffix-9 group, with the same eighteen columns in the same order as the
            ' other numbered groups.
            Return Me._ClasseA9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA9")
            Me._ClasseA9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA9")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseA9; binary serialization copies it without reporting.
    ''' </summary>
    Private _ClasseA9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB9 As Nullable(Of Integer)
        Get
            ' Reads ClasseB9 as stored, with no events.
            Return Me._ClasseB9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB9")
            Me._ClasseB9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB9")
        End Set
    End Property
    Private _ClasseB9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC9 As Nullable(Of Integer)
        Get
            Return Me._ClasseC9
        End Get
        Set(value As Nullable(Of Integer))
            ' ClasseC9 reports before the write on every call, so unchanged assignments still
            ' reach the tracker.
            Me.ReportPropertyChanging("ClasseC9")
            Me._ClasseC9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC9")
        End Set
    End Property
    Private _ClasseC9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH9 As Nullable(Of Integer)
        Get
            Return Me._ClasseH9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH9")
            ' ClasseH9 passes through SetValidValue unchanged, Nothing included.
            Me._ClasseH9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH9")
        End Set
    End Property
    Private _ClasseH9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato9 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato9")
            Me._Eslab_stato9 = StructuralObject.SetValidValue(value)
            ' Completes the write of Eslab_stato9 after the field is updated.
            Me.ReportPropertyChanged("Eslab_stato9")
        End Set
    End Property
    Private _Eslab_stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz9 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz9")
            Me._Eslab_Paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz9")
        End Set
    End Property
    ''' <summary>
    ''' Holds Eslab_Paz9, Nothing until assigned.
    ''' </summary>
    Private _Eslab_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato9 As Nullable(Of Integer)
        Get
            ' Returns Acc_Stato9 with no tracker interaction; a null column reads as Nothing.
            Return Me._Acc_Stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato9")
            Me._Acc_Stato9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato9")
        End Set
    End Property
    Private _Acc_Stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz9 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            ' Acc_Paz9 is announced before the field changes, so the old value can still be
            ' recorded.
            Me.ReportPropertyChanging("Acc_Paz9")
            Me._Acc_Paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz9")
        End Set
    End Property
    Private _Acc_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato9 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato9")
            ' SetValidValue leaves Vspec_Stato9 as given; any Integer is accepted.
            Me._Vspec_Stato9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato9")
        End Set
    End Property
    Private _Vspec_Stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz9 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz9")
            Me._Vspec_Paz9 = StructuralObject.SetValidValue(value)
            ' Reported after _Vspec_Paz9 changes, so subscribers read the new value.
            Me.ReportPropertyChanged("Vspec_Paz9")
        End Set
    End Property
    Private _Vspec_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato9 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato9")
            Me._Pspec_Stato9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato9")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Pspec_Stato9; the factory leaves it Nothing.
    ''' </summary>
    Private _Pspec_Stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz9 As Nullable(Of Integer)
        Get
            ' Direct read of Pspec_Paz9; callers handle Nothing themselves.
            Return Me._Pspec_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz9")
            Me._Pspec_Paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz9")
        End Set
    End Property
    Private _Pspec_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato9 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato9
        End Get
        Set(value As Nullable(Of Integer))
            ' Riab_stato9 reports every set, including one with the current value.
            Me.ReportPropertyChanging("Riab_stato9")
            Me._Riab_stato9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato9")
        End Set
    End Property
    Private _Riab_stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz9 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz9")
            ' Riab_Paz9 is stored unchanged by SetValidValue; 0 stays distinct from Nothing.
            Me._Riab_Paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz9")
        End Set
    End Property
    Private _Riab_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato9 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato9")
            Me._Auxt_Stato9 = StructuralObject.SetValidValue(value)
            ' Raised after the write to _Auxt_Stato9; the literal must match the property name
            ' exactly.
            Me.ReportPropertyChanged("Auxt_Stato9")
        End Set
    End Property
    Private _Auxt_Stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz9 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz9")
            Me._Auxt_paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz9")
        End Set
    End Property
    ''' <summary>
    ''' Holds Auxt_paz9, copied directly by binary serialization.
    ''' </summary>
    Private _Auxt_paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato9 As Nullable(Of Integer)
        Get
            ' Returns Altro_stato9 without raising any notification.
            Return Me._Altro_stato9
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato9")
            Me._Altro_stato9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato9")
        End Set
    End Property
    Private _Altro_stato9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz9 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz9
        End Get
        Set(value As Nullable(Of Integer))
            ' Last setter of the suffix-9 group. Altro_Paz9 reports before the field is
            ' overwritten, with no equality check.
            Me.ReportPropertyChanging("Altro_Paz9")
            Me._Altro_Paz9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz9")
        End Set
    End Property
    Private _Altro_Paz9 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA10 As Nullable(Of Integer)
        Get
            ' Start of the suffix-10 group. The getter reads _ClasseA10 directly, and the group
            ' keeps the same eighteen-column pattern as the others.
            Return Me._ClasseA10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA10")
            Me._ClasseA10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA10")
        End Set
    End Property
    Private _ClasseA10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB10 As Nullable(Of Integer)
        Get
            Return Me._ClasseB10
        End Get
        Set(value As Nullable(Of Integer))
            ' ClasseB10 reports a change on every assignment, before the field is touched.
            Me.ReportPropertyChanging("ClasseB10")
            Me._ClasseB10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB10")
        End Set
    End Property
    Private _ClasseB10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC10 As Nullable(Of Integer)
        Get
            Return Me._ClasseC10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC10")
            ' SetValidValue returns ClasseC10 unchanged; Nothing is allowed by the mapping.
            Me._ClasseC10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC10")
        End Set
    End Property
    Private _ClasseC10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH10 As Nullable(Of Integer)
        Get
            Return Me._ClasseH10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH10")
            Me._ClasseH10 = StructuralObject.SetValidValue(value)
            ' Reported after _ClasseH10 is written, so handlers see the stored value.
            Me.ReportPropertyChanged("ClasseH10")
        End Set
    End Property
    Private _ClasseH10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato10 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato10")
            Me._Eslab_stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato10")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Eslab_stato10, Nothing until assigned.
    ''' </summary>
    Private _Eslab_stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz10 As Nullable(Of Integer)
        Get
            ' Plain read of Eslab_Paz10 with no side effects.
            Return Me._Eslab_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz10")
            Me._Eslab_Paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz10")
        End Set
    End Property
    Private _Eslab_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato10 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato10
        End Get
        Set(value As Nullable(Of Integer))
            ' Acc_Stato10 is announced before the write, so an attached context can keep the
            ' original.
            Me.ReportPropertyChanging("Acc_Stato10")
            Me._Acc_Stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato10")
        End Set
    End Property
    Private _Acc_Stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz10 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz10")
            ' Acc_Paz10 is stored as given; no range check applies.
            Me._Acc_Paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz10")
        End Set
    End Property
    Private _Acc_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato10 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato10")
            Me._Vspec_Stato10 = StructuralObject.SetValidValue(value)
            ' Completes the change of Vspec_Stato10 once the field holds the new value.
            Me.ReportPropertyChanged("Vspec_Stato10")
        End Set
    End Property
    Private _Vspec_Stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz10 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz10")
            Me._Vspec_Paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz10")
        End Set
    End Property
    ''' <summary>
    ''' Holds Vspec_Paz10; binary serialization copies it directly.
    ''' </summary>
    Private _Vspec_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato10 As Nullable(Of Integer)
        Get
            ' Returns Pspec_Stato10 as stored; test HasValue before using .Value.
            Return Me._Pspec_Stato10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato10")
            Me._Pspec_Stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato10")
        End Set
    End Property
    Private _Pspec_Stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz10 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            ' Pspec_Paz10 reports before every write, even an unchanged one.
            Me.ReportPropertyChanging("Pspec_Paz10")
            Me._Pspec_Paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz10")
        End Set
    End Property
    Private _Pspec_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato10 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato10")
            ' SetValidValue passes Riab_stato10 through untouched, Nothing included.
            Me._Riab_stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato10")
        End Set
    End Property
    Private _Riab_stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz10 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz10")
            Me._Riab_Paz10 = StructuralObject.SetValidValue(value)
            ' Sent after _Riab_Paz10 is updated, closing the pair begun before the assignment.
            Me.ReportPropertyChanged("Riab_Paz10")
        End Set
    End Property
    Private _Riab_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato10 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato10")
            Me._Auxt_Stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato10")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for Auxt_Stato10, Nothing by default.
    ''' </summary>
    Private _Auxt_Stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz10 As Nullable(Of Integer)
        Get
            ' Reads Auxt_paz10 with no tracker involvement.
            Return Me._Auxt_paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz10")
            Me._Auxt_paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz10")
        End Set
    End Property
    Private _Auxt_paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato10 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato10
        End Get
        Set(value As Nullable(Of Integer))
            ' Altro_stato10 is reported as changing on every call, without comparing values.
            Me.ReportPropertyChanging("Altro_stato10")
            Me._Altro_stato10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato10")
        End Set
    End Property
    Private _Altro_stato10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz10 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz10
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz10")
            ' Last write of the suffix-10 group. SetValidValue returns Altro_Paz10 unchanged.
            Me._Altro_Paz10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz10")
        End Set
    End Property
    Private _Altro_Paz10 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA11 As Nullable(Of Integer)
        Get
            ' Start of the suffix-11 group, the same eighteen nullable integers in the same order.
            Return Me._ClasseA11
        End Get
        Set(value As Nullable(Of Integer))
            ' ClasseA11 reports before the assignment, so the tracker can still read the old
            ' value.
            Me.ReportPropertyChanging("ClasseA11")
            Me._ClasseA11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA11")
        End Set
    End Property
    Private _ClasseA11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB11 As Nullable(Of Integer)
        Get
            Return Me._ClasseB11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB11")
            ' ClasseB11 is stored exactly as passed; SetValidValue adds no constraint.
            Me._ClasseB11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseB11")
        End Set
    End Property
    Private _ClasseB11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC11 As Nullable(Of Integer)
        Get
            Return Me._ClasseC11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC11")
            Me._ClasseC11 = StructuralObject.SetValidValue(value)
            ' Reported after _ClasseC11 changes, so listeners observe the new value.
            Me.ReportPropertyChanged("ClasseC11")
        End Set
    End Property
    Private _ClasseC11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH11 As Nullable(Of Integer)
        Get
            Return Me._ClasseH11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH11")
            Me._ClasseH11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH11")
        End Set
    End Property
    ''' <summary>
    ''' Holds ClasseH11, Nothing until set.
    ''' </summary>
    Private _ClasseH11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato11 As Nullable(Of Integer)
        Get
            ' Returns Eslab_stato11 directly, without notification.
            Return Me._Eslab_stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_stato11")
            Me._Eslab_stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato11")
        End Set
    End Property
    Private _Eslab_stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz11 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            ' Eslab_Paz11 announces every assignment, identical values included.
            Me.ReportPropertyChanging("Eslab_Paz11")
            Me._Eslab_Paz11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz11")
        End Set
    End Property
    Private _Eslab_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato11 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato11")
            ' Acc_Stato11 passes through SetValidValue unchanged; 0 and Nothing stay distinct.
            Me._Acc_Stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Stato11")
        End Set
    End Property
    Private _Acc_Stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz11 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz11")
            Me._Acc_Paz11 = StructuralObject.SetValidValue(value)
            ' Sent once _Acc_Paz11 is updated; the literal must match the property name exactly.
            Me.ReportPropertyChanged("Acc_Paz11")
        End Set
    End Property
    Private _Acc_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato11 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato11")
            Me._Vspec_Stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato11")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Vspec_Stato11; binary serialization copies it without the setter.
    ''' </summary>
    Private _Vspec_Stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz11 As Nullable(Of Integer)
        Get
            ' Reads Vspec_Paz11 as stored, with no events.
            Return Me._Vspec_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Paz11")
            Me._Vspec_Paz11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz11")
        End Set
    End Property
    Private _Vspec_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato11 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato11
        End Get
        Set(value As Nullable(Of Integer))
            ' Pspec_Stato11 reports before the write, without an equality guard.
            Me.ReportPropertyChanging("Pspec_Stato11")
            Me._Pspec_Stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato11")
        End Set
    End Property
    Private _Pspec_Stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz11 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz11")
            ' SetValidValue returns Pspec_Paz11 untouched; any Integer or Nothing is accepted.
            Me._Pspec_Paz11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Paz11")
        End Set
    End Property
    Private _Pspec_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato11 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato11")
            Me._Riab_stato11 = StructuralObject.SetValidValue(value)
            ' Completes the write of Riab_stato11 after the field holds the new value.
            Me.ReportPropertyChanged("Riab_stato11")
        End Set
    End Property
    Private _Riab_stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz11 As Nullable(Of Integer)
        Get
            Return Me._Riab_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz11")
            Me._Riab_Paz11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz11")
        End Set
    End Property
    ''' <summary>
    ''' Holds Riab_Paz11, Nothing by default.
    ''' </summary>
    Private _Riab_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato11 As Nullable(Of Integer)
        Get
            ' Plain read of Auxt_Stato11 with no tracker effect.
            Return Me._Auxt_Stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_Stato11")
            Me._Auxt_Stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato11")
        End Set
    End Property
    Private _Auxt_Stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz11 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz11
        End Get
        Set(value As Nullable(Of Integer))
            ' Auxt_paz11 is reported before the field changes, on every assignment.
            Me.ReportPropertyChanging("Auxt_paz11")
            Me._Auxt_paz11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz11")
        End Set
    End Property
    Private _Auxt_paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato11 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato11")
            ' Altro_stato11 is stored as given, with no range check.
            Me._Altro_stato11 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_stato11")
        End Set
    End Property
    Private _Altro_stato11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz11 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz11
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz11")
            Me._Altro_Paz11 = StructuralObject.SetValidValue(value)
            ' Last report of the suffix-11 group, raised after _Altro_Paz11 is updated.
            Me.ReportPropertyChanged("Altro_Paz11")
        End Set
    End Property
    Private _Altro_Paz11 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseA12 As Nullable(Of Integer)
        Get
            ' Start of the suffix-12 group, the last numbered group, with the same eighteen-column
            ' layout as the eleven before it.
            Return Me._ClasseA12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseA12")
            ' SetValidValue returns ClasseA12 unchanged, Nothing included.
            Me._ClasseA12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseA12")
        End Set
    End Property
    Private _ClasseA12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseB12 As Nullable(Of Integer)
        Get
            Return Me._ClasseB12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseB12")
            Me._ClasseB12 = StructuralObject.SetValidValue(value)
            ' Reported after _ClasseB12 changes, so handlers read the new value.
            Me.ReportPropertyChanged("ClasseB12")
        End Set
    End Property
    Private _ClasseB12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseC12 As Nullable(Of Integer)
        Get
            Return Me._ClasseC12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseC12")
            Me._ClasseC12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseC12")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ClasseC12, Nothing until assigned.
    ''' </summary>
    Private _ClasseC12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ClasseH12 As Nullable(Of Integer)
        Get
            ' Returns ClasseH12 as stored, without raising events.
            Return Me._ClasseH12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("ClasseH12")
            Me._ClasseH12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ClasseH12")
        End Set
    End Property
    Private _ClasseH12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_stato12 As Nullable(Of Integer)
        Get
            Return Me._Eslab_stato12
        End Get
        Set(value As Nullable(Of Integer))
            ' Eslab_stato12 reports before every write, whether or not the value differs.
            Me.ReportPropertyChanging("Eslab_stato12")
            Me._Eslab_stato12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_stato12")
        End Set
    End Property
    Private _Eslab_stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Eslab_Paz12 As Nullable(Of Integer)
        Get
            Return Me._Eslab_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Eslab_Paz12")
            ' Eslab_Paz12 passes through SetValidValue unchanged; no range check applies.
            Me._Eslab_Paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Eslab_Paz12")
        End Set
    End Property
    Private _Eslab_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Stato12 As Nullable(Of Integer)
        Get
            Return Me._Acc_Stato12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Stato12")
            Me._Acc_Stato12 = StructuralObject.SetValidValue(value)
            ' Completes the write of Acc_Stato12 once the field is updated.
            Me.ReportPropertyChanged("Acc_Stato12")
        End Set
    End Property
    Private _Acc_Stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Acc_Paz12 As Nullable(Of Integer)
        Get
            Return Me._Acc_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Acc_Paz12")
            Me._Acc_Paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Acc_Paz12")
        End Set
    End Property
    ''' <summary>
    ''' Holds Acc_Paz12; binary serialization copies it directly.
    ''' </summary>
    Private _Acc_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Stato12 As Nullable(Of Integer)
        Get
            ' Direct read of Vspec_Stato12; callers must handle Nothing.
            Return Me._Vspec_Stato12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Vspec_Stato12")
            Me._Vspec_Stato12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Stato12")
        End Set
    End Property
    Private _Vspec_Stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Vspec_Paz12 As Nullable(Of Integer)
        Get
            Return Me._Vspec_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            ' Vspec_Paz12 is announced before the write, letting the tracker keep the old value.
            Me.ReportPropertyChanging("Vspec_Paz12")
            Me._Vspec_Paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Vspec_Paz12")
        End Set
    End Property
    Private _Vspec_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Stato12 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Stato12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Stato12")
            ' Pspec_Stato12 is stored as given by SetValidValue.
            Me._Pspec_Stato12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Pspec_Stato12")
        End Set
    End Property
    Private _Pspec_Stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Pspec_Paz12 As Nullable(Of Integer)
        Get
            Return Me._Pspec_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Pspec_Paz12")
            Me._Pspec_Paz12 = StructuralObject.SetValidValue(value)
            ' Reported after _Pspec_Paz12 holds the new value, closing the Changing/Changed pair.
            Me.ReportPropertyChanged("Pspec_Paz12")
        End Set
    End Property
    Private _Pspec_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_stato12 As Nullable(Of Integer)
        Get
            Return Me._Riab_stato12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_stato12")
            Me._Riab_stato12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_stato12")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for Riab_stato12, Nothing until set.
    ''' </summary>
    Private _Riab_stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Riab_Paz12 As Nullable(Of Integer)
        Get
            ' Returns Riab_Paz12 with no side effects.
            Return Me._Riab_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Riab_Paz12")
            Me._Riab_Paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Riab_Paz12")
        End Set
    End Property
    Private _Riab_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_Stato12 As Nullable(Of Integer)
        Get
            Return Me._Auxt_Stato12
        End Get
        Set(value As Nullable(Of Integer))
            ' Auxt_Stato12 reports every assignment, including an unchanged one.
            Me.ReportPropertyChanging("Auxt_Stato12")
            Me._Auxt_Stato12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_Stato12")
        End Set
    End Property
    Private _Auxt_Stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Auxt_paz12 As Nullable(Of Integer)
        Get
            Return Me._Auxt_paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Auxt_paz12")
            ' SetValidValue leaves Auxt_paz12 untouched; 0 is stored as a value, distinct from
            ' Nothing.
            Me._Auxt_paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Auxt_paz12")
        End Set
    End Property
    Private _Auxt_paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_stato12 As Nullable(Of Integer)
        Get
            Return Me._Altro_stato12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_stato12")
            Me._Altro_stato12 = StructuralObject.SetValidValue(value)
            ' Raised after _Altro_stato12 is written; the literal must match the property name.
            Me.ReportPropertyChanged("Altro_stato12")
        End Set
    End Property
    Private _Altro_stato12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Altro_Paz12 As Nullable(Of Integer)
        Get
            Return Me._Altro_Paz12
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Altro_Paz12")
            Me._Altro_Paz12 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Altro_Paz12")
        End Set
    End Property
    ''' <summary>
    ''' Last numbered column of the entity, holding Altro_Paz12; it starts as Nothing like the rest.
    ''' </summary>
    Private _Altro_Paz12 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property cValuta As String
        Get
            ' Returns the stored string reference; Nothing is a legal state, since the column is
            ' nullable.
            Return Me._cValuta
        End Get
        Set(value As String)
            ' As with codreg, no comparison precedes this report: assigning the same string to
            ' cValuta still notifies listeners and an attached context.
            Me.ReportPropertyChanging("cValuta")
            ' True marks Nothing as acceptable, in line with IsNullable:=True on the attribute. No
            ' length check runs here, so an over-long value is only caught when the context saves.
            Me._cValuta = StructuralObject.SetValidValue(value, True)
            ' Sent after _cValuta holds the new string, so PropertyChanged handlers see the
            ' updated reference.
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for cValuta; it starts as Nothing, and binary serialization copies it
    ''' directly.
    ''' </summary>
    Private _cValuta As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Filler As String
        Get
            ' Returns _Filler as stored, with no tracker interaction on reads.
            Return Me._Filler
        End Get
        Set(value As String)
            ' Filler follows the same unconditional report-before-write rule as every other
            ' non-key member.
            Me.ReportPropertyChanging("Filler")
            ' The nullable string overload accepts Nothing for Filler; the True argument has to
            ' stay in step with the IsNullable:=True mapping above.
            Me._Filler = StructuralObject.SetValidValue(value, True)
            ' Closes the last setter of the entity, reporting after _Filler is updated.
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    ''' <summary>
    ''' Final backing field. Like every other field here it is covered by the Serializable
    ''' attribute, and only the property is marked DataMember.
    ''' </summary>
    Private _Filler As String

#End Region
End Class
