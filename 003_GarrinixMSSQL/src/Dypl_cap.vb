'''<Summary>
''' Commenti allegati a Patologia - Chirurgia
'''</Summary>
<Global.System.Serializable(), _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_cap"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class dypl_cap
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new dypl_cap object.
    '''</summary>
    '''<param name="lcodcli">Initial value of the lcodcli property.</param>
    '''<param name="lcodvis">Initial value of the lcodvis property.</param>
    '''<param name="ctpocomm">Initial value of the ctpocomm property.</param>
    Public Shared Function Createdypl_cap(lcodcli As Integer, lcodvis As Integer, ctpocomm As String) As dypl_cap
        ' Sets all three key parts, which together identify one comment; any two of them alone do
        ' not.
        Dim dypl_cap As New dypl_cap()
        ' Assigned through the setter, so a value of 0 matches the field default and raises no
        ' notification.
        dypl_cap.lcodcli = lcodcli
        dypl_cap.lcodvis = lcodvis
        ' An empty string or Nothing on a fresh object is skipped by the setter's guard, leaving
        ' the field Nothing.
        dypl_cap.ctpocomm = ctpocomm
        ' The returned entity belongs to no context; filler and commento remain Nothing.
        Return dypl_cap
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<Summary>
    ''' Collegamento Anagrafica
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property lcodcli() As Integer
        Get
            Return Me._lcodcli
        End Get
        Set(value As Integer)
            ' Key parts change only when the value differs, so reassigning the same number never
            ' reaches the change tracker.
            If Me._lcodcli <> value Then
                Me.ReportPropertyChanging("lcodcli")
                Me._lcodcli = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    Private _lcodcli As Integer

    '''<Summary>
    ''' Progressivo alfanumerico CommentoPatologia
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property lcodvis() As Integer
        Get
            Return Me._lcodvis
        End Get
        Set(value As Integer)
            ' Same guard as lcodcli; because this is an Integer key, 0 and unset look identical.
            If Me._lcodvis <> value Then
                Me.ReportPropertyChanging("lcodvis")
                Me._lcodvis = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("lcodvis")
            End If
        End Set
    End Property
    Private _lcodvis As Integer

    '''<Summary>
    ''' Progressivo alfanumerico CommentoPatologia
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ctpocomm() As String
        Get
            Return Me._ctpocomm
        End Get
        Set(value As String)
            ' Under VB string comparison, Nothing and the empty string count as equal here, so
            ' switching between them reports nothing.
            If Me._ctpocomm <> value Then
                Me.ReportPropertyChanging("ctpocomm")
                ' With False, Nothing throws a ConstraintException, but only once the guard above
                ' detects a difference.
                Me._ctpocomm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("ctpocomm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The third key part; any string, including one with trailing spaces, is taken as a distinct
    ''' key value.
    ''' </summary>
    Private _ctpocomm As String

    '''<Summary>
    ''' Filler
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            ' No equality guard, so reassigning the same filler still marks the entity modified.
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<Summary>
    ''' Commento
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property commento() As String
        Get
            Return Me._commento
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("commento")
            ' Comment text may be Nothing; nothing here checks its length.
            Me._commento = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("commento")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until set, even after the entity is created through the factory.
    ''' </summary>
    Private _commento As String
    #End Region

End Class
