'''<Summary>
''' Diario Pazienti - Anagrafica
'''</Summary>
<Global.System.Serializable(), _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="dypl_ana"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class dypl_ana
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new dypl_ana object.
    '''</summary>
    '''<param name="lcodcli">Initial value of the lcodcli property.</param>
    Public Shared Function Createdypl_ana(lcodcli As Integer) As dypl_ana
        ' Builds a detached entity with only the key set, leaving every other property Nothing.
        ' With Createdypl_ana(0) the setter's inequality check finds the default 0 already in
        ' place, so no change is reported and the key stays 0.
        Dim dypl_ana As New dypl_ana()
        ' The key is assigned through the property rather than the field, so it passes through
        ' SetValidValue and change reporting like any other assignment.
        dypl_ana.lcodcli = lcodcli
        ' The object belongs to no context yet; it is only tracked and inserted once a caller adds
        ' it to one.
        Return dypl_ana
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
            ' Plain read of the backing field; reading has no effect on change tracking.
            Return Me._lcodcli
        End Get
        Set(value As Integer)
            ' Only a different value reaches the tracker. Reassigning the same key is then a
            ' no-op, so Entity Framework never sees a key modification on a tracked entity, which
            ' it refuses to accept.
            If Me._lcodcli <> value Then
                ' Changing must come before the field is written, because Entity Framework records
                ' the original value at this point; writing first would make the new value look
                ' like the original.
                Me.ReportPropertyChanging("lcodcli")
                ' For a non-nullable Integer there is nothing to validate, so SetValidValue
                ' returns the value unchanged.
                Me._lcodcli = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                ' Reported after the write, so the entity is marked modified and PropertyChanged
                ' listeners read the new value.
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 until set, so an unset key cannot be told apart from a real key of 0.
    ''' </summary>
    Private _lcodcli As Integer

    '''<Summary>
    ''' Anagrafica gestita ? S / N (Default: N)
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property gestito() As String
        Get
            ' Can return Nothing, since the column is declared nullable and no default is applied.
            Return Me._gestito
        End Get
        Set(value As String)
            ' Unlike the key setter there is no equality guard: assigning the same value still
            ' reports a change and marks the property modified.
            Me.ReportPropertyChanging("gestito")
            ' The True argument lets Nothing through; the same call with False throws a
            ' ConstraintException for Nothing.
            Me._gestito = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("gestito")
        End Set
    End Property
    ''' <summary>
    ''' Nothing here limits the value to S or N, and a new object holds Nothing, not N, until a
    ''' value is assigned.
    ''' </summary>
    Private _gestito As String

    '''<Summary>
    ''' Consenso dei dati
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property conddati() As String
        Get
            ' Returns whatever text was stored, or Nothing if the field was never set.
            Return Me._conddati
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("conddati")
            ' Stored as free text with no check; it is not tied to dtconsenso in any way.
            Me._conddati = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("conddati")
        End Set
    End Property
    Private _conddati As String

    '''<Summary>
    ''' Data della prima anamnesi
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datapresa() As Global.System.Nullable(Of Integer)
        Get
            ' HasValue is False until a value is assigned or loaded from a non-null column.
            Return Me._datapresa
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("datapresa")
            ' For a Nullable the call passes the value through, including Nothing, which clears
            ' the date.
            Me._datapresa = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datapresa")
        End Set
    End Property
    ''' <summary>
    ''' The date is kept as a plain Integer. Nothing here converts it to DateTime or checks its
    ''' range, so any Integer, including negative ones, is accepted.
    ''' </summary>
    Private _datapresa As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Protocollo per gestione prima anamnesi
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property protocollo() As String
        Get
            ' May be Nothing; this entity does no lookup or validation on the protocol text.
            Return Me._protocollo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("protocollo")
            ' Any string, including Nothing, is stored as given.
            Me._protocollo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("protocollo")
        End Set
    End Property
    Private _protocollo As String

    '''<Summary>
    ''' Data del consenso dei dati
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property dtconsenso() As Global.System.Nullable(Of Integer)
        Get
            Return Me._dtconsenso
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("dtconsenso")
            ' Setting this date does not touch conddati, and clearing conddati does not clear it.
            Me._dtconsenso = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dtconsenso")
        End Set
    End Property
    ''' <summary>
    ''' Same Integer date storage as datapresa, with no conversion applied.
    ''' </summary>
    Private _dtconsenso As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Anno di esordio
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property annoesordio() As Global.System.Nullable(Of Short)
        Get
            ' Short holds -32768 to 32767, so a year must fit that range before it reaches this
            ' property.
            Return Me._annoesordio
        End Get
        Set(value As Global.System.Nullable(Of Short))
            Me.ReportPropertyChanging("annoesordio")
            ' No check ties the year to datapresa or any other date field.
            Me._annoesordio = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("annoesordio")
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned; no current-year default is applied.
    ''' </summary>
    Private _annoesordio As Global.System.Nullable(Of Short)

    '''<Summary>
    ''' Ricerca nella tabella Breve sul codice 021_11
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property tipopaz() As String
        Get
            Return Me._tipopaz
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipopaz")
            ' The code is stored as raw text and is not checked against any dypl_bra row, so an
            ' unknown code is accepted.
            Me._tipopaz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipopaz")
        End Set
    End Property
    Private _tipopaz As String

    '''<Summary>
    ''' Ricerca nella tabella Breve sul codice 021_12
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property tipoassint() As String
        Get
            Return Me._tipoassint
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipoassint")
            ' Like tipopaz, the stored string is not matched against dypl_bra.
            Me._tipoassint = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipoassint")
        End Set
    End Property
    Private _tipoassint As String

    '''<Summary>
    ''' Data inzio attivita'
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datainizioa() As Global.System.Nullable(Of Integer)
        Get
            Return Me._datainizioa
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("datainizioa")
            ' Accepts any Integer or Nothing; no ordering against datafineint is enforced.
            Me._datainizioa = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datainizioa")
        End Set
    End Property
    ''' <summary>
    ''' Integer date with the same unconverted storage as the other date fields.
    ''' </summary>
    Private _datainizioa As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Filler
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property filler01() As String
        Get
            Return Me._filler01
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler01")
            ' Filler is persisted like any other column, and assigning it still marks the entity
            ' modified.
            Me._filler01 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler01")
        End Set
    End Property
    Private _filler01 As String

    '''<Summary>
    ''' Ricerca nella tabella Breve di codice 021_2
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property tipodiabete() As String
        Get
            Return Me._tipodiabete
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipodiabete")
            ' The diabetes type code is kept verbatim; an invalid code only shows up wherever the
            ' lookup is performed.
            Me._tipodiabete = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipodiabete")
        End Set
    End Property
    Private _tipodiabete As String

    '''<Summary>
    ''' Ricerca nella tabella Breve di codice 021_9
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property insulino() As String
        Get
            Return Me._insulino
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("insulino")
            ' Nullable text; the insulin code is not validated.
            Me._insulino = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("insulino")
        End Set
    End Property
    Private _insulino As String

    '''<Summary>
    ''' Ricerca nella tabella Breve di codice 021_10
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property tipomobilit() As String
        Get
            Return Me._tipomobilit
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("tipomobilit")
            ' Any string is accepted as the mobility code.
            Me._tipomobilit = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("tipomobilit")
        End Set
    End Property
    Private _tipomobilit As String

    '''<Summary>
    ''' Ricerca nella tabella Breve di codice 021_7
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property trattamento() As String
        Get
            Return Me._trattamento
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("trattamento")
            ' Treatment code stored without lookup; changing it leaves datainiziot untouched.
            Me._trattamento = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("trattamento")
        End Set
    End Property
    Private _trattamento As String

    '''<Summary>
    ''' Data inizio trattamento
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datainiziot() As Global.System.Nullable(Of Integer)
        Get
            Return Me._datainiziot
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("datainiziot")
            ' No check against datainizioa, so a treatment start before or after activity start is
            ' accepted equally.
            Me._datainiziot = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datainiziot")
        End Set
    End Property
    Private _datainiziot As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Filler
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property filler02() As String
        Get
            Return Me._filler02
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler02")
            ' Stored and tracked like filler01.
            Me._filler02 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler02")
        End Set
    End Property
    Private _filler02 As String

    '''<Summary>
    ''' Paziente fumatore ? S / N
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property funosino() As String
        Get
            Return Me._funosino
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("funosino")
            ' Independent of fumonro, fumoini and fumofin: setting N here does not clear the count
            ' or the dates.
            Me._funosino = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("funosino")
        End Set
    End Property
    Private _funosino As String

    '''<Summary>
    ''' Numero di sigarette fumate in un giorno
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property fumonro() As Global.System.Nullable(Of Short)
        Get
            Return Me._fumonro
        End Get
        Set(value As Global.System.Nullable(Of Short))
            Me.ReportPropertyChanging("fumonro")
            ' Converting a count above 32767 into this Short raises an OverflowException in the
            ' caller under VB's default overflow checking, before this setter runs.
            Me._fumonro = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("fumonro")
        End Set
    End Property
    Private _fumonro As Global.System.Nullable(Of Short)

    '''<Summary>
    ''' Data inizio fumo
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property fumoini() As Global.System.Nullable(Of Integer)
        Get
            Return Me._fumoini
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("fumoini")
            ' No ordering is enforced, so a start date later than fumofin is stored as given.
            Me._fumoini = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("fumoini")
        End Set
    End Property
    Private _fumoini As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Data fine fumo
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property fumofin() As Global.System.Nullable(Of Integer)
        Get
            Return Me._fumofin
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("fumofin")
            ' Nothing means no end date is recorded; Nothing checks it against fumoini.
            Me._fumofin = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("fumofin")
        End Set
    End Property
    Private _fumofin As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Paziente si alcool ? S / N
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property alcoolsino() As String
        Get
            Return Me._alcoolsino
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("alcoolsino")
            ' Independent of alcoolnro and alcoolfin; N here does not clear either.
            Me._alcoolsino = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alcoolsino")
        End Set
    End Property
    Private _alcoolsino As String

    '''<Summary>
    ''' Numero bevute in un giorno
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property alcoolnro() As Global.System.Nullable(Of Short)
        Get
            Return Me._alcoolnro
        End Get
        Set(value As Global.System.Nullable(Of Short))
            Me.ReportPropertyChanging("alcoolnro")
            ' Same Short range as fumonro; negative counts are not rejected.
            Me._alcoolnro = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("alcoolnro")
        End Set
    End Property
    Private _alcoolnro As Global.System.Nullable(Of Short)

    '''<Summary>
    ''' Data fine consumo alcolici
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property alcoolfin() As Global.System.Nullable(Of Integer)
        Get
            Return Me._alcoolfin
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("alcoolfin")
            ' Only an end date exists for alcohol; there is no paired start field to compare it
            ' with.
            Me._alcoolfin = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("alcoolfin")
        End Set
    End Property
    Private _alcoolfin As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Ricerca nella tabella Breve di codice 021_8
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property alimentaz() As String
        Get
            Return Me._alimentaz
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("alimentaz")
            ' Diet code stored as text without validation.
            Me._alimentaz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alimentaz")
        End Set
    End Property
    Private _alimentaz As String

    '''<Summary>
    ''' Valore dell'auto controllo della glicemia
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property acglicemia() As String
        Get
            Return Me._acglicemia
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("acglicemia")
            ' Kept as a String, so non-numeric text is stored; nothing here parses or range-checks
            ' it.
            Me._acglicemia = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("acglicemia")
        End Set
    End Property
    Private _acglicemia As String

    '''<Summary>
    ''' Valore auto controllo della Pressione arteriosa (sistolica / diastolica)
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property acpressione() As String
        Get
            Return Me._acpressione
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("acpressione")
            ' Both readings share one string; nothing here splits or validates them, so a value
            ' such as 130/85 is stored exactly as typed.
            Me._acpressione = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("acpressione")
        End Set
    End Property
    Private _acpressione As String

    '''<Summary>
    ''' Effettuata educazione sanitaria ? S / N
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property edusanit() As String
        Get
            Return Me._edusanit
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("edusanit")
            ' Any string is accepted; S and N are not enforced.
            Me._edusanit = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("edusanit")
        End Set
    End Property
    Private _edusanit As String

    '''<Summary>
    ''' Data fine internamente cura paziente
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property datafineint() As Global.System.Nullable(Of Integer)
        Get
            Return Me._datafineint
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("datafineint")
            ' Integer date, not compared with datapresa or any start date.
            Me._datafineint = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datafineint")
        End Set
    End Property
    Private _datafineint As Global.System.Nullable(Of Integer)

    '''<Summary>
    ''' Filler
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property filler03() As String
        Get
            Return Me._filler03
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("filler03")
            ' Stored and tracked like the other fillers.
            Me._filler03 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("filler03")
        End Set
    End Property
    Private _filler03 As String

    '''<Summary>
    ''' Note
    '''</Summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("note")
            ' Free text of any length accepted here; any length limit comes from the database
            ' column, not this setter.
            Me._note = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As String
    #End Region

End Class
