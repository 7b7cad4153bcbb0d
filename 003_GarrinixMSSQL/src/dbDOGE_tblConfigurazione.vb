Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblConfigurazione")> _
Partial Public Class dbDOGE_tblConfigurazione
    Inherits EntityObject
#Region "Private Variables"
    
    ''' <summary>
    ''' Entity for dbDOGE_tblConfigurazione, keyed by IDUtente. The titolare fields from Cognome
    ''' through TipologiaTitolare and the Prescrittore fields mirror each other field for field with
    ''' matching types; keep the two sets aligned when adding or changing one.
    ''' </summary>
    Private _IDUtente As Short
    ''' <summary>
    ''' Each backing field below is written only inside its property setter, so every change passes
    ''' through the hooks and through ReportPropertyChanging and ReportPropertyChanged. Assigning a
    ''' field directly elsewhere in the class would change the value without reporting it to the
    ''' change tracker.
    ''' </summary>
    Private _Cognome As String
    Private _Nome As String
    Private _CodiceFiscale As String
    Private _CodiceRegionale As String
    Private _Specialista As Nullable(Of Byte)
    Private _CodiceASL As String
    Private _NomeASL As String
    Private _CodiceDistretto As String
    Private _TipologiaTitolare As Nullable(Of Short)
    ''' <summary>
    ''' Declared in the same order as _Cognome through _TipologiaTitolare. For example,
    ''' _SpecialistaPrescrittore pairs with _Specialista as Nullable(Of Byte), and
    ''' _TipologiaPrescrittore pairs with _TipologiaTitolare as Nullable(Of Short).
    ''' </summary>
    Private _CognomePrescrittore As String
    Private _NomePrescrittore As String
    Private _CodiceFiscalePrescrittore As String
    Private _CodiceRegionalePrescrittore As String
    Private _SpecialistaPrescrittore As Nullable(Of Byte)
    Private _CodiceASLPrescrittore As String
    Private _NomeASLPrescrittore As String
    Private _CodiceDistrettoPrescrittore As String
    Private _TipologiaPrescrittore As Nullable(Of Short)
    ''' <summary>
    ''' The remaining five fields belong to neither the titolare group nor the prescriber group, and
    ''' have no counterpart to keep aligned.
    ''' </summary>
    Private _NumeroPostazioni As Nullable(Of Short)
    Private _PercorsoSalvaReferti As String
    Private _PercorsoSalvaRicoveri As String
    Private _PrescrittoreUsaDatiMedicoTitolare As Nullable(Of Byte)
    Private _AggiornaDatiAnagrafiche As Nullable(Of Byte)
#End Region
    ''' <summary>
    ''' Create a new dbDOGE_tblConfigurazione object.
    ''' </summary>
    ''' <param name="iDUtente">Initial value of IDUtente.</param>
    Public Shared Function CreatedbDOGE_tblConfigurazione(iDUtente As Short) As dbDOGE_tblConfigurazione
        ' Only IDUtente is set; the other 23 fields remain Nothing, including every Byte and Short
        ' field.
        Dim dbDOGE_tblConfigurazione As New dbDOGE_tblConfigurazione

        ' Goes through the IDUtente setter rather than _IDUtente. A new object starts with
        ' _IDUtente at 0, so for iDUtente = 0 the setter's comparison fails and nothing is
        ' reported. For iDUtente = 12, the hooks and both notifications run before the object is
        ' returned.
        dbDOGE_tblConfigurazione.IDUtente = iDUtente

        ' The object is only constructed and returned; nothing here attaches it to a context, so a
        ' caller must add it to one for it to be inserted.
        Return dbDOGE_tblConfigurazione
    End Function
