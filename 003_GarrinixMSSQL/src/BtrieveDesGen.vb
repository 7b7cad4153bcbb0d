Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No Metadoc comments available for tr_esa.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tr_esa")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tr_esa
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new tr_esa object.
    '''</summary>
    '''<param name="tipo">Initial value of tipo.</param>
    '''<param name="codiceEnte">Initial value of codiceEnte.</param>
    '''<param name="codiceGarrinix">Initial value of codiceGarrinix.</param>
    '''<param name="capoGruppo">Initial value of capoGruppo.</param>
    Public Shared Function Createtr_esa(tipo As String, codiceEnte As String, codiceGarrinix As String, capoGruppo As String) As tr_esa
        ' tr_esa is identified only by the four key values together: tipo, codiceEnte,
        ' codiceGarrinix and capoGruppo. The factory sets just these. Filler is left as
        ' Nothing. IsReference:=True on the class makes the data contract serializer keep
        ' object identity, so an instance referenced twice is written once.
        Dim tr_esa As New tr_esa()
        ' Createtr_esa("A", "", "B", "C") leaves codiceEnte as Nothing and raises no error.
        ' The setter sees "" as equal to the initial Nothing and skips its body.
        tr_esa.tipo = tipo
        tr_esa.codiceEnte = codiceEnte
        tr_esa.codiceGarrinix = codiceGarrinix
        tr_esa.capoGruppo = capoGruppo
        Return tr_esa
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for tipo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set
            ' This guard matters because tipo is a key property. Once the entity is tracked,
            ' reporting a change to a key member makes Entity Framework throw. Assigning the
            ' value it already holds therefore has to stay silent. VB string comparison treats
            ' Nothing and "" as equal. So on a fresh object, both Nothing and "" skip the
            ' body, and the field stays Nothing.
            If _tipo <> Value Then
                ' ReportPropertyChanging has to run before the field changes so the change
                ' tracker can record the original value. The string is looked up by name in
                ' the model metadata, so it must match the property name exactly.
                ReportPropertyChanging("tipo")
                ' With False, SetValidValue throws a ConstraintException on Nothing. Only
                ' values that get past the guard above reach it, so a Nothing passed to a
                ' fresh object is never checked here.
                _tipo = StructuralObject.SetValidValue(Value, False)
                ' ReportPropertyChanged comes after the assignment so change-notification
                ' listeners read the new value.
                ReportPropertyChanged("tipo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until a value other than Nothing or "" is assigned. The setter compares
    ''' against it.
    ''' </summary>
    Private _tipo As String

    '''<summary>
    ''' No Metadoc comments available for codiceEnte.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codiceEnte() As String
        Get
            Return _codiceEnte
        End Get
        Set
            ' Key property of tr_esa. The same rules apply as for tipo: the guard suppresses
            ' repeated assignments, and Nothing or "" on a fresh object leaves the field
            ' Nothing.
            If _codiceEnte <> Value Then
                ReportPropertyChanging("codiceEnte")
                _codiceEnte = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("codiceEnte")
            End If
        End Set
    End Property
    Private _codiceEnte As String

    '''<summary>
    ''' No Metadoc comments available for codiceGarrinix.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codiceGarrinix() As String
        Get
            Return _codiceGarrinix
        End Get
        Set
            ' Key property of tr_esa. Changing it on a tracked entity throws, so only repeated
            ' assignments of the current value are allowed.
            If _codiceGarrinix <> Value Then
                ReportPropertyChanging("codiceGarrinix")
                _codiceGarrinix = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("codiceGarrinix")
            End If
        End Set
    End Property
    Private _codiceGarrinix As String

    '''<summary>
    ''' No Metadoc comments available for capoGruppo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property capoGruppo() As String
        Get
            Return _capoGruppo
        End Get
        Set
            ' Last of the four tr_esa key parts. The same guard and empty-value behaviour
            ' apply as for tipo.
            If _capoGruppo <> Value Then
                ReportPropertyChanging("capoGruppo")
                _capoGruppo = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("capoGruppo")
            End If
        End Set
    End Property
    Private _capoGruppo As String

    '''<summary>
    ''' No Metadoc comments available for Filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set
            ' Filler has no equality guard because it is not a key. Assigning its current
            ' value still reports a change.
            ReportPropertyChanging("Filler")
            ' True allows Nothing, so no exception is raised for a missing value.
            _Filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

    #End Region

End Class

'''<summary>
''' No Metadoc comments available for tSFBDF16.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tSFBDF16")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class tSFBDF16
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new tSFBDF16 object.
    '''</summary>
    '''<param name="codATC">Initial value of codATC.</param>
    '''<param name="codEs">Initial value of codEs.</param>
    Public Shared Function CreatetSFBDF16(codATC As String, codEs As String) As tSFBDF16
        ' tSFBDF16 is keyed by codATC together with codEs. The same codATC can appear in
        ' several rows with different codEs values. data_agg, utente and filler are optional
        ' and start as Nothing.
        Dim tSFBDF16 As New tSFBDF16()
        tSFBDF16.codATC = codATC
        tSFBDF16.codEs = codEs
        Return tSFBDF16
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for codATC.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codATC() As String
        Get
            Return _codATC
        End Get
        Set
            ' Key property: reporting a change on a tracked entity throws. The guard keeps a
            ' repeated assignment of the same value silent.
            If _codATC <> Value Then
                ReportPropertyChanging("codATC")
                _codATC = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("codATC")
            End If
        End Set
    End Property
    Private _codATC As String

    '''<summary>
    ''' No Metadoc comments available for codEs.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codEs() As String
        Get
            Return _codEs
        End Get
        Set
            ' Second key part of tSFBDF16. The guard suppresses repeated assignments; a
            ' different value on a tracked entity throws.
            If _codEs <> Value Then
                ReportPropertyChanging("codEs")
                _codEs = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("codEs")
            End If
        End Set
    End Property
    Private _codEs As String

    '''<summary>
    ''' No Metadoc comments available for data_agg.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property data_agg() As Nullable(Of Integer)
        Get
            Return _data_agg
        End Get
        Set
            ReportPropertyChanging("data_agg")
            ' This overload takes a Nullable(Of Integer) and passes it through unchanged,
            ' Nothing included. There is no nullability check.
            _data_agg = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Nullable(Of Integer)

    '''<summary>
    ''' No Metadoc comments available for utente.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property utente() As String
        Get
            Return _utente
        End Get
        Set
            ReportPropertyChanging("utente")
            _utente = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("utente")
        End Set
    End Property
    Private _utente As String

    '''<summary>
    ''' No Metadoc comments available for filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
