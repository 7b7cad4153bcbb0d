' Defines three Entity Framework entity classes, nuclei, patIndex and pdasq, that map by attribute
' to entity types in the ModelGarrinixBTR conceptual model. Each class has a shared Create
' function that builds a detached instance with only its key assigned; every other property starts
' as Nothing. Every property setter passes the new value through ReportPropertyChanging, then
' StructuralObject.SetValidValue, then ReportPropertyChanged, so the inherited EntityObject change
' tracking sees the pending change before the field is overwritten. Key setters skip those three
' steps when the value is unchanged, while the other setters run them on every assignment. Every
' property is also a DataMember and each class is Serializable, so data contract serialization
' goes through the setters and binary serialization copies the backing fields.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity with one Short key, codfam, followed by ten numbered groups of four nullable columns and
''' then titolo and filler. Each group holds a name string (Nome or nome), a Double datan, an
''' Integer codcli and a gp string, which is named plain gp in the fifth group. DataContract
''' IsReference makes the serializer write each instance once and refer back to it, so a graph that
''' reaches the same nuclei twice round-trips as one object.
''' </summary>
<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="nuclei")> _
Public Class nuclei
    Inherits EntityObject
    ''' <summary>
    ''' Assigns the key through the codfam setter rather than the field, so the setter's guard and
    ''' notifications apply. Example: Createnuclei(42) compares 42 with the default 0, runs the
    ''' notifications and stores 42. Createnuclei(0) finds 0 equal to the default, skips the block,
    ''' and still yields codfam 0. Nome1, datan1 and every other column stay Nothing either way.
    ''' </summary>
    Public Shared Function Createnuclei(ByVal codfam As Short) As nuclei
        Dim nuclei__ As New nuclei()
        nuclei__.codfam = codfam
        Return nuclei__
    End Function
    ''' <summary>
    ''' Entity key column. IsNullable False matches the non-nullable Short type, so the key always
    ''' holds a value, 0 on a fresh instance.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property codfam() As Short
        Get
            Return Me._codfam
        End Get
        Set(ByVal value As Short)
            ' Guard used only on key setters: assigning the value already held returns at once, so
            ' a key reassigned to itself never passes through the change tracker.
            If Me._codfam <> value Then
                ' Must come before the field is written, because this call tells the tracker a
                ' change is pending while the old value is still in place. Moving it below the
                ' assignment would let the new value be seen as the original.
                Me.ReportPropertyChanging("codfam")
                ' For a Short, SetValidValue returns its argument unchanged, so this setter
                ' performs no range check and accepts every value from -32768 to 32767.
                Me._codfam = StructuralObject.SetValidValue(value)
                ' Closes the pair begun above. The tracker marks codfam changed, and
                ' PropertyChanged listeners see the new value only after the field already holds
                ' it.
                Me.ReportPropertyChanged("codfam")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Private backing field. Binary serialization copies it directly, while data contract
    ''' deserialization assigns the codfam property and so runs the setter and its notifications.
    ''' </summary>
    Private _codfam As Short
    ''' <summary>
    ''' Nullable string column. Unlike codfam there is no equality guard, so even assigning the text
    ''' already held raises both notifications.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Nome1() As String
        Get
            Return Me._Nome1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nome1")
            ' The True flag allows Nothing, so SetValidValue returns any string or Nothing as
            ' given. The value is stored as is, with no trimming or conversion.
            Me._Nome1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nome1")
        End Set
    End Property
    Private _Nome1 As String
    ''' <summary>
    ''' Nullable Double column. Example: assigning 3.5 stores 3.5; assigning Nothing clears it,
    ''' after which the getter returns a Nullable whose HasValue is False.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan1() As Nullable(Of Double)
        Get
            Return Me._datan1
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan1")
            ' The Nullable overload of SetValidValue only returns its argument, so Nothing passes
            ' through and no numeric range is enforced.
            Me._datan1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan1")
        End Set
    End Property
    Private _datan1 As Nullable(Of Double)
    ''' <summary>
    ''' Nullable Integer column using the same unguarded notify, assign, notify order as datan1.
    ''' When it is unset, reading it yields a Nullable with HasValue False, not 0.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli1() As Nullable(Of Integer)
        Get
            Return Me._codcli1
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli1")
            Me._codcli1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli1")
        End Set
    End Property
    Private _codcli1 As Nullable(Of Integer)
    ''' <summary>
    ''' gp1 closes the first group. The same four-property pattern, with matching types, repeats for
    ''' groups 2 through 10, and each property has its own private backing field.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp1() As String
        Get
            Return Me._gp1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp1")
            Me._gp1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp1")
        End Set
    End Property
    Private _gp1 As String
    ''' <summary>
    ''' Second group. EdmScalarProperty binds by the CLR property name, and the literal passed to
    ''' both notification calls must equal that name. A rename, including a change of case such as
    ''' Nome2 to nome2, has to be made in the property and in both strings together.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Nome2() As String
        Get
            Return Me._Nome2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nome2")
            Me._Nome2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nome2")
        End Set
    End Property
    Private _Nome2 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan2() As Nullable(Of Double)
        Get
            Return Me._datan2
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' Same order as datan1: notify, pass the value through unchanged, store it, notify
            ' again.
            Me.ReportPropertyChanging("datan2")
            Me._datan2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan2")
        End Set
    End Property
    Private _datan2 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli2() As Nullable(Of Integer)
        Get
            Return Me._codcli2
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli2")
            Me._codcli2 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli2")
        End Set
    End Property
    Private _codcli2 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp2() As String
        Get
            Return Me._gp2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp2")
            Me._gp2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp2")
        End Set
    End Property
    Private _gp2 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome3() As String
        Get
            Return Me._nome3
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome3")
            Me._nome3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome3")
        End Set
    End Property
    Private _nome3 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan3() As Nullable(Of Double)
        Get
            Return Me._datan3
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan3")
            Me._datan3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan3")
        End Set
    End Property
    Private _datan3 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli3() As Nullable(Of Integer)
        Get
            Return Me._codcli3
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli3")
            Me._codcli3 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli3")
        End Set
    End Property
    Private _codcli3 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp3() As String
        Get
            Return Me._gp3
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp3")
            Me._gp3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp3")
        End Set
    End Property
    Private _gp3 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome4() As String
        Get
            Return Me._nome4
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome4")
            Me._nome4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome4")
        End Set
    End Property
    Private _nome4 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan4() As Nullable(Of Double)
        Get
            Return Me._datan4
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan4")
            Me._datan4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan4")
        End Set
    End Property
    Private _datan4 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli4() As Nullable(Of Integer)
        Get
            Return Me._codcli4
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli4")
            Me._codcli4 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli4")
        End Set
    End Property
    Private _codcli4 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp4() As String
        Get
            Return Me._gp4
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp4")
            Me._gp4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp4")
        End Set
    End Property
    Private _gp4 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome5() As String
        Get
            Return Me._nome5
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome5")
            Me._nome5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome5")
        End Set
    End Property
    Private _nome5 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan5() As Nullable(Of Double)
        Get
            Return Me._datan5
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan5")
            Me._datan5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan5")
        End Set
    End Property
    Private _datan5 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli5() As Nullable(Of Integer)
        Get
            Return Me._codcli5
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli5")
            Me._codcli5 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli5")
        End Set
    End Property
    Private _codcli5 As Nullable(Of Integer)
    ''' <summary>
    ''' In the fifth group the string column is named gp, and the notification calls use "gp" as
    ''' well. Code or model mappings that address this column must use that exact name.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp() As String
        Get
            Return Me._gp
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp")
            Me._gp = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp")
        End Set
    End Property
    Private _gp As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome6() As String
        Get
            Return Me._nome6
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome6")
            Me._nome6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome6")
        End Set
    End Property
    Private _nome6 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan6() As Nullable(Of Double)
        Get
            Return Me._datan6
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan6")
            Me._datan6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan6")
        End Set
    End Property
    Private _datan6 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli6() As Nullable(Of Integer)
        Get
            Return Me._codcli6
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli6")
            Me._codcli6 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli6")
        End Set
    End Property
    Private _codcli6 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp6() As String
        Get
            Return Me._gp6
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp6")
            Me._gp6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp6")
        End Set
    End Property
    Private _gp6 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome7() As String
        Get
            Return Me._nome7
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome7")
            Me._nome7 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome7")
        End Set
    End Property
    Private _nome7 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan7() As Nullable(Of Double)
        Get
            Return Me._datan7
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan7")
            Me._datan7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan7")
        End Set
    End Property
    Private _datan7 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli7() As Nullable(Of Integer)
        Get
            Return Me._codcli7
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli7")
            Me._codcli7 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli7")
        End Set
    End Property
    Private _codcli7 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp7() As String
        Get
            Return Me._gp7
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp7")
            Me._gp7 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp7")
        End Set
    End Property
    Private _gp7 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome8() As String
        Get
            Return Me._nome8
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome8")
            Me._nome8 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome8")
        End Set
    End Property
    Private _nome8 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan8() As Nullable(Of Double)
        Get
            Return Me._datan8
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan8")
            Me._datan8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan8")
        End Set
    End Property
    Private _datan8 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli8() As Nullable(Of Integer)
        Get
            Return Me._codcli8
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli8")
            Me._codcli8 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli8")
        End Set
    End Property
    Private _codcli8 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp8() As String
        Get
            Return Me._gp8
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp8")
            Me._gp8 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp8")
        End Set
    End Property
    Private _gp8 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome9() As String
        Get
            Return Me._nome9
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome9")
            Me._nome9 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome9")
        End Set
    End Property
    Private _nome9 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan9() As Nullable(Of Double)
        Get
            Return Me._datan9
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan9")
            Me._datan9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan9")
        End Set
    End Property
    Private _datan9 As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli9() As Nullable(Of Integer)
        Get
            Return Me._codcli9
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli9")
            Me._codcli9 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli9")
        End Set
    End Property
    Private _codcli9 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp9() As String
        Get
            Return Me._gp9
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp9")
            Me._gp9 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp9")
        End Set
    End Property
    Private _gp9 As String
    ''' <summary>
    ''' Last of the ten groups. nome10, datan10, codcli10 and gp10 follow the same types and setter
    ''' pattern as group 1.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property nome10() As String
        Get
            Return Me._nome10
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome10")
            Me._nome10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome10")
        End Set
    End Property
    Private _nome10 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property datan10() As Nullable(Of Double)
        Get
            Return Me._datan10
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("datan10")
            Me._datan10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datan10")
        End Set
    End Property
    Private _datan10 As Nullable(Of Double)
    ''' <summary>
    ''' Like the other codcli columns, accepts any Integer or Nothing; nothing in this class relates
    ''' it to the other numbered codcli values.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property codcli10() As Nullable(Of Integer)
        Get
            Return Me._codcli10
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("codcli10")
            Me._codcli10 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codcli10")
        End Set
    End Property
    Private _codcli10 As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property gp10() As String
        Get
            Return Me._gp10
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("gp10")
            Me._gp10 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gp10")
        End Set
    End Property
    Private _gp10 As String
    ''' <summary>
    ''' titolo and filler follow the ten groups as plain nullable strings with the unguarded setter.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property titolo() As String
        Get
            Return Me._titolo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("titolo")
            Me._titolo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("titolo")
        End Set
    End Property
    Private _titolo As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            ' The True flag disables SetValidValue's only check, the null check, so every string
            ' and Nothing are accepted.
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

''' <summary>
''' Entity keyed by the string dex, with nullable strings tipo, ctg1, ctg2 and filler. Because the
''' key is a reference type, its non-null rule comes from SetValidValue with False rather than from
''' the type itself.
''' </summary>
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="patIndex")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Class patIndex
    Inherits EntityObject
    ''' <summary>
    ''' Sets only the key, through the dex setter. Example: CreatepatIndex("A1") finds "A1" differs
    ''' from the initial Nothing, runs both notifications and stores it; tipo, ctg1, ctg2 and filler
    ''' stay Nothing.
    ''' </summary>
    Public Shared Function CreatepatIndex(ByVal dex As String) As patIndex
        Dim patIndex__ As New patIndex()
        patIndex__.dex = dex
        Return patIndex__
    End Function
    ''' <summary>
    ''' Declared before the key, but declaration order has no effect on tracking, because each
    ''' setter reports only its own property name.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property tipo() As String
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
    ''' ctg1 and ctg2 follow the pattern of tipo: no guard, and the True flag lets Nothing be
    ''' stored.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
     <DataMember()> _
    Public Property ctg1() As String
        Get
            Return Me._ctg1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ctg1")
            Me._ctg1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ctg1")
        End Set
    End Property
    Private _ctg1 As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ctg2() As String
        Get
            Return Me._ctg2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ctg2")
            Me._ctg2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ctg2")
        End Set
    End Property
    Private _ctg2 As String
    ''' <summary>
    ''' Key column, non-nullable in the model; the setter below enforces that rule through
    ''' SetValidValue.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property dex() As String
        Get
            Return Me._dex
        End Get
        Set(ByVal value As String)
            ' VB's string <> treats Nothing like an empty string. On a new instance whose _dex is
            ' Nothing, assigning Nothing therefore skips this block and never reaches
            ' SetValidValue, and the key stays Nothing.
            If Me._dex <> value Then
                Me.ReportPropertyChanging("dex")
                ' False forbids Nothing. Once the values differ, assigning Nothing makes
                ' SetValidValue throw ConstraintException after ReportPropertyChanging has already
                ' run. ReportPropertyChanged is then never reached, and _dex keeps its old value.
                Me._dex = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("dex")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing on a new patIndex until a key is assigned, normally through CreatepatIndex.
    ''' </summary>
    Private _dex As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("filler")
            ' Same unguarded pattern as tipo; this filler is separate from the filler properties
            ' on nuclei and pdasq, each with its own field.
            Me._filler = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