#Region "Primitive Properties"
    
    ''' <summary>
    ''' Short key, so ids range from -32768 to 32767; a larger value fails in its conversion to
    ''' Short before it reaches this setter.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property IDUtente() As Short
        Get
            ' Reads the field with no notification. On an object from
            ' CreatedbDOGE_tblConfigurazione, it returns the iDUtente passed there.
            Return _IDUtente
        End Get
        Set(value As Short)
            ' Assigning the same IDUtente is skipped entirely, so it raises neither the change
            ' hooks nor the tracker's key-change error.
            If _IDUtente <> value Then
                ' The hook receives the incoming value while the field still holds the old one:
                ' changing 5 to 7 calls OnIDUtenteChanging(7) while IDUtente still reads 5. If the
                ' hook throws, nothing has been reported or stored yet.
                OnIDUtenteChanging(value)
                ' Must come before the assignment so the tracker can capture the previous key
                ' value.
                ReportPropertyChanging("IDUtente")
                ' For a Short the value passes through unchanged; there is no Nothing case to
                ' reject, because Short cannot hold Nothing.
                _IDUtente = StructuralObject.SetValidValue(value)
                ' Called after the field is updated, so the tracker and any PropertyChanged
                ' listener that reads IDUtente now see the new key, 7 in the example above.
                ReportPropertyChanged("IDUtente")
                ' Runs last, after all notifications; when no other part of the partial class
                ' gives it a body, the call has no effect.
                OnIDUtenteChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnIDUtenteChanging(value As Short)
    End Sub
    Private Partial Sub OnIDUtenteChanged()
    End Sub

    ''' <summary>
    ''' EdmScalarProperty maps this property to the model property of the same name, here without
    ''' the key flag that IDUtente carries. DataMember includes it when the DataContract serializer
    ''' writes the object, so dropping the attribute would leave Cognome out of serialized copies.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property Cognome() As String
        Get
            ' Can return Nothing, because the setter accepts it and no default is assigned.
            ' Callers should check before calling string members on the result.
            Return _Cognome
        End Get
        Set(value As String)
            ' Notifications fire on every assignment, even of an identical value, so the property
            ' is reported as changed whenever it is set.
            OnCognomeChanging(value)
            ' The string must be the exact mapped property name, because the tracker uses it to
            ' identify which member changed. Renaming the property means updating this string and
            ' the matching one in ReportPropertyChanged.
            ReportPropertyChanging("Cognome")
            ' True permits Nothing; with False, SetValidValue would throw for Nothing. Empty
            ' strings pass through.
            _Cognome = StructuralObject.SetValidValue(value, True)
            ' Must follow the ReportPropertyChanging call for the same name, so that the two calls
            ' bracket the assignment: the tracker sees the old value before it and the new value
            ' after it.
            ReportPropertyChanged("Cognome")
            ' Takes no argument, so any logic in this hook reads the new value from Cognome
            ' itself.
            OnCognomeChanged()
        End Set
    End Property
    Private Partial Sub OnCognomeChanging(value As String)
    End Sub
    Private Partial Sub OnCognomeChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(value As String)
            ' Same five-step order as Cognome. Any new string property should keep the sequence of
            ' hook, changing report, assignment, changed report and hook, since the tracker relies
            ' on the reports bracketing the assignment.
            OnNomeChanging(value)
            ReportPropertyChanging("Nome")
            ' With True, Nothing is stored as Nothing and "" stays "", so Nome can hold either,
            ' and the two remain distinct values.
            _Nome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Nome")
            OnNomeChanged()
        End Set
    End Property
    Private Partial Sub OnNomeChanging(value As String)
    End Sub
    Private Partial Sub OnNomeChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceFiscale() As String
        Get
            ' Returns the text exactly as it was set; neither the getter nor SetValidValue trims
            ' or changes case, so a value with spaces or lower case comes back unchanged.
            Return _CodiceFiscale
        End Get
        Set(value As String)
            ' Stored as text with no length or format check on assignment.
            OnCodiceFiscaleChanging(value)
            ReportPropertyChanging("CodiceFiscale")
            _CodiceFiscale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceFiscale")
            OnCodiceFiscaleChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceFiscaleChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceFiscaleChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceRegionale() As String
        Get
            Return _CodiceRegionale
        End Get
        Set(value As String)
            OnCodiceRegionaleChanging(value)
            ReportPropertyChanging("CodiceRegionale")
            ' Allows Nothing like the other string members; only IDUtente is declared non-nullable
            ' in its EdmScalarProperty attribute.
            _CodiceRegionale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceRegionale")
            OnCodiceRegionaleChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceRegionaleChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceRegionaleChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Specialista() As Nullable(Of Byte)
        Get
            Return _Specialista
        End Get
        Set(value As Nullable(Of Byte))
            ' Nullable Byte: Nothing and values from 0 to 255 are stored without checks.
            OnSpecialistaChanging(value)
            ReportPropertyChanging("Specialista")
            ' This overload takes no allow-Nothing flag, because Nullable(Of Byte) already permits
            ' Nothing. A value of 3 is stored as 3, and Nothing as Nothing.
            _Specialista = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Specialista")
            OnSpecialistaChanged()
        End Set
    End Property
    Private Partial Sub OnSpecialistaChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnSpecialistaChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceASL() As String
        Get
            Return _CodiceASL
        End Get
        Set(value As String)
            ' This class holds no navigation to dbDOGE_tblASL; CodiceASL and NomeASL are separate
            ' stored copies and can disagree with each other.
            OnCodiceASLChanging(value)
            ReportPropertyChanging("CodiceASL")
            ' Assigning a new CodiceASL leaves NomeASL untouched, so callers that change one must
            ' set the other themselves if the two should match.
            _CodiceASL = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceASL")
            OnCodiceASLChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceASLChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceASLChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property NomeASL() As String
        Get
            Return _NomeASL
        End Get
        Set(value As String)
            OnNomeASLChanging(value)
            ReportPropertyChanging("NomeASL")
            ' Reported under its own name, so changing NomeASL marks only this member as changed,
            ' not CodiceASL.
            _NomeASL = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeASL")
            OnNomeASLChanged()
        End Set
    End Property
    Private Partial Sub OnNomeASLChanging(value As String)
    End Sub
    Private Partial Sub OnNomeASLChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceDistretto() As String
        Get
            Return _CodiceDistretto
        End Get
        Set(value As String)
            OnCodiceDistrettoChanging(value)
            ReportPropertyChanging("CodiceDistretto")
            ' Uses the same nullable string handling as CodiceASL; no link to any ASL or district
            ' record is checked here.
            _CodiceDistretto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceDistretto")
            OnCodiceDistrettoChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceDistrettoChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceDistrettoChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property TipologiaTitolare() As Nullable(Of Short)
        Get
            Return _TipologiaTitolare
        End Get
        Set(value As Nullable(Of Short))
            ' Nullable Short: Nothing or -32768 to 32767; nothing limits it to a fixed set of
            ' codes.
            OnTipologiaTitolareChanging(value)
            ReportPropertyChanging("TipologiaTitolare")
            ' Nothing and 0 are stored as different values, so HasValue distinguishes an unset
            ' field from a zero.
            _TipologiaTitolare = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("TipologiaTitolare")
            OnTipologiaTitolareChanged()
        End Set
    End Property
    Private Partial Sub OnTipologiaTitolareChanging(value As Nullable(Of Short))
    End Sub
    Private Partial Sub OnTipologiaTitolareChanged()
    End Sub

    ''' <summary>
    ''' Start of the prescriber set, which mirrors the fields above one for one.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property CognomePrescrittore() As String
        Get
            Return _CognomePrescrittore
        End Get
        Set(value As String)
            ' Starts the prescriber setters. Each uses the same hook and notification order as its
            ' titolare counterpart, here Cognome.
            OnCognomePrescrittoreChanging(value)
            ReportPropertyChanging("CognomePrescrittore")
            _CognomePrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomePrescrittore")
            OnCognomePrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnCognomePrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnCognomePrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property NomePrescrittore() As String
        Get
            Return _NomePrescrittore
        End Get
        Set(value As String)
            OnNomePrescrittoreChanging(value)
            ReportPropertyChanging("NomePrescrittore")
            ' Independent of Nome: setting NomePrescrittore neither reads nor changes the titolare
            ' name.
            _NomePrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomePrescrittore")
            OnNomePrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnNomePrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnNomePrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceFiscalePrescrittore() As String
        Get
            Return _CodiceFiscalePrescrittore
        End Get
        Set(value As String)
            ' Same rules as CodiceFiscale: text with no length or format check.
            OnCodiceFiscalePrescrittoreChanging(value)
            ReportPropertyChanging("CodiceFiscalePrescrittore")
            ' Reported under its own name, so a change here is tracked apart from CodiceFiscale
            ' even when both hold the same text.
            _CodiceFiscalePrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceFiscalePrescrittore")
            OnCodiceFiscalePrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceFiscalePrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceFiscalePrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceRegionalePrescrittore() As String
        Get
            Return _CodiceRegionalePrescrittore
        End Get
        Set(value As String)
            OnCodiceRegionalePrescrittoreChanging(value)
            ReportPropertyChanging("CodiceRegionalePrescrittore")
            ' Allows Nothing, so the prescriber code can be empty while CodiceRegionale holds a
            ' value, or the reverse.
            _CodiceRegionalePrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceRegionalePrescrittore")
            OnCodiceRegionalePrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceRegionalePrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceRegionalePrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property SpecialistaPrescrittore() As Nullable(Of Byte)
        Get
            Return _SpecialistaPrescrittore
        End Get
        Set(value As Nullable(Of Byte))
            ' Same type and rules as Specialista.
            OnSpecialistaPrescrittoreChanging(value)
            ReportPropertyChanging("SpecialistaPrescrittore")
            ' A Byte from 0 to 255, or Nothing, is stored as given; for example, 1 stays 1.
            _SpecialistaPrescrittore = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("SpecialistaPrescrittore")
            OnSpecialistaPrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnSpecialistaPrescrittoreChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnSpecialistaPrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceASLPrescrittore() As String
        Get
            Return _CodiceASLPrescrittore
        End Get
        Set(value As String)
            ' Stored independently of CodiceASL; the two are not kept in step by this class.
            OnCodiceASLPrescrittoreChanging(value)
            ReportPropertyChanging("CodiceASLPrescrittore")
            ' Allows Nothing, so CodiceASLPrescrittore can be empty while CodiceASL holds a value,
            ' or the reverse.
            _CodiceASLPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceASLPrescrittore")
            OnCodiceASLPrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceASLPrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceASLPrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property NomeASLPrescrittore() As String
        Get
            Return _NomeASLPrescrittore
        End Get
        Set(value As String)
            OnNomeASLPrescrittoreChanging(value)
            ReportPropertyChanging("NomeASLPrescrittore")
            ' Pairs with NomeASL in the titolare group. Like that pair, it is not kept in step
            ' with CodiceASLPrescrittore.
            _NomeASLPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeASLPrescrittore")
            OnNomeASLPrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnNomeASLPrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnNomeASLPrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceDistrettoPrescrittore() As String
        Get
            Return _CodiceDistrettoPrescrittore
        End Get
        Set(value As String)
            OnCodiceDistrettoPrescrittoreChanging(value)
            ReportPropertyChanging("CodiceDistrettoPrescrittore")
            ' Stored as given with Nothing allowed; no district lookup or check against
            ' CodiceASLPrescrittore takes place.
            _CodiceDistrettoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceDistrettoPrescrittore")
            OnCodiceDistrettoPrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceDistrettoPrescrittoreChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceDistrettoPrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property TipologiaPrescrittore() As Nullable(Of Short)
        Get
            Return _TipologiaPrescrittore
        End Get
        Set(value As Nullable(Of Short))
            ' Same type and rules as TipologiaTitolare.
            OnTipologiaPrescrittoreChanging(value)
            ReportPropertyChanging("TipologiaPrescrittore")
            _TipologiaPrescrittore = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("TipologiaPrescrittore")
            ' Fires after the tracker has recorded the new value, so the property already returns
            ' it here.
            OnTipologiaPrescrittoreChanged()
        End Set
    End Property
    Private Partial Sub OnTipologiaPrescrittoreChanging(value As Nullable(Of Short))
    End Sub
    Private Partial Sub OnTipologiaPrescrittoreChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property NumeroPostazioni() As Nullable(Of Short)
        Get
            Return _NumeroPostazioni
        End Get
        Set(value As Nullable(Of Short))
            ' Any Short or Nothing is stored. There is no lower bound, so zero or negative counts
            ' are kept as given.
            OnNumeroPostazioniChanging(value)
            ReportPropertyChanging("NumeroPostazioni")
            ' The upper end is Short's 32767: a count such as 40000 fails in its conversion to
            ' Short before reaching this line. Nothing stays distinct from 0.
            _NumeroPostazioni = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("NumeroPostazioni")
            OnNumeroPostazioniChanged()
        End Set
    End Property
    Private Partial Sub OnNumeroPostazioniChanging(value As Nullable(Of Short))
    End Sub
    Private Partial Sub OnNumeroPostazioniChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property PercorsoSalvaReferti() As String
        Get
            Return _PercorsoSalvaReferti
        End Get
        Set(value As String)
            ' Stored as text only; this setter does not check that the path exists or is well
            ' formed.
            OnPercorsoSalvaRefertiChanging(value)
            ReportPropertyChanging("PercorsoSalvaReferti")
            ' The path keeps whatever separators and trailing characters it was given, since
            ' SetValidValue returns the string unchanged.
            _PercorsoSalvaReferti = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PercorsoSalvaReferti")
            OnPercorsoSalvaRefertiChanged()
        End Set
    End Property
    Private Partial Sub OnPercorsoSalvaRefertiChanging(value As String)
    End Sub
    Private Partial Sub OnPercorsoSalvaRefertiChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property PercorsoSalvaRicoveri() As String
        Get
            Return _PercorsoSalvaRicoveri
        End Get
        Set(value As String)
            ' Same as PercorsoSalvaReferti: no path validation on assignment.
            OnPercorsoSalvaRicoveriChanging(value)
            ReportPropertyChanging("PercorsoSalvaRicoveri")
            ' Reported separately from PercorsoSalvaReferti, so the two paths may be equal or may
            ' differ without affecting each other.
            _PercorsoSalvaRicoveri = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PercorsoSalvaRicoveri")
            OnPercorsoSalvaRicoveriChanged()
        End Set
    End Property
    Private Partial Sub OnPercorsoSalvaRicoveriChanging(value As String)
    End Sub
    Private Partial Sub OnPercorsoSalvaRicoveriChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property PrescrittoreUsaDatiMedicoTitolare() As Nullable(Of Byte)
        Get
            Return _PrescrittoreUsaDatiMedicoTitolare
        End Get
        Set(value As Nullable(Of Byte))
            ' Stored independently of the prescriber fields; setting it neither copies nor clears
            ' them in this class.
            OnPrescrittoreUsaDatiMedicoTitolareChanging(value)
            ReportPropertyChanging("PrescrittoreUsaDatiMedicoTitolare")
            ' Stored as Nothing or any value from 0 to 255. The class does not interpret it as a
            ' flag, so 2 is stored as readily as 1.
            _PrescrittoreUsaDatiMedicoTitolare = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("PrescrittoreUsaDatiMedicoTitolare")
            ' Runs after the value is stored. Any copying of titolare data into the prescriber
            ' fields would have to happen in this hook's body or in calling code.
            OnPrescrittoreUsaDatiMedicoTitolareChanged()
        End Set
    End Property
    Private Partial Sub OnPrescrittoreUsaDatiMedicoTitolareChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnPrescrittoreUsaDatiMedicoTitolareChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property AggiornaDatiAnagrafiche() As Nullable(Of Byte)
        Get
            Return _AggiornaDatiAnagrafiche
        End Get
        Set(value As Nullable(Of Byte))
            ' Byte value stored as given; nothing in this class acts on it.
            OnAggiornaDatiAnagraficheChanging(value)
            ReportPropertyChanging("AggiornaDatiAnagrafiche")
            ' Same Nullable(Of Byte) handling as PrescrittoreUsaDatiMedicoTitolare: Nothing and 0
            ' stay distinct.
            _AggiornaDatiAnagrafiche = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("AggiornaDatiAnagrafiche")
            ' Last hook of the class. Like every On...Changed method here, it has an empty
            ' declaration in this file, so any behaviour has to come from a body in another part
            ' of the partial class.
            OnAggiornaDatiAnagraficheChanged()
        End Set
    End Property
    Private Partial Sub OnAggiornaDatiAnagraficheChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnAggiornaDatiAnagraficheChanged()
    End Sub

#End Region
End Class