''' No Metadoc comments available for utRemoti.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="utRemoti")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class utRemoti
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new utRemoti object.
    '''</summary>
    '''<param name="uteRem_Psw">Initial value of uteRem_Psw.</param>
    Public Shared Function CreateutRemoti(uteRem_Psw As String) As utRemoti
        ' utRemoti has uteRem_Psw as its only key. No two entities in one context can share
        ' that value. Every other property is optional and starts as Nothing.
        Dim utRemoti As New utRemoti()
        utRemoti.uteRem_Psw = uteRem_Psw
        Return utRemoti
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for uteRem_Psw.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property uteRem_Psw() As String
        Get
            Return _uteRem_Psw
        End Get
        Set
            ' uteRem_Psw is the whole identity of the entity, so it cannot change once
            ' tracked. The guard lets the same value be assigned again without an error.
            If _uteRem_Psw <> Value Then
                ReportPropertyChanging("uteRem_Psw")
                ' False rejects Nothing with a ConstraintException, but only when the
                ' comparison above found a difference.
                _uteRem_Psw = StructuralObject.SetValidValue(Value, False)
                ReportPropertyChanged("uteRem_Psw")
            End If
        End Set
    End Property
    Private _uteRem_Psw As String

    '''<summary>
    ''' No Metadoc comments available for uteRem_Des.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteRem_Des() As String
        Get
            Return _uteRem_Des
        End Get
        Set
            ReportPropertyChanging("uteRem_Des")
            ' Non-key string properties accept Nothing. Every assignment reports a change,
            ' even one with the current value.
            _uteRem_Des = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteRem_Des")
        End Set
    End Property
    Private _uteRem_Des As String

    '''<summary>
    ''' No Metadoc comments available for uteRem_Nic.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteRem_Nic() As String
        Get
            Return _uteRem_Nic
        End Get
        Set
            ReportPropertyChanging("uteRem_Nic")
            _uteRem_Nic = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteRem_Nic")
        End Set
    End Property
    Private _uteRem_Nic As String

    '''<summary>
    ''' No Metadoc comments available for uteRem_Geo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteRem_Geo() As String
        Get
            Return _uteRem_Geo
        End Get
        Set
            ReportPropertyChanging("uteRem_Geo")
            _uteRem_Geo = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteRem_Geo")
        End Set
    End Property
    Private _uteRem_Geo As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_DC.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_DC() As String
        Get
            Return _uteAut_DC
        End Get
        Set
            ReportPropertyChanging("uteAut_DC")
            _uteAut_DC = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_DC")
        End Set
    End Property
    Private _uteAut_DC As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_DP.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_DP() As String
        Get
            Return _uteAut_DP
        End Get
        Set
            ReportPropertyChanging("uteAut_DP")
            _uteAut_DP = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_DP")
        End Set
    End Property
    Private _uteAut_DP As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_CR.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_CR() As String
        Get
            Return _uteAut_CR
        End Get
        Set
            ReportPropertyChanging("uteAut_CR")
            _uteAut_CR = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_CR")
        End Set
    End Property
    Private _uteAut_CR As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_MC.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_MC() As String
        Get
            Return _uteAut_MC
        End Get
        Set
            ReportPropertyChanging("uteAut_MC")
            _uteAut_MC = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_MC")
        End Set
    End Property
    Private _uteAut_MC As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_CC.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_CC() As String
        Get
            Return _uteAut_CC
        End Get
        Set
            ReportPropertyChanging("uteAut_CC")
            _uteAut_CC = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_CC")
        End Set
    End Property
    Private _uteAut_CC As String

    '''<summary>
    ''' No Metadoc comments available for uteCmp_Grp.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteCmp_Grp() As String
        Get
            Return _uteCmp_Grp
        End Get
        Set
            ReportPropertyChanging("uteCmp_Grp")
            _uteCmp_Grp = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteCmp_Grp")
        End Set
    End Property
    Private _uteCmp_Grp As String

    '''<summary>
    ''' No Metadoc comments available for uteCmp_Ord.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteCmp_Ord() As String
        Get
            Return _uteCmp_Ord
        End Get
        Set
            ReportPropertyChanging("uteCmp_Ord")
            _uteCmp_Ord = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteCmp_Ord")
        End Set
    End Property
    Private _uteCmp_Ord As String

    '''<summary>
    ''' No Metadoc comments available for uteAut_OF.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property uteAut_OF() As String
        Get
            Return _uteAut_OF
        End Get
        Set
            ReportPropertyChanging("uteAut_OF")
            _uteAut_OF = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("uteAut_OF")
        End Set
    End Property
    Private _uteAut_OF As String

    '''<summary>
    ''' No Metadoc comments available for utetpo_aut.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property utetpo_aut() As String
        Get
            Return _utetpo_aut
        End Get
        Set
            ReportPropertyChanging("utetpo_aut")
            _utetpo_aut = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("utetpo_aut")
        End Set
    End Property
    Private _utetpo_aut As String

    '''<summary>
    ''' No Metadoc comments available for filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
''' No Metadoc comments available for vaccinaz.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="vaccinaz")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class vaccinaz
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new vaccinaz object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="nprog">Initial value of nprog.</param>
    Public Shared Function Createvaccinaz(codcli As Integer, nprog As Integer) As vaccinaz
        ' vaccinaz is keyed by codcli plus nprog. Both are Integer, so a new object already
        ' holds 0 in each before the factory runs.
        Dim vaccinaz As New vaccinaz()
        ' Createvaccinaz(0, 5) assigns nothing to codcli. 0 equals the default, so the guard
        ' skips the change report and codcli stays 0 by default.
        vaccinaz.codcli = codcli
        vaccinaz.nprog = nprog
        Return vaccinaz
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for codcli.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set
            ' Key property: once the entity is tracked, only an assignment of the same value
            ' is allowed, and the guard makes that a no-op.
            If _codcli <> Value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    '''<summary>
    ''' No Metadoc comments available for nprog.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property nprog() As Integer
        Get
            Return _nprog
        End Get
        Set
            ' nprog is the second key part. Like codcli, it is compared against the default 0
            ' on a fresh object.
            If _nprog <> Value Then
                ReportPropertyChanging("nprog")
                _nprog = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("nprog")
            End If
        End Set
    End Property
    Private _nprog As Integer

    '''<summary>
    ''' No Metadoc comments available for dataVaccinaz.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dataVaccinaz() As Nullable(Of Double)
        Get
            Return _dataVaccinaz
        End Get
        Set
            ReportPropertyChanging("dataVaccinaz")
            ' dataVaccinaz is not part of the key and allows Nothing. It has no guard, so
            ' every assignment reports a change.
            _dataVaccinaz = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("dataVaccinaz")
        End Set
    End Property
    Private _dataVaccinaz As Nullable(Of Double)

    '''<summary>
    ''' No Metadoc comments available for codpat.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property codpat() As String
        Get
            Return _codpat
        End Get
        Set
            ReportPropertyChanging("codpat")
            _codpat = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("codpat")
        End Set
    End Property
    Private _codpat As String

    '''<summary>
    ''' No Metadoc comments available for patologia.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property patologia() As String
        Get
            Return _patologia
        End Get
        Set
            ReportPropertyChanging("patologia")
            _patologia = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("patologia")
        End Set
    End Property
    Private _patologia As String

    '''<summary>
    ''' No Metadoc comments available for lotto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property lotto() As String
        Get
            Return _lotto
        End Get
        Set
            ReportPropertyChanging("lotto")
            _lotto = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("lotto")
        End Set
    End Property
    Private _lotto As String

    '''<summary>
    ''' No Metadoc comments available for dittaProd.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property dittaProd() As String
        Get
            Return _dittaProd
        End Get
        Set
            ReportPropertyChanging("dittaProd")
            _dittaProd = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("dittaProd")
        End Set
    End Property
    Private _dittaProd As String

    '''<summary>
    ''' No Metadoc comments available for tipologia.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property tipologia() As String
        Get
            Return _tipologia
        End Get
        Set
            ReportPropertyChanging("tipologia")
            _tipologia = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("tipologia")
        End Set
    End Property
    Private _tipologia As String

    '''<summary>
    ''' No Metadoc comments available for datareg.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property datareg() As Nullable(Of Integer)
        Get
            Return _datareg
        End Get
        Set
            ReportPropertyChanging("datareg")
            ' datareg is an optional Integer. Nothing is stored as is.
            _datareg = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("datareg")
        End Set
    End Property
    Private _datareg As Nullable(Of Integer)

    '''<summary>
    ''' No Metadoc comments available for utente.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property utente() As String
        Get
            Return _utente
        End Get
        Set
            ReportPropertyChanging("utente")
            _utente = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("utente")
        End Set
    End Property
    Private _utente As String

    '''<summary>
    ''' No Metadoc comments available for filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    ''' No Metadoc comments available for comm.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property comm() As String
        Get
            Return _comm
        End Get
        Set
            ReportPropertyChanging("comm")
            _comm = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("comm")
        End Set
    End Property
    Private _comm As String

    #End Region

End Class

'''<summary>
''' No Metadoc comments available for vsdom1.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="vsdom1")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class vsdom1
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new vsdom1 object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="datsInizio">Initial value of datsInizio.</param>
    '''<param name="datafine">Initial value of datafine.</param>
    Public Shared Function Createvsdom1(codcli As Integer, datsInizio As Double, datafine As Double) As vsdom1
        ' vsdom1 is keyed by codcli, datsInizio and datafine together. Two rows for the same
        ' codcli must differ in at least one of the two Double values.
        Dim vsdom1 As New vsdom1()
        vsdom1.codcli = codcli
        vsdom1.datsInizio = datsInizio
        vsdom1.datafine = datafine
        Return vsdom1
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for codcli.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set
            ' Integer key part. Assigning 0 to a fresh object changes nothing, since 0 is
            ' already the default.
            If _codcli <> Value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    '''<summary>
    ''' No Metadoc comments available for datsInizio.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property datsInizio() As Double
        Get
            Return _datsInizio
        End Get
        Set
            ' Double keys are compared exactly. 1.0 and 0.9999999 count as different keys. NaN
            ' never equals itself, so assigning NaN always takes this branch and reports a
            ' change, which throws once the entity is tracked.
            If _datsInizio <> Value Then
                ReportPropertyChanging("datsInizio")
                _datsInizio = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("datsInizio")
            End If
        End Set
    End Property
    Private _datsInizio As Double

    '''<summary>
    ''' No Metadoc comments available for datafine.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property datafine() As Double
        Get
            Return _datafine
        End Get
        Set
            ' Same guard as datsInizio. Assigning the stored value again to a tracked entity
            ' does nothing instead of throwing.
            If _datafine <> Value Then
                ReportPropertyChanging("datafine")
                _datafine = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("datafine")
            End If
        End Set
    End Property
    Private _datafine As Double

    '''<summary>
    ''' No Metadoc comments available for codpat.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property codpat() As String
        Get
            Return _codpat
        End Get
        Set
            ReportPropertyChanging("codpat")
            _codpat = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("codpat")
        End Set
    End Property
    Private _codpat As String

    '''<summary>
    ''' No Metadoc comments available for autoriz.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property autoriz() As String
        Get
            Return _autoriz
        End Get
        Set
            ReportPropertyChanging("autoriz")
            _autoriz = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("autoriz")
        End Set
    End Property
    Private _autoriz As String

    '''<summary>
    ''' No Metadoc comments available for frequenza.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property frequenza() As String
        Get
            Return _frequenza
        End Get
        Set
            ReportPropertyChanging("frequenza")
            _frequenza = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("frequenza")
        End Set
    End Property
    Private _frequenza As String

    '''<summary>
    ''' No Metadoc comments available for tipo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set
            ' In vsdom1, tipo is an optional non-key string. Unlike tr_esa.tipo, it can be
            ' reassigned freely and accepts Nothing.
            ReportPropertyChanging("tipo")
            _tipo = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String

    '''<summary>
    ''' No Metadoc comments available for filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    #End Region