''' <summary>
''' Entity keyed by the string asqcod, with nullable strings asqdes, asqtpo, filler and asqinfo. Its
''' key setter follows the same guard and non-null rule as patIndex.dex.
''' </summary>
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="pdasq")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Class pdasq
    Inherits EntityObject
    ''' <summary>
    ''' Creates a detached pdasq with only asqcod set. Example: Createpdasq("X") stores "X"; asqdes,
    ''' asqtpo, filler and asqinfo stay Nothing until assigned.
    ''' </summary>
    Public Shared Function Createpdasq(ByVal asqcod As String) As pdasq
        Dim pdasq__ As New pdasq()
        pdasq__.asqcod = asqcod
        Return pdasq__
    End Function
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property asqcod() As String
        Get
            Return Me._asqcod
        End Get
        Set(ByVal value As String)
            ' Assigning the code already held returns without notifications, so an unchanged key
            ' never reaches the change tracker.
            If Me._asqcod <> value Then
                Me.ReportPropertyChanging("asqcod")
                ' Rejects Nothing with ConstraintException, thrown between the two notification
                ' calls, so the previous code is kept.
                Me._asqcod = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("asqcod")
            End If
        End Set
    End Property
    Private _asqcod As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property asqdes() As String
        Get
            Return Me._asqdes
        End Get
        Set(ByVal value As String)
            ' Non-key column, so no guard. Every assignment, including one that repeats the
            ' current text, raises both notifications.
            Me.ReportPropertyChanging("asqdes")
            Me._asqdes = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("asqdes")
        End Set
    End Property
    Private _asqdes As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property asqtpo() As String
        Get
            Return Me._asqtpo
        End Get
        Set(ByVal value As String)
            ' The True flag lets asqtpo hold Nothing; SetValidValue returns any string unchanged.
            Me.ReportPropertyChanging("asqtpo")
            Me._asqtpo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("asqtpo")
        End Set
    End Property
    Private _asqtpo As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property filler() As String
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
    ''' Declared after filler, but without an Order on DataMember the data contract serializer
    ''' writes members alphabetically, so this position does not change the serialized layout.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property asqinfo() As String
        Get
            Return Me._asqinfo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("asqinfo")
            ' Same notify, validate, assign, notify sequence as the other nullable strings;
            ' Nothing is stored as is.
            Me._asqinfo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("asqinfo")
        End Set
    End Property
    Private _asqinfo As String
End Class
