' Represents one tSFBDF06 row for an Entity Framework context, identified by the pair minsan and
' codregione rather than by a single column. CreatetSFBDF06 fills both key parts on a new detached
' instance, and every other property starts as Nothing. The remaining columns are strings and
' Nullable(Of Integer) values, many of them beside a flag_ string property with a matching name.
' No setter reads or updates that partner. Each setter reports its write to the base EntityObject
' before and after storing it, and only the two key setters skip unchanged values.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The mapping name must match the conceptual type so the context can materialize rows into this
''' class.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF06")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF06
    Inherits EntityObject
    ''' <summary>
    ''' Both key parts are required, and identity comes from the pair. Two instances with the same
    ''' minsan but different codregione values are distinct entities.
    ''' </summary>
    Public Shared Function CreatetSFBDF06(ByVal minsan As String, ByVal codregione As String) As tSFBDF06
        Dim _tSFBDF06 As New tSFBDF06()
        ' Each key setter runs its own comparison and null check, so the order of these two
        ' assignments does not affect the result.
        _tSFBDF06.minsan = minsan
        _tSFBDF06.codregione = codregione
        Return _tSFBDF06
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property minsan() As String
        Get
            Return _minsan
        End Get
        Set(ByVal value As String)
            ' Comparing first means re-setting the same code raises no events. Nothing and ""
            ' compare equal in VB, so either one leaves a fresh field at Nothing.
            If (_minsan <> value) Then
                ReportPropertyChanging("minsan")
                ' Passing False makes SetValidValue reject Nothing with a ConstraintException,
                ' because neither key part may be null.
                _minsan = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("minsan")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the first key part. Binary serialization copies it directly.
    ''' </summary>
    Private _minsan As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property codregione() As String
        Get
            Return _codregione
        End Get
        Set(ByVal value As String)
            ' This is the same guard as minsan. Changing only codregione still produces a
            ' different key pair.
            If (_codregione <> value) Then
                ReportPropertyChanging("codregione")
                _codregione = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codregione")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the second key part. Binary serialization copies it without the setter's
    ''' null check.
    ''' </summary>
    Private _codregione As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' data_agg is Nullable(Of Integer), so Nothing and 0 are stored as different values.
            ' The integer overload of SetValidValue passes either one through unchecked.
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property dataval() As Nullable(Of Integer)
        Get
            Return _dataval
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' There is no range check on dataval, so any Integer value is accepted, including a
            ' negative one.
            ReportPropertyChanging("dataval")
            _dataval = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataval")
        End Set
    End Property
    Private _dataval As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property cvaluta() As String
        Get
            Return _cvaluta
        End Get
        Set(ByVal value As String)
            ' cvaluta is a free string. This setter checks neither its length nor its content, and
            ' it accepts Nothing.
            ReportPropertyChanging("cvaluta")
            _cvaluta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cvaluta")
        End Set
    End Property
    Private _cvaluta As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property prezzo() As Nullable(Of Integer)
        Get
            Return _prezzo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' prezzo holds whole numbers only. The separate string flag_prezzo is not touched when
            ' this value changes.
            ReportPropertyChanging("prezzo")
            _prezzo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_prezzo() As String
        Get
            Return _flag_prezzo
        End Get
        Set(ByVal value As String)
            ' flag_prezzo is written independently of prezzo. Nothing in this class keeps the two
            ' in step.
            ReportPropertyChanging("flag_prezzo")
            _flag_prezzo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_prezzo")
        End Set
    End Property
    Private _flag_prezzo As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ticket() As Nullable(Of Integer)
        Get
            Return _ticket
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' A Nothing value is stored as null. Reading it through .Value then throws
            ' InvalidOperationException, so HasValue has to be checked first.
            ReportPropertyChanging("ticket")
            _ticket = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_ticket() As String
        Get
            Return _flag_ticket
        End Get
        Set(ByVal value As String)
            ' This setter has no equality test, unlike the key setters. The tracker is notified
            ' even when the string is unchanged.
            ReportPropertyChanging("flag_ticket")
            _flag_ticket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_ticket")
        End Set
    End Property
    Private _flag_ticket As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property rimborso() As Nullable(Of Integer)
        Get
            Return _rimborso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' rimborso is a Nullable(Of Integer) like prezzo and ticket, and it shares their
            ' unchecked path through SetValidValue.
            ReportPropertyChanging("rimborso")
            _rimborso = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("rimborso")
        End Set
    End Property
    Private _rimborso As Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property caurimborso() As String
        Get
            Return _caurimborso
        End Get
        Set(ByVal value As String)
            ' caurimborso and finerimborso have no flag_ property named after them. Both are plain
            ' nullable strings.
            ReportPropertyChanging("caurimborso")
            _caurimborso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("caurimborso")
        End Set
    End Property
    Private _caurimborso As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property finerimborso() As String
        Get
            Return _finerimborso
        End Get
        Set(ByVal value As String)
            ' finerimborso is kept as a string, so any parsing or ordering of its content happens
            ' outside this class.
            ReportPropertyChanging("finerimborso")
            _finerimborso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("finerimborso")
        End Set
    End Property
    Private _finerimborso As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_rimborso() As String
        Get
            Return _flag_rimborso
        End Get
        Set(ByVal value As String)
            ' flag_rimborso sits after finerimborso but is written independently. Setting rimborso
            ' does not change it.
            ReportPropertyChanging("flag_rimborso")
            _flag_rimborso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_rimborso")
        End Set
    End Property
    Private _flag_rimborso As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property reddito() As String
        Get
            Return _reddito
        End Get
        Set(ByVal value As String)
            ' Passing True accepts Nothing, and an empty string is stored as given, which keeps it
            ' distinct from null.
            ReportPropertyChanging("reddito")
            _reddito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("reddito")
        End Set
    End Property
    Private _reddito As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_reddito() As String
        Get
            Return _flag_reddito
        End Get
        Set(ByVal value As String)
            ' flag_reddito follows the same pattern as the other flag_ setters: it stores the
            ' value and notifies, with no link to reddito.
            ReportPropertyChanging("flag_reddito")
            _flag_reddito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_reddito")
        End Set
    End Property
    Private _flag_reddito As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property classessn() As String
        Get
            Return _classessn
        End Get
        Set(ByVal value As String)
            ' Data contract deserialization calls this setter as well, so loaded values raise the
            ' same change notifications.
            ReportPropertyChanging("classessn")
            _classessn = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classessn")
        End Set
    End Property
    Private _classessn As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_classessn() As String
        Get
            Return _flag_classessn
        End Get
        Set(ByVal value As String)
            ' The tracker looks up the member by the literal "flag_classessn", so the literal must
            ' stay identical to the property name.
            ReportPropertyChanging("flag_classessn")
            _flag_classessn = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_classessn")
        End Set
    End Property
    Private _flag_classessn As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property notassn() As String
        Get
            Return _notassn
        End Get
        Set(ByVal value As String)
            ' notassn is a nullable string column, and writing it has no effect on flag_notassn.
            ReportPropertyChanging("notassn")
            _notassn = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("notassn")
        End Set
    End Property
    Private _notassn As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_notassn() As String
        Get
            Return _flag_notassn
        End Get
        Set(ByVal value As String)
            ' Each write calls ReportPropertyChanging first so the tracker can capture the old
            ' value before it is replaced.
            ReportPropertyChanging("flag_notassn")
            _flag_notassn = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_notassn")
        End Set
    End Property
    Private _flag_notassn As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property prescrivibile() As String
        Get
            Return _prescrivibile
        End Get
        Set(ByVal value As String)
            ' prescrivibile is stored as a string, so the setter does not restrict it to a fixed
            ' set of values.
            ReportPropertyChanging("prescrivibile")
            _prescrivibile = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_prescriv() As String
        Get
            Return _flag_prescriv
        End Get
        Set(ByVal value As String)
            ' The property name is shortened, and the string passed here must match it exactly
            ' rather than the longer name of prescrivibile.
            ReportPropertyChanging("flag_prescriv")
            _flag_prescriv = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_prescriv")
        End Set
    End Property
    ''' <summary>
    ''' Backing field. Binary serialization under &lt;Serializable()&gt; copies it directly.
    ''' </summary>
    Private _flag_prescriv As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property tiporicetta() As String
        Get
            Return _tiporicetta
        End Get
        Set(ByVal value As String)
            ' tiporicetta accepts Nothing, and this setter checks neither its length nor its
            ' content.
            ReportPropertyChanging("tiporicetta")
            _tiporicetta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_tiporicet() As String
        Get
            Return _flag_tiporicet
        End Get
        Set(ByVal value As String)
            ' flag_tiporicet also uses a shortened name, and the literal matches it so the tracker
            ' can resolve the member.
            ReportPropertyChanging("flag_tiporicet")
            _flag_tiporicet = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_tiporicet")
        End Set
    End Property
    Private _flag_tiporicet As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property stupefacente() As String
        Get
            Return _stupefacente
        End Get
        Set(ByVal value As String)
            ' stupefacente is a plain nullable string, and its stored value does not affect any
            ' other property.
            ReportPropertyChanging("stupefacente")
            _stupefacente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("stupefacente")
        End Set
    End Property
    Private _stupefacente As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_stupeface() As String
        Get
            Return _flag_stupeface
        End Get
        Set(ByVal value As String)
            ' The literal "flag_stupeface" matches the shortened property name, not stupefacente.
            ReportPropertyChanging("flag_stupeface")
            _flag_stupeface = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_stupeface")
        End Set
    End Property
    Private _flag_stupeface As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property doping() As String
        Get
            Return _doping
        End Get
        Set(ByVal value As String)
            ' doping is stored as given and is notified on every assignment, even when the value
            ' is unchanged.
            ReportPropertyChanging("doping")
            _doping = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("doping")
        End Set
    End Property
    Private _doping As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_doping() As String
        Get
            Return _flag_doping
        End Get
        Set(ByVal value As String)
            ' flag_doping is independent of doping, so each one must be assigned on its own.
            ReportPropertyChanging("flag_doping")
            _flag_doping = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_doping")
        End Set
    End Property
    Private _flag_doping As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property particolare() As String
        Get
            Return _particolare
        End Get
        Set(ByVal value As String)
            ' particolare follows the same nullable string path through SetValidValue with True.
            ReportPropertyChanging("particolare")
            _particolare = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("particolare")
        End Set
    End Property
    Private _particolare As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property flag_particolare() As String
        Get
            Return _flag_particolare
        End Get
        Set(ByVal value As String)
            ' flag_particolare is the last flag_ property. Like the others, it is not tied to its
            ' value property.
            ReportPropertyChanging("flag_particolare")
            _flag_particolare = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("flag_particolare")
        End Set
    End Property
    Private _flag_particolare As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ' Setting filler notifies the tracker like any other column, even though nothing else
            ' in this class reads it.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for filler. Binary serialization copies it without calling the setter.
    ''' </summary>
    Private _filler As String
End Class
