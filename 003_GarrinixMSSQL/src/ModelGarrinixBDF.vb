Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
''' No Metadoc Comments for tSFBDF21
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF21")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDF21
    Inherits EntityObject
    
    '''<summary>
    ''' There are no comments for Property minsan in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property minsan() As String
        Get
            ' Returns the stored code unchanged; it is the entity key, so code that reads it
            ' for lookups sees exactly what was set.
            Return Me._minsan
        End Get
        Set
            ' Key setter acts only when the value differs. Reassigning the same code on a
            ' tracked entity therefore sends no change notice, while the context rejects a
            ' real key change. VB string comparison treats Nothing as equal to Nothing, so
            ' CreatetSFBDF21(Nothing) skips this block and leaves the key Nothing without
            ' reaching the null check below.
            If (Me._minsan <> Value) Then
                ' The changing notice must come before the field is written so the context can
                ' keep the old value. The string must match the property name exactly, or
                ' tracking fails.
                Me.ReportPropertyChanging("minsan")
                ' Passing false makes SetValidValue reject Nothing, because the key column is
                ' not nullable.
                Me._minsan = StructuralObject.SetValidValue(Value, false)
                ' Sent after the write so the context records the new value as the current
                ' one.
                Me.ReportPropertyChanged("minsan")
            End If
        End Set
    End Property
    Private _minsan As String
    
    '''<summary>
    ''' There are no comments for Property status in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set
            ' Non-key setters report unconditionally, so even assigning the value already held
            ' sends both notices.
            Me.ReportPropertyChanging("status")
            ' Passing true lets Nothing through, matching the nullable column.
            Me._status = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("status")
        End Set
    End Property
    Private _status As String
    
    '''<summary>
    ''' There are no comments for Property dataInizio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property dataInizio() As String
        Get
            Return Me._dataInizio
        End Get
        Set
            ' Start information is held as text, and no date format is checked here.
            Me.ReportPropertyChanging("dataInizio")
            Me._dataInizio = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("dataInizio")
        End Set
    End Property
    Private _dataInizio As String
    
    '''<summary>
    ''' There are no comments for Property part1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property part1() As String
        Get
            Return Me._part1
        End Get
        Set
            Me.ReportPropertyChanging("part1")
            Me._part1 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("part1")
        End Set
    End Property
    Private _part1 As String
    
    '''<summary>
    ''' There are no comments for Property part2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property part2() As String
        Get
            Return Me._part2
        End Get
        Set
            Me.ReportPropertyChanging("part2")
            Me._part2 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("part2")
        End Set
    End Property
    Private _part2 As String
    
    '''<summary>
    ''' There are no comments for Property part3 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property part3() As String
        Get
            Return Me._part3
        End Get
        Set
            Me.ReportPropertyChanging("part3")
            Me._part3 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("part3")
        End Set
    End Property
    Private _part3 As String
    
    '''<summary>
    ''' There are no comments for Property part4 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property part4() As String
        Get
            Return Me._part4
        End Get
        Set
            Me.ReportPropertyChanging("part4")
            Me._part4 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("part4")
        End Set
    End Property
    Private _part4 As String
    
    '''<summary>
    ''' There are no comments for Property part5 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property part5() As String
        Get
            Return Me._part5
        End Get
        Set
            Me.ReportPropertyChanging("part5")
            Me._part5 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("part5")
        End Set
    End Property
    Private _part5 As String
    
    '''<summary>
    ''' There are no comments for Property buco in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property buco() As String
        Get
            Return Me._buco
        End Get
        Set
            Me.ReportPropertyChanging("buco")
            Me._buco = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("buco")
        End Set
    End Property
    Private _buco As String
    
    '''<summary>
    ''' There are no comments for Property numAgg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property numAgg() As String
        Get
            Return Me._numAgg
        End Get
        Set
            Me.ReportPropertyChanging("numAgg")
            ' Held as text here, while dataAgg below is an integer. The two are not converted
            ' into each other.
            Me._numAgg = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("numAgg")
        End Set
    End Property
    Private _numAgg As String
    
    '''<summary>
    ''' There are no comments for Property dataAgg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property dataAgg() As Nullable(Of Integer)
        Get
            Return Me._dataAgg
        End Get
        Set
            Me.ReportPropertyChanging("dataAgg")
            ' The Nullable(Of Integer) overload takes any value, including Nothing, with no
            ' range check.
            Me._dataAgg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("dataAgg")
        End Set
    End Property
    Private _dataAgg As Nullable(Of Integer)
    
    '''<summary>
    ''' Create a new tSFBDF21 object.
    '''</summary>
    '''<param name="minsan">Initial value of the minsan property.</param>
    Public Shared Function CreatetSFBDF21(ByVal minsan As String) As tSFBDF21
        ' Only the key is set. Every other property starts as Nothing and is written when the
        ' caller assigns it.
        Dim tSFBDF21 As tSFBDF21 = New tSFBDF21
        ' Goes through the guarded setter, so an existing entity's key is not changed here;
        ' only a fresh object's is.
        tSFBDF21.minsan = minsan
        Return tSFBDF21
    End Function
End Class

'''<summary>
''' No Metadoc Comments for tSFBDFGE
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDFGE")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDFGE
    Inherits EntityObject
    
    '''<summary>
    ''' There are no comments for Property codGE in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property codGE() As String
        Get
            Return Me._codGE
        End Get
        Set
            ' The group code is the key. The same guard applies: reassigning an equal code
            ' sends no notice.
            If Not String.Equals(Me._codGE, Value) Then
                Me.ReportPropertyChanging("codGE")
                ' A group code of Nothing is rejected once the guard lets the call through.
                Me._codGE = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("codGE")
            End If
        End Set
    End Property
    Private _codGE As String
    
    '''<summary>
    ''' There are no comments for Property Attivo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Attivo() As String
        Get
            Return Me._Attivo
        End Get
        Set
            Me.ReportPropertyChanging("Attivo")
            ' Active flag is free text, not a Boolean, so any string or Nothing is stored as
            ' given.
            Me._Attivo = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Attivo")
        End Set
    End Property
    Private _Attivo As String
    
    '''<summary>
    ''' There are no comments for Property DexGE in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DexGE() As String
        Get
            Return Me._DexGE
        End Get
        Set
            Me.ReportPropertyChanging("DexGE")
            Me._DexGE = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DexGE")
        End Set
    End Property
    Private _DexGE As String
    
    '''<summary>
    ''' There are no comments for Property data_agg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            ' Same meaning as dataAgg in tSFBDF21 but under a different name. Queries must use
            ' the name of each class.
            Me._data_agg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property NumAgg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NumAgg() As String
        Get
            Return Me._NumAgg
        End Get
        Set
            Me.ReportPropertyChanging("NumAgg")
            Me._NumAgg = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("NumAgg")
        End Set
    End Property
    Private _NumAgg As String
    
    '''<summary>
    ''' There are no comments for Property Filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set
            Me.ReportPropertyChanging("Filler")
            Me._Filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String
    
    '''<summary>
    ''' Create a new tSFBDFGE object.
    '''</summary>
    '''<param name="codGE">Initial value of the codGE property.</param>
    Public Shared Function CreatetSFBDFGE(ByVal codGE As String) As tSFBDFGE
        ' Sets the group key only; description, flag and update fields stay Nothing.
        Dim tSFBDFGE As tSFBDFGE = New tSFBDFGE
        tSFBDFGE.codGE = codGE
        Return tSFBDFGE
    End Function
End Class

'''<summary>
''' No Metadoc Comments for tSFBDFXX
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDFXX")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class tSFBDFXX
    Inherits EntityObject
    
    '''<summary>
    ''' There are no comments for Property codGE in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property codGE() As String
        Get
            Return Me._codGE
        End Get
        Set
            ' In link rows the group code is nullable and not part of the key, so a link may
            ' name no group. Nothing here checks that it matches an existing tSFBDFGE.codGE.
            Me.ReportPropertyChanging("codGE")
            Me._codGE = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("codGE")
        End Set
    End Property
    Private _codGE As String
    
    '''<summary>
    ''' There are no comments for Property Minsan in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Minsan() As String
        Get
            Return Me._Minsan
        End Get
        Set
            Me.ReportPropertyChanging("Minsan")
            ' Product code is nullable here too and spelled Minsan, unlike minsan in tSFBDF21.
            ' It is stored as a plain value with no check against the product table.
            Me._Minsan = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Minsan")
        End Set
    End Property
    Private _Minsan As String
    
    '''<summary>
    ''' There are no comments for Property KeyFarm in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property KeyFarm() As Integer
        Get
            Return Me._KeyFarm
        End Get
        Set
            ' Integer key guarded like the string keys. A new object already holds 0, so
            ' CreatetSFBDFXX(0) sends no notice and the key stays 0.
            If (Me._KeyFarm <> Value) Then
                Me.ReportPropertyChanging("KeyFarm")
                ' Integer overload: there is no null to reject, and any Integer value is
                ' accepted.
                Me._KeyFarm = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("KeyFarm")
            End If
        End Set
    End Property
    Private _KeyFarm As Integer
    
    '''<summary>
    ''' There are no comments for Property data_agg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            ' Nothing is stored as is, so a missing update date stays distinct from 0.
            Me._data_agg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property NumAgg in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NumAgg() As String
        Get
            Return Me._NumAgg
        End Get
        Set
            Me.ReportPropertyChanging("NumAgg")
            Me._NumAgg = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("NumAgg")
        End Set
    End Property
    Private _NumAgg As String
    
    '''<summary>
    ''' There are no comments for Property Filler in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set
            Me.ReportPropertyChanging("Filler")
            ' Filler is nullable text and receives no processing here.
            Me._Filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String
    
    '''<summary>
    ''' Create a new tSFBDFXX object.
    '''</summary>
    '''<param name="keyFarm">Initial value of the KeyFarm property.</param>
    Public Shared Function CreatetSFBDFXX(ByVal keyFarm As Integer) As tSFBDFXX
        ' Link rows are keyed by KeyFarm alone, so the same product and group pair can appear
        ' under several keys.
        Dim tSFBDFXX As tSFBDFXX = New tSFBDFXX
        ' Group and product codes must be assigned after creation; until then both are
        ' Nothing.
        tSFBDFXX.KeyFarm = keyFarm
        Return tSFBDFXX
    End Function
End Class
