' Maps one row of the esenz entity onto an Entity Framework EntityObject keyed by the integer
' codcli. All other columns are nullable and fall into repeated groups: seven
' codpat/numes/datasc/text sets, three codst/numesst/datascst/numEsTst sets, and a block of single
' columns at the end. Each property follows one pattern: the setter wraps the write to its backing
' field in ReportPropertyChanging and ReportPropertyChanged so a tracking ObjectContext records
' the modification, and only the key setter skips notification when the value is unchanged.
' Createesenz builds a detached instance holding just the key, and the DataContract attributes
' expose each property to data-contract serialization.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Serializable covers binary formatting of the fields, while DataContract with IsReference set
''' keeps object identity when the same instance is reached twice in a serialized graph; the
''' EdmEntityType names must match the conceptual model entity for Entity Framework to map this
''' class.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="esenz")>
<DataContract(IsReference:=True)>
Public Class esenz
    Inherits EntityObject

    ''' <summary>
    ''' Key column; as a plain Integer marked IsNullable False it is the only field that can never
    ''' hold Nothing.
    ''' </summary>
    Private _codcli As Integer
    ''' <summary>
    ''' First of seven parallel groups; group n is codpatn, numesn, datascn and a text column whose
    ''' name differs from group to group (numesticket1, nnumestick2, numestick4 and so on), so code
    ''' that builds property names from a pattern must use these exact spellings.
    ''' </summary>
    Private _codpat1 As Nullable(Of Short)
    Private _numes1 As Nullable(Of Short)
    ''' <summary>
    ''' The datasc columns are kept as Double and no conversion to a date happens anywhere in this
    ''' class; callers that need a date must interpret the number themselves.
    ''' </summary>
    Private _datasc1 As Nullable(Of Double)
    Private _numesticket1 As String
    Private _codpat2 As Nullable(Of Short)
    Private _numes2 As Nullable(Of Short)
    Private _datasc2 As Nullable(Of Double)
    Private _nnumestick2 As String
    Private _codpat3 As Nullable(Of Short)
    Private _numes3 As Nullable(Of Short)
    Private _datasc3 As Nullable(Of Double)
    Private _numesticket3 As String
    Private _codpat4 As Nullable(Of Short)
    Private _numes4 As Nullable(Of Short)
    Private _datasc4 As Nullable(Of Double)
    Private _numestick4 As String
    Private _codpat5 As Nullable(Of Short)
    Private _numes5 As Nullable(Of Short)
    Private _datasc5 As Nullable(Of Double)
    Private _numestick5 As String
    Private _codpat6 As Nullable(Of Short)
    Private _numes6 As Nullable(Of Short)
    Private _datasc6 As Nullable(Of Double)
    Private _numesticket6 As String
    Private _codpat7 As Nullable(Of Short)
    Private _numes7 As Nullable(Of Short)
    Private _datasc7 As Nullable(Of Double)
    Private _numesticket7 As String
    ''' <summary>
    ''' Three further groups follow the same shape with codst, numesst, datascst and numEsTst,
    ''' numbered 1 to 3.
    ''' </summary>
    Private _codst1 As Nullable(Of Short)
    Private _numesst1 As Nullable(Of Short)
    Private _datascst1 As Nullable(Of Double)
    Private _numEsTst1 As String
    Private _codst2 As Nullable(Of Short)
    Private _numesst2 As Nullable(Of Short)
    Private _datascst2 As Nullable(Of Double)
    Private _numEsTst2 As String
    Private _codst3 As Nullable(Of Short)
    Private _numesst3 As Nullable(Of Short)
    Private _datascst3 As Nullable(Of Double)
    Private _numEsTst3 As String
    ''' <summary>
    ''' From here on the columns are single values rather than numbered groups; dataScINAIL and
    ''' dataScGravidanza use the same Double type as the datasc columns.
    ''' </summary>
    Private _dataScINAIL As Nullable(Of Double)
    Private _dataScGravidanza As Nullable(Of Double)
    Private _NesGravianza As String
    Private _dexStatus1 As String
    Private _dexStatus2 As String
    Private _dexStatus3 As String
    Private _dexInfortunio As String
    Private _cgravdtincerta As String
    Private _cinesexreddito As String
    Private _cgravarischio As String
    Private _cnrocrtreddito As String
    ''' <summary>
    ''' ldatscareddito is held as a nullable Integer, unlike the Double used by the datasc and
    ''' dataSc columns, so its values are not interchangeable with theirs without conversion.
    ''' </summary>
    Private _ldatscareddito As Nullable(Of Integer)
    ''' <summary>
    ''' filler is mapped and marked as a DataMember like every other column, so it travels with the
    ''' row on load, save and serialization.
    ''' </summary>
    Private _filler As String

    ''' <summary>
    ''' Parameterless constructor used by Entity Framework when it materialises rows; the
    ''' EntityObject base constructor runs implicitly before this empty body.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Goes through the codcli setter rather than the field: for Createesenz(42) the new instance
    ''' holds the Integer default 0, 42 differs, so the changing and changed notifications fire and
    ''' the key becomes 42. Every other column stays Nothing until the caller sets it.
    ''' </summary>
    Public Shared Function Createesenz(ByVal codcli As Integer) As esenz
        Dim c As New esenz()
        c.codcli = codcli
        Return c
    End Function

    ''' <summary>
    ''' EntityKeyProperty True makes codcli the entity key: the context identifies and attaches
    ''' instances by it, so one context cannot track two instances with the same codcli at once.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set(ByVal value As Integer)
            ' Guards notification on an actual change, so assigning the current key again raises
            ' no events; the non-key setters below have no such guard.
            If _codcli <> value Then
                ReportPropertyChanging("codcli")
                ' SetValidValue on a non-nullable value type has nothing to reject, so the stored
                ' key equals the assigned value.
                _codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsNullable True tells Entity Framework the column may hold Nothing, matching the Nullable(Of
    ''' Short) type of the property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codpat1() As Nullable(Of Short)
        Get
            Return _codpat1
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Reports a change on every assignment, even of an equal value, so the context can
            ' mark codpat1 modified whenever it is set.
            ReportPropertyChanging("codpat1")
            _codpat1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numes1() As Nullable(Of Short)
        Get
            Return _numes1
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes1")
            _numes1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes1")
        End Set
    End Property

    ''' <summary>
    ''' A group may be partly filled: datasc1 can be Nothing while codpat1 holds a value, because no
    ''' setter looks at the other members of its group.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property datasc1() As Nullable(Of Double)
        Get
            Return _datasc1
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc1")
            _datasc1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc1")
        End Set
    End Property

    ''' <summary>
    ''' String setters pass True to SetValidValue, marking the value nullable, so Nothing is stored
    ''' instead of raising a constraint exception.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numesticket1() As String
        Get
            Return _numesticket1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numesticket1")
            _numesticket1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numesticket1")
        End Set
    End Property

    ''' <summary>
    ''' Group 2 repeats the shape of group 1; the order of its DataMember and EdmScalarProperty
    ''' attributes differs, which has no effect on mapping or serialization.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property codpat2() As Nullable(Of Short)
        Get
            Return _codpat2
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat2")
            _codpat2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat2")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numes2() As Nullable(Of Short)
        Get
            Return _numes2
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes2")
            _numes2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property datasc2() As Nullable(Of Double)
        Get
            Return _datasc2
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc2")
            _datasc2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc2")
        End Set
    End Property

    ''' <summary>
    ''' Group 2's text column is spelled nnumestick2; renaming the property alone would break its
    ''' mapping to the model column of that name.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property nnumestick2() As String
        Get
            Return _nnumestick2
        End Get
        Set(ByVal value As String)
            ' The string given to both notification calls has to equal the mapped property name,
            ' spelling included, or the change tracker cannot find the member and the assignment
            ' fails.
            ReportPropertyChanging("nnumestick2")
            _nnumestick2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("nnumestick2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codpat3() As Nullable(Of Short)
        Get
            Return _codpat3
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat3")
            _codpat3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numes3() As Nullable(Of Short)
        Get
            Return _numes3
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes3")
            _numes3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes3")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property datasc3() As Nullable(Of Double)
        Get
            Return _datasc3
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc3")
            _datasc3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc3")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numesticket3() As String
        Get
            Return _numesticket3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numesticket3")
            _numesticket3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numesticket3")
        End Set
    End Property

    ''' <summary>
    ''' Groups need not be filled in order: setting codpat4 while codpat3 is Nothing is allowed,
    ''' since each property is validated only on its own.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codpat4() As Nullable(Of Short)
        Get
            Return _codpat4
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat4")
            _codpat4 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat4")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numes4() As Nullable(Of Short)
        Get
            Return _numes4
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes4")
            _numes4 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property datasc4() As Nullable(Of Double)
        Get
            Return _datasc4
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc4")
            _datasc4 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc4")
        End Set
    End Property

    ''' <summary>
    ''' numestick4 and numestick5 are spelled without the "et" found in numesticket1, 3, 6 and 7;
    ''' keep these spellings when addressing the columns by name, for instance in notification
    ''' strings or data binding.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numestick4() As String
        Get
            Return _numestick4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numestick4")
            _numestick4 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numestick4")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codpat5() As Nullable(Of Short)
        Get
            Return _codpat5
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat5")
            _codpat5 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat5")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numes5() As Nullable(Of Short)
        Get
            Return _numes5
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes5")
            _numes5 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes5")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property datasc5() As Nullable(Of Double)
        Get
            Return _datasc5
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' SetValidValue performs no range check on a nullable Double, so any number, including
            ' negative values or NaN, is stored and later persisted as given.
            ReportPropertyChanging("datasc5")
            _datasc5 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc5")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numestick5() As String
        Get
            Return _numestick5
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numestick5")
            _numestick5 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numestick5")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property codpat6() As Nullable(Of Short)
        Get
            Return _codpat6
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat6")
            _codpat6 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat6")
        End Set
    End Property

    ''' <summary>
    ''' numes columns are Short like codpat, so a value above 32767 cannot reach the setter at all:
    ''' the caller's conversion to Short overflows first.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numes6() As Nullable(Of Short)
        Get
            Return _numes6
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes6")
            _numes6 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes6")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property datasc6() As Nullable(Of Double)
        Get
            Return _datasc6
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc6")
            _datasc6 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc6")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numesticket6() As String
        Get
            Return _numesticket6
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numesticket6")
            _numesticket6 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numesticket6")
        End Set
    End Property

    ''' <summary>
    ''' Group 7 is the last of the codpat groups; code walking the groups should stop at 7, as this
    ''' entity has no codpat8.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property codpat7() As Nullable(Of Short)
        Get
            Return _codpat7
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codpat7")
            _codpat7 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codpat7")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numes7() As Nullable(Of Short)
        Get
            Return _numes7
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numes7")
            _numes7 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes7")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property datasc7() As Nullable(Of Double)
        Get
            Return _datasc7
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datasc7")
            _datasc7 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datasc7")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numesticket7() As String
        Get
            Return _numesticket7
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numesticket7")
            _numesticket7 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numesticket7")
        End Set
    End Property

    ''' <summary>
    ''' codst1 opens the three codst groups, which mirror the codpat layout but use one consistent
    ''' text-column name, numEsTst followed by the group number.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codst1() As Nullable(Of Short)
        Get
            Return _codst1
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codst1")
            _codst1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codst1")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property numesst1() As Nullable(Of Short)
        Get
            Return _numesst1
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numesst1")
            _numesst1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numesst1")
        End Set
    End Property

    ''' <summary>
    ''' datascst values are Double like datasc and pass through SetValidValue unchecked.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property datascst1() As Nullable(Of Double)
        Get
            Return _datascst1
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datascst1")
            _datascst1 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datascst1")
        End Set
    End Property

    ''' <summary>
    ''' numEsTst1 keeps its mixed case in both the property name and the notification strings,
    ''' matching the name the model maps.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numEsTst1() As String
        Get
            Return _numEsTst1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numEsTst1")
            _numEsTst1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numEsTst1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codst2() As Nullable(Of Short)
        Get
            Return _codst2
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codst2")
            _codst2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codst2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numesst2() As Nullable(Of Short)
        Get
            Return _numesst2
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numesst2")
            _numesst2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numesst2")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property datascst2() As Nullable(Of Double)
        Get
            Return _datascst2
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datascst2")
            _datascst2 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datascst2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numEsTst2() As String
        Get
            Return _numEsTst2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numEsTst2")
            _numEsTst2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numEsTst2")
        End Set
    End Property

    ''' <summary>
    ''' codst3 closes the codst groups; there is no fourth.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property codst3() As Nullable(Of Short)
        Get
            Return _codst3
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("codst3")
            _codst3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("codst3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numesst3() As Nullable(Of Short)
        Get
            Return _numesst3
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numesst3")
            _numesst3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numesst3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property datascst3() As Nullable(Of Double)
        Get
            Return _datascst3
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("datascst3")
            _datascst3 = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("datascst3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property numEsTst3() As String
        Get
            Return _numEsTst3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("numEsTst3")
            _numEsTst3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("numEsTst3")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property dataScINAIL() As Nullable(Of Double)
        Get
            Return _dataScINAIL
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' The Changing call lets the tracker capture the value before the write and the
            ' Changed call completes it, so the two must bracket the assignment in this order, as
            ' in every setter here.
            ReportPropertyChanging("dataScINAIL")
            _dataScINAIL = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataScINAIL")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property dataScGravidanza() As Nullable(Of Double)
        Get
            Return _dataScGravidanza
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("dataScGravidanza")
            _dataScGravidanza = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataScGravidanza")
        End Set
    End Property

    ''' <summary>
    ''' NesGravianza starts with a capital N unlike its neighbours; callers referencing it by string
    ''' must match that spelling and case.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NesGravianza() As String
        Get
            Return _NesGravianza
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NesGravianza")
            _NesGravianza = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NesGravianza")
        End Set
    End Property

    ''' <summary>
    ''' dexStatus1 to dexStatus3 are three independent nullable strings, numbered like the codst
    ''' groups but stored apart from them and set without reference to them.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property dexStatus1() As String
        Get
            Return _dexStatus1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexStatus1")
            _dexStatus1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexStatus1")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property dexStatus2() As String
        Get
            Return _dexStatus2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexStatus2")
            _dexStatus2 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexStatus2")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property dexStatus3() As String
        Get
            Return _dexStatus3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexStatus3")
            _dexStatus3 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexStatus3")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property dexInfortunio() As String
        Get
            Return _dexInfortunio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("dexInfortunio")
            _dexInfortunio = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexInfortunio")
        End Set
    End Property

    ''' <summary>
    ''' The c-prefixed columns are plain nullable strings with no format or length checks here;
    ''' whatever text is assigned is stored and persisted.
    ''' </summary>
    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property cgravdtincerta() As String
        Get
            Return _cgravdtincerta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cgravdtincerta")
            _cgravdtincerta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cgravdtincerta")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property cinesexreddito() As String
        Get
            Return _cinesexreddito
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cinesexreddito")
            _cinesexreddito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cinesexreddito")
        End Set
    End Property

    <DataMember()>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    Public Property cgravarischio() As String
        Get
            Return _cgravarischio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cgravarischio")
            _cgravarischio = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cgravarischio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property cnrocrtreddito() As String
        Get
            Return _cnrocrtreddito
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("cnrocrtreddito")
            _cnrocrtreddito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cnrocrtreddito")
        End Set
    End Property

    ''' <summary>
    ''' The Integer overload of SetValidValue returns the value unchanged, so Nothing and any
    ''' Integer are accepted for ldatscareddito.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ldatscareddito() As Nullable(Of Integer)
        Get
            Return _ldatscareddito
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("ldatscareddito")
            _ldatscareddito = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ldatscareddito")
        End Set
    End Property

    ''' <summary>
    ''' Last mapped column; like the rest it carries DataMember, so data-contract serialization
    ''' includes it with the other fields.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' filler passes True like every string setter here, so clearing it with Nothing is
            ' allowed.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property

End Class
