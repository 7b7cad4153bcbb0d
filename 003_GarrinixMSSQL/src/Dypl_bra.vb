'''<Summary>
''' Tabella Codici breve per Diario Pazienti
'''</Summary>
<Global.System.Serializable(), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_bra")> _
Public Class dypl_bra
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new dypl_bra object.
    '''</summary>
    '''<param name="scodice">Initial value of the scodice property.</param>
    Public Shared Function Createdypl_bra(scodice As String) As dypl_bra
        ' Returns a detached entity with only the key set; sdescriz and sfiller stay Nothing.
        Dim dypl_bra As New dypl_bra()
        ' Goes through the setter, so a Nothing key hits the guard below rather than the field
        ' directly.
        dypl_bra.scodice = scodice
        Return dypl_bra
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<Summary>
    ''' Codice Tabella db 21 + Codice
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property scodice() As String
        Get
            Return Me._scodice
        End Get
        Set(value As String)
            ' VB's string <> treats Nothing and the empty string as equal, so on a fresh object
            ' assigning either skips the block and the key stays Nothing.
            If Me._scodice <> value Then
                Me.ReportPropertyChanging("scodice")
                ' False makes SetValidValue throw a ConstraintException for Nothing, but only when
                ' the guard above lets the call through.
                Me._scodice = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("scodice")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Per its doc comment, the key combines a table number and a code, so several lookup tables
    ''' share this entity.
    ''' </summary>
    Private _scodice As String

    '''<Summary>
    ''' Descrizione
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property sdescriz() As String
        Get
            Return Me._sdescriz
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("sdescriz")
            ' Description may be Nothing and is reported as changed even when the same text is
            ' reassigned.
            Me._sdescriz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sdescriz")
        End Set
    End Property
    Private _sdescriz As String

    '''<Summary>
    ''' Filler
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property sfiller() As String
        Get
            Return Me._sfiller
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("sfiller")
            ' The filler is stored and tracked like any other column.
            Me._sfiller = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sfiller")
        End Set
    End Property
    Private _sfiller As String

    #End Region

End Class
