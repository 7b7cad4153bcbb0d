' Defines an Entity Framework entity, in the ModelCatalogo model, that holds one catalogue entry
' keyed by CodiceCUP, along with descriptions, regional codes, validity dates, age and sex limits
' and an amount. Each mapped property stores its value in a private field. Its setter runs the
' same pipeline in this order: a partial "Changing" hook, ReportPropertyChanging,
' StructuralObject.SetValidValue, ReportPropertyChanged, and a partial "Changed" hook. Through
' this pipeline the ObjectContext sees every edit. The class is also marked for DataContract
' serialization with reference tracking, and it is exposed to COM under the three GUID constants.
' Two extra text properties at the end sit outside the entity model.
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="NomenclatoreCUP")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
<Global.System.Serializable()> _
<ComClass(NomenclatoreCUP.ClassId, NomenclatoreCUP.InterfaceId, NomenclatoreCUP.EventsId)> _
Partial Public Class NomenclatoreCUP
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Metodo Factory per la creazione di un nuovo oggetto NomenclatoreCUP.
    '''</summary>
    '''<param name="codiceCUP">Valore iniziale della proprietà CodiceCUP.</param>
    '''<param name="valore">Valore iniziale della proprietà Valore.</param>
    '''<param name="brancaID">Valore iniziale della proprietà BrancaID.</param>
    '''<param name="importo">Valore iniziale della proprietà Importo.</param>
    Public Shared Function CreateNomenclatoreCUP(ByVal codiceCUP As String, ByVal valore As Short, ByVal brancaID As Short, ByVal importo As Double) As NomenclatoreCUP
        ' The factory fills only the four properties mapped as non-nullable (CodiceCUP, Valore,
        ' BrancaID, Importo), so a new entity can be added to a context without further setup.
        ' Passing Nothing for codiceCUP fails inside the CodiceCUP setter, because that property
        ' is mapped with IsNullable False.
        Dim nomenclatore As New NomenclatoreCUP()
        nomenclatore.CodiceCUP = codiceCUP
        nomenclatore.Valore = valore
        nomenclatore.BrancaID = brancaID
        nomenclatore.Importo = importo
        Return nomenclatore
    End Function

#End Region

#Region "Proprietà scalari semplici"

    ''' <summary>
    ''' The attribute marks the property as a mapped column that is not part of the key and may hold
    ''' Nothing. It matches the True argument passed to SetValidValue in the setter.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property codNaz() As String
        Get
            Return Me._codNaz
        End Get
        Set(ByVal value As String)
            ' The hooks and notifications run even when the new value equals the current one. Only
            ' CodiceCUP skips an unchanged assignment.
            Me.OnCodNazChanging(value)
            ' ReportPropertyChanging must come before the field is written and
            ' ReportPropertyChanged after it, so that change tracking records the edit around the
            ' actual write.
            Me.ReportPropertyChanging("codNaz")
            ' With the flag True, SetValidValue accepts Nothing. A non-nullable string property
            ' passes False instead, and then a null value is rejected before it reaches the field.
            Me._codNaz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codNaz")
            Me.OnCodNazChanged()
        End Set
    End Property
    ''' <summary>
    ''' This backing field is read directly by the getter. Writing it without going through the
    ''' setter bypasses change reporting, so the context would not persist the edit.
    ''' </summary>
    Private _codNaz As String
    Partial Private Sub OnCodNazChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodNazChanged()
    End Sub

    ''' <summary>
    ''' CodiceCUP is the entity key (EntityKeyProperty True) and is mapped as non-nullable. Lookups,
    ''' attachment and identity resolution in the context all depend on this value.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodiceCUP() As String
        Get
            Return Me._CodiceCUP
        End Get
        Set(ByVal value As String)
            ' The setter proceeds only when the value really changes, so reassigning the current
            ' key produces no hooks and no change notification. The comparison uses the Visual
            ' Basic string operator <>, not reference equality.
            If Me._CodiceCUP <> value Then
                Me.OnCodiceCUPChanging(value)
                Me.ReportPropertyChanging("CodiceCUP")
                ' The flag False makes SetValidValue throw on Nothing, so a key can never be set
                ' to null through this property.
                Me._CodiceCUP = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("CodiceCUP")
                Me.OnCodiceCUPChanged()
            End If
        End Set
    End Property
    Private _CodiceCUP As String
    Partial Private Sub OnCodiceCUPChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceCUPChanged()
    End Sub

    ''' <summary>
    ''' The description is optional, so the setter passes True to SetValidValue and accepts Nothing.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DescrizioneCUP() As String
        Get
            Return Me._DescrizioneCUP
        End Get
        Set(ByVal value As String)
            Me.OnDescrizioneCUPChanging(value)
            Me.ReportPropertyChanging("DescrizioneCUP")
            Me._DescrizioneCUP = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DescrizioneCUP")
            Me.OnDescrizioneCUPChanged()
        End Set
    End Property
    Private _DescrizioneCUP As String
    Partial Private Sub OnDescrizioneCUPChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescrizioneCUPChanged()
    End Sub

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Cod_regionale() As String
        Get
            Return Me._Cod_regionale
        End Get
        Set(ByVal value As String)
            Me.OnCod_regionaleChanging(value)
            Me.ReportPropertyChanging("Cod_regionale")
            Me._Cod_regionale = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Cod_regionale")
            Me.OnCod_regionaleChanged()
        End Set
    End Property
    Private _Cod_regionale As String
    Partial Private Sub OnCod_regionaleChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCod_regionaleChanged()
    End Sub

    ''' <summary>
    ''' Valore is a non-nullable Short, so it starts at 0 on a new object until it is set, either
    ''' through the factory or directly.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Valore() As Short
        Get
            Return Me._Valore
        End Get
        Set(ByVal value As Short)
            Me.OnValoreChanging(value)
            Me.ReportPropertyChanging("Valore")
            ' The overload for value types has no nullability flag. For a Short it returns the
            ' value unchanged, so the field always holds whatever the caller passed.
            Me._Valore = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Valore")
            Me.OnValoreChanged()
        End Set
    End Property
    Private _Valore As Short
    Partial Private Sub OnValoreChanging(ByVal value As Short)
    End Sub
    Partial Private Sub OnValoreChanged()
    End Sub

    ''' <summary>
    ''' BrancaID is a Short mapped as non-nullable. No navigation property for it appears in this
    ''' class, so any link it makes to other entities is held only as this number.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BrancaID() As Short
        Get
            Return Me._BrancaID
        End Get
        Set(ByVal value As Short)
            Me.OnBrancaIDChanging(value)
            Me.ReportPropertyChanging("BrancaID")
            Me._BrancaID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("BrancaID")
            Me.OnBrancaIDChanged()
        End Set
    End Property
    Private _BrancaID As Short
    Partial Private Sub OnBrancaIDChanging(ByVal value As Short)
    End Sub
    Partial Private Sub OnBrancaIDChanged()
    End Sub

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Descrizione_regionale() As String
        Get
            Return Me._Descrizione_regionale
        End Get
        Set(ByVal value As String)
            Me.OnDescrizione_regionaleChanging(value)
            Me.ReportPropertyChanging("Descrizione_regionale")
            Me._Descrizione_regionale = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Descrizione_regionale")
            Me.OnDescrizione_regionaleChanged()
        End Set
    End Property
    Private _Descrizione_regionale As String
    Partial Private Sub OnDescrizione_regionaleChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescrizione_regionaleChanged()
    End Sub

    ''' <summary>
    ''' Importo is stored as a Double and is non-nullable, so an unset amount reads as 0 rather than
    ''' Nothing.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Importo() As Double
        Get
            Return Me._Importo
        End Get
        Set(ByVal value As Double)
            Me.OnImportoChanging(value)
            Me.ReportPropertyChanging("Importo")
            Me._Importo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Importo")
            Me.OnImportoChanged()
        End Set
    End Property
    Private _Importo As Double
    Partial Private Sub OnImportoChanging(ByVal value As Double)
    End Sub
    Partial Private Sub OnImportoChanged()
    End Sub

    ''' <summary>
    ''' dataInizio and dataFine are Nullable(Of Date), so each end of the validity range may be
    ''' missing. No code in this class checks that the start comes before the end.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property dataInizio() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataInizio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OndataInizioChanging(value)
            Me.ReportPropertyChanging("dataInizio")
            Me._dataInizio = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataInizio")
            Me.OndataInizioChanged()
        End Set
    End Property
    Private _dataInizio As Global.System.Nullable(Of Date)
    Partial Private Sub OndataInizioChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndataInizioChanged()
    End Sub

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property dataFine() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataFine
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OndataFineChanging(value)
            Me.ReportPropertyChanging("dataFine")
            ' Setting dataFine to Nothing stores an empty Nullable. Callers must test HasValue
            ' before reading Value, or the read throws.
            Me._dataFine = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataFine")
            Me.OndataFineChanged()
        End Set
    End Property
    Private _dataFine As Global.System.Nullable(Of Date)
    Partial Private Sub OndataFineChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndataFineChanged()
    End Sub

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Sesso() As String
        Get
            Return Me._Sesso
        End Get
        Set(ByVal value As String)
            Me.OnSessoChanging(value)
            Me.ReportPropertyChanging("Sesso")
            Me._Sesso = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Sesso")
            Me.OnSessoChanged()
        End Set
    End Property
    Private _Sesso As String
    Partial Private Sub OnSessoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnSessoChanged()
    End Sub

    ''' <summary>
    ''' EtaMin and EtaMax are kept as text, not numbers. Comparing them by value needs an explicit
    ''' conversion, because a string comparison would order "9" after "10".
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EtaMin() As String
        Get
            Return Me._EtaMin
        End Get
        Set(ByVal value As String)
            Me.OnEtaMinChanging(value)
            Me.ReportPropertyChanging("EtaMin")
            Me._EtaMin = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("EtaMin")
            Me.OnEtaMinChanged()
        End Set
    End Property
    Private _EtaMin As String
    Partial Private Sub OnEtaMinChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnEtaMinChanged()
    End Sub

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EtaMax() As String
        Get
            Return Me._EtaMax
        End Get
        Set(ByVal value As String)
            Me.OnEtaMaxChanging(value)
            Me.ReportPropertyChanging("EtaMax")
            Me._EtaMax = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("EtaMax")
            Me.OnEtaMaxChanged()
        End Set
    End Property
    Private _EtaMax As String
    Partial Private Sub OnEtaMaxChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnEtaMaxChanged()
    End Sub

    ''' <summary>
    ''' Gravidanza is free text of any value, and this class does no validation of it beyond
    ''' allowing Nothing.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Gravidanza() As String
        Get
            Return Me._Gravidanza
        End Get
        Set(ByVal value As String)
            Me.OnGravidanzaChanging(value)
            Me.ReportPropertyChanging("Gravidanza")
            Me._Gravidanza = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Gravidanza")
            Me.OnGravidanzaChanged()
        End Set
    End Property
    Private _Gravidanza As String
    Partial Private Sub OnGravidanzaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnGravidanzaChanged()
    End Sub

    ''' <summary>
    ''' dataAgg is stored as a String, unlike dataInizio and dataFine, so any date handling depends
    ''' on the caller parsing it.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property dataAgg() As String
        Get
            Return Me._dataAgg
        End Get
        Set(ByVal value As String)
            Me.OndataAggChanging(value)
            Me.ReportPropertyChanging("dataAgg")
            Me._dataAgg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dataAgg")
            Me.OndataAggChanged()
        End Set
    End Property
    Private _dataAgg As String
    Partial Private Sub OndataAggChanging(ByVal value As String)
    End Sub
    Partial Private Sub OndataAggChanged()
    End Sub