End Class

'''<summary>
''' No Metadoc comments available for vsdom2.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="vsdom2")> _
<Serializable(), _
 DataContractAttribute(IsReference:=True)> _
Public Class vsdom2
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new vsdom2 object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="datavs">Initial value of datavs.</param>
    '''<param name="prezzo">Initial value of prezzo.</param>
    Public Shared Function Createvsdom2(codcli As Integer, datavs As Double, prezzo As Integer) As vsdom2
        ' vsdom2 is keyed by codcli, datavs and prezzo. Rows for the same codcli and datavs
        ' are told apart by prezzo alone.
        Dim vsdom2 As New vsdom2()
        vsdom2.codcli = codcli
        vsdom2.datavs = datavs
        ' prezzo is set last, but key order here has no effect: each setter only compares its
        ' own field against the default 0 or 0.0.
        vsdom2.prezzo = prezzo
        Return vsdom2
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc comments available for codcli.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property codcli() As Integer
        Get
            Return _codcli
        End Get
        Set
            ' Integer key part of vsdom2. The guard applies as for the other key properties.
            If _codcli <> Value Then
                ReportPropertyChanging("codcli")
                _codcli = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer

    '''<summary>
    ''' No Metadoc comments available for datavs.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property datavs() As Double
        Get
            Return _datavs
        End Get
        Set
            ' Exact Double comparison, as in vsdom1. Assigning a value from another
            ' calculation that differs only in the last bits counts as a key change.
            If _datavs <> Value Then
                ReportPropertyChanging("datavs")
                _datavs = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("datavs")
            End If
        End Set
    End Property
    Private _datavs As Double

    '''<summary>
    ''' No Metadoc comments available for codpat.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property codpat() As String
        Get
            Return _codpat
        End Get
        Set
            ReportPropertyChanging("codpat")
            _codpat = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("codpat")
        End Set
    End Property
    Private _codpat As String

    '''<summary>
    ''' No Metadoc comments available for tipo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set
            ReportPropertyChanging("tipo")
            _tipo = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String

    '''<summary>
    ''' No Metadoc comments available for classe.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property classe() As String
        Get
            Return _classe
        End Get
        Set
            ReportPropertyChanging("classe")
            _classe = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("classe")
        End Set
    End Property
    Private _classe As String

    '''<summary>
    ''' No Metadoc comments available for prezzo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property prezzo() As Integer
        Get
            Return _prezzo
        End Get
        Set
            ' prezzo is part of the key. Changing it on a tracked entity throws, like any
            ' other key property, so a different prezzo means a different entity.
            If _prezzo <> Value Then
                ReportPropertyChanging("prezzo")
                ' This Integer overload has no nullability check, because an Integer cannot be
                ' Nothing.
                _prezzo = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("prezzo")
            End If
        End Set
    End Property
    Private _prezzo As Integer

    '''<summary>
    ''' No Metadoc comments available for cValuta.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set
            ' cValuta is optional and independent of the key. Nothing is allowed.
            ReportPropertyChanging("cValuta")
            _cValuta = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    '''<summary>
    ''' No Metadoc comments available for filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

    '''<summary>
    ''' No Metadoc comments available for commento.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property commento() As String
        Get
            Return _commento
        End Get
        Set
            ' commento has no guard. Reassigning the same text still reports a change.
            ReportPropertyChanging("commento")
            _commento = StructuralObject.SetValidValue(Value, True)
            ReportPropertyChanged("commento")
        End Set
    End Property
    Private _commento As String

    #End Region
End Class
