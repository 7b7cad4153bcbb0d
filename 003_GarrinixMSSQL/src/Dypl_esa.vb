'''<Summary>
''' Tabella degli esami svolti e degli esami di laboratorio associati a Diario Pazienti
'''</Summary>
<Global.System.Serializable(), _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_esa"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class dypl_esa
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new dypl_esa object.
    '''</summary>
    '''<param name="protocollo">Initial value of the protocollo property.</param>
    '''<param name="esame">Initial value of the esame property.</param>
    Public Shared Function Createdypl_esa(protocollo As String, esame As String) As dypl_esa
        ' The key is protocollo plus esame, and tipo is outside the key. The same exam code
        ' therefore cannot be stored once as E and once as L for the same visit.
        Dim dypl_esa As New dypl_esa()
        dypl_esa.protocollo = protocollo
        dypl_esa.esame = esame
        Return dypl_esa
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<Summary>
    ''' Protocollo della visita in DYPL_TER
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property protocollo() As String
        Get
            Return Me._protocollo
        End Get
        Set(value As String)
            If Me._protocollo <> value Then
                Me.ReportPropertyChanging("protocollo")
                ' False rejects Nothing with a ConstraintException. The visit is linked only by
                ' this string, with no navigation property, so a protocollo with no matching visit
                ' is accepted.
                Me._protocollo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("protocollo")
            End If
        End Set
    End Property
    Private _protocollo As String

    '''<Summary>
    ''' tipo campo: -  E  = Esame   -  L = Laboratorio
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipo")
            ' Any string or Nothing is accepted. Nothing here restricts tipo to E or L, so readers
            ' must handle other values.
            Me._tipo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String

    '''<Summary>
    ''' Codice dell'esame svolto o codice esame lab. (Codice tabella db 1 + codice esame)
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property esame() As String
        Get
            Return Me._esame
        End Get
        Set(value As String)
            ' Nothing and "" compare equal in VB. On a new object, assigning "" leaves esame as
            ' Nothing and reports no change.
            If Me._esame <> value Then
                Me.ReportPropertyChanging("esame")
                Me._esame = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("esame")
            End If
        End Set
    End Property
    Private _esame As String

    '''<Summary>
    ''' Filler - determina un record di esame di laboratorio anziché un curante
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    #End Region

End Class