#End Region
#Region "ClassId, InterfaceId, EventsId"
    ''' <summary>
    ''' The three GUIDs set by the ComClass attribute give the COM class, its default interface and
    ''' its events interface fixed identities. Changing any of them breaks existing COM clients that
    ''' registered the old ones.
    ''' </summary>
    Public Const ClassId As String = "d557061f-f056-4365-9f75-8389c6bca8aa"
    Public Const InterfaceId As String = "39bb0e4e-5097-4e94-863c-f6c6c780dd08"
    Public Const EventsId As String = "eb183fbe-6768-4021-bfe0-b88336463ac2"
#End Region
    ''' <summary>
    ''' These two fields are not mapped by the entity model and carry no DataMember attribute, so
    ''' the context neither loads nor saves them and DataContract serialization skips them. Only the
    ''' Serializable attribute would include them, since it covers all fields.
    ''' </summary>
    Dim GarrinixCUPcodGarrinixValue As String
    Dim GarrinixCUPtpoGarrinixValue As String
    ''' <summary>
    ''' This is a plain property with no change reporting. Edits here do not mark the entity as
    ''' modified, and the value lives only as long as this object instance.
    ''' </summary>
    Property GarrinixCUPcodGarrinix As String
        Get
            Return GarrinixCUPcodGarrinixValue
        End Get
        Set(value As String)
            GarrinixCUPcodGarrinixValue = value
        End Set
    End Property
    ''' <summary>
    ''' Like the property above, this one only wraps its private field. A new object or one
    ''' materialized by the context starts with Nothing until code assigns a value.
    ''' </summary>
    Property GarrinixCUPtpoGarrinix As String
        Get
            Return GarrinixCUPtpoGarrinixValue
        End Get
        Set(value As String)
            GarrinixCUPtpoGarrinixValue = value
        End Set
    End Property
End Class
