' Maps an Entity Framework entity whose key is the combination of codcli, data and apparato, plus
' two optional strings, filler and commento. Createesob fills all three key parts through their
' setters. Each key setter reports a change only when the value differs, while the string setters
' always report.
Imports System
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The lowercase entity name esob must match the conceptual model's spelling exactly for EF to pair
''' the class with its metadata.
''' </summary>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="esob")>
Public Class esob
    Inherits EntityObject
    '''<summary>
    '''Create a new esob object.
    '''</summary>
    '''<param name="codcli">Initial value of the codcli property.</param>
    '''<param name="data">Initial value of the data property.</param>
    '''<param name="apparato">Initial value of the apparato property.</param>
    Public Shared Function Createesob(codcli As Integer, data As Double, apparato As Short) As esob
        Dim newEsob As New esob()
        ' The key is composite, so all three parts are assigned. A value equal to a field's
        ' default (0) skips that setter's notifications, which has no effect on a new, detached
        ' instance.
        newEsob.codcli = codcli
        newEsob.data = data
        newEsob.apparato = apparato
        Return newEsob
    End Function

    Dim _codcli As Integer
    ''' <summary>
    ''' codcli, data and apparato together form the key: rows may share any one or two of them but
    ''' not all three.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set(value As Integer)
            If _codcli <> value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property

    Dim _data As Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property data() As Double
        Get
            Return _data
        End Get
        Set(value As Double)
            ' For Double, NaN <> NaN is True, so assigning NaN always passes this guard, while any
            ' other repeated value is skipped.
            If _data <> value Then
                ReportPropertyChanging("data")
                _data = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("data")
            End If
        End Set
    End Property

    Dim _apparato As Short
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property apparato() As Short
        Get
            Return _apparato
        End Get
        Set(value As Short)
            If _apparato <> value Then
                ReportPropertyChanging("apparato")
                _apparato = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("apparato")
            End If
        End Set
    End Property

    Dim _filler As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property filler() As [String]
        Get
            Return _filler
        End Get
        Set(value As [String])
            ' filler and commento have no guard and accept Nothing, because SetValidValue is
            ' called with True.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property

    Dim _commento As [String]
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property commento() As [String]
        Get
            Return _commento
        End Get
        Set(value As [String])
            ReportPropertyChanging("commento")
            _commento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("commento")
        End Set
    End Property
End Class
