Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF08"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF08
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF08 object.
    '''</summary>
    '''<param name="keyfarm">Initial value of the keyfarm property.</param>
    '''<param name="voce">Initial value of the voce property.</param>
    Public Shared Function CreatetSFBDF08(ByVal keyfarm As Integer, ByVal voce As Short) As tSFBDF08
        Dim tSFBDF08 As New tSFBDF08()
        tSFBDF08.keyfarm = keyfarm
        tSFBDF08.voce = voce
        Return tSFBDF08
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property keyfarm() As Integer
        Get
            Return _keyfarm
        End Get
        Set(ByVal value As Integer)
            If _keyfarm <> value Then
                ReportPropertyChanging("keyfarm")
                _keyfarm = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    Private _keyfarm As Integer

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property voce() As Short
        Get
            Return _voce
        End Get
        Set(ByVal value As Short)
            If _voce <> value Then
                ReportPropertyChanging("voce")
                _voce = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("voce")
            End If
        End Set
    End Property
    Private _voce As Short

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property buffer() As String
        Get
            Return _buffer
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("buffer")
            _buffer = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("buffer")
        End Set
    End Property
    Private _buffer As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF09"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF09
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF09 object.
    '''</summary>
    '''<param name="minsan">Initial value of the minsan property.</param>
    Public Shared Function CreatetSFBDF09(ByVal minsan As String) As tSFBDF09
        Dim tSFBDF09 As New tSFBDF09()
        tSFBDF09.minsan = minsan
        Return tSFBDF09
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property minsan() As String
        Get
            Return _minsan
        End Get
        Set(ByVal value As String)
            If _minsan <> value Then
                ReportPropertyChanging("minsan")
                _minsan = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("minsan")
            End If
        End Set
    End Property
    Private _minsan As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property nomefile() As String
        Get
            Return _nomefile
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("nomefile")
            _nomefile = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("nomefile")
        End Set
    End Property
    Private _nomefile As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property numagg() As Nullable(Of Short)
        Get
            Return _numagg
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("numagg")
            _numagg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numagg")
        End Set
    End Property
    Private _numagg As Nullable(Of Short)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property dataagg() As Nullable(Of Integer)
        Get
            Return _dataagg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("dataagg")
            _dataagg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dataagg")
        End Set
    End Property
    Private _dataagg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF10"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF10
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF10 object.
    '''</summary>
    '''<param name="keytab">Initial value of the keytab property.</param>
    Public Shared Function CreatetSFBDF10(ByVal keytab As String) As tSFBDF10
        Dim tSFBDF10 As New tSFBDF10()
        tSFBDF10.keytab = keytab
        Return tSFBDF10
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property keytab() As String
        Get
            Return _keytab
        End Get
        Set(ByVal value As String)
            If _keytab <> value Then
                ReportPropertyChanging("keytab")
                _keytab = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("keytab")
            End If
        End Set
    End Property
    Private _keytab As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("descrizione")
            _descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property prescrivibile() As String
        Get
            Return _prescrivibile
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("prescrivibile")
            _prescrivibile = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("prescrivibile")
        End Set
    End Property
    Private _prescrivibile As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property pianoterapeutico() As String
        Get
            Return _pianoterapeutico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("pianoterapeutico")
            _pianoterapeutico = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("pianoterapeutico")
        End Set
    End Property
    Private _pianoterapeutico As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property multiprescrivibile() As String
        Get
            Return _multiprescrivibile
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("multiprescrivibile")
            _multiprescrivibile = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("multiprescrivibile")
        End Set
    End Property
    Private _multiprescrivibile As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property fleboclisimonodose() As String
        Get
            Return _fleboclisimonodose
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("fleboclisimonodose")
            _fleboclisimonodose = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("fleboclisimonodose")
        End Set
    End Property
    Private _fleboclisimonodose As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property maxpezziricetta() As Nullable(Of Short)
        Get
            Return _maxpezziricetta
        End Get
        Set(ByVal value As Nullable(Of Short))
            ReportPropertyChanging("maxpezziricetta")
            _maxpezziricetta = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("maxpezziricetta")
        End Set
    End Property
    Private _maxpezziricetta As Nullable(Of Short)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF11"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF11
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF11 object.
    '''</summary>
    '''<param name="keytab">Initial value of the keytab property.</param>
    Public Shared Function CreatetSFBDF11(ByVal keytab As String) As tSFBDF11
        Dim tSFBDF11 As New tSFBDF11()
        tSFBDF11.keytab = keytab
        Return tSFBDF11
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property keytab() As String
        Get
            Return _keytab
        End Get
        Set(ByVal value As String)
            If _keytab <> value Then
                ReportPropertyChanging("keytab")
                _keytab = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("keytab")
            End If
        End Set
    End Property
    Private _keytab As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("descrizione")
            _descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property tiporicetta() As String
        Get
            Return _tiporicetta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("tiporicetta")
            _tiporicetta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("tiporicetta")
        End Set
    End Property
    Private _tiporicetta As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF12"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF12
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF12 object.
    '''</summary>
    '''<param name="keytab">Initial value of the keytab property.</param>
    Public Shared Function CreatetSFBDF12(ByVal keytab As String) As tSFBDF12
        Dim tSFBDF12 As New tSFBDF12()
        tSFBDF12.keytab = keytab
        Return tSFBDF12
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property keytab() As String
        Get
            Return _keytab
        End Get
        Set(ByVal value As String)
            If _keytab <> value Then
                ReportPropertyChanging("keytab")
                _keytab = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("keytab")
            End If
        End Set
    End Property
    Private _keytab As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("descrizione")
            _descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF13"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF13
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF13 object.
    '''</summary>
    '''<param name="keytab">Initial value of the keytab property.</param>
    Public Shared Function CreatetSFBDF13(ByVal keytab As String) As tSFBDF13
        Dim tSFBDF13 As New tSFBDF13()
        tSFBDF13.keytab = keytab
        Return tSFBDF13
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property keytab() As String
        Get
            Return _keytab
        End Get
        Set(ByVal value As String)
            If _keytab <> value Then
                ReportPropertyChanging("keytab")
                _keytab = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("keytab")
            End If
        End Set
    End Property
    Private _keytab As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("descrizione")
            _descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property classe() As String
        Get
            Return _classe
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("classe")
            _classe = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classe")
        End Set
    End Property
    Private _classe As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBDF", Name:="tSFBDF14"), _
 System.Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF14
    Inherits EntityObject


    #Region "Factory Method"

    '''<summary>
    '''Create a new tSFBDF14 object.
    '''</summary>
    '''<param name="codpriatt01">Initial value of the codpriatt01 property.</param>
    '''<param name="codpriatt02">Initial value of the codpriatt02 property.</param>
    Public Shared Function CreatetSFBDF14(ByVal codpriatt01 As String, ByVal codpriatt02 As String) As tSFBDF14
        Dim tSFBDF14 As New tSFBDF14()
        tSFBDF14.codpriatt01 = codpriatt01
        tSFBDF14.codpriatt02 = codpriatt02
        Return tSFBDF14
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property codpriatt01() As String
        Get
            Return _codpriatt01
        End Get
        Set(ByVal value As String)
            If _codpriatt01 <> value Then
                ReportPropertyChanging("codpriatt01")
                _codpriatt01 = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codpriatt01")
            End If
        End Set
    End Property
    Private _codpriatt01 As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property codpriatt02() As String
        Get
            Return _codpriatt02
        End Get
        Set(ByVal value As String)
            If _codpriatt02 <> value Then
                ReportPropertyChanging("codpriatt02")
                _codpriatt02 = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codpriatt02")
            End If
        End Set
    End Property
    Private _codpriatt02 As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("data_agg")
            _data_agg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property interazione() As String
        Get
            Return _interazione
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("interazione")
            _interazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("interazione")
        End Set
    End Property
    Private _interazione As String

    #End Region

End Class
