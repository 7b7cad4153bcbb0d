' Defines an Entity Framework entity object for one record of the dbDOGE_tblReferti entity type,
' keyed by the integer IDReferto and carrying string, nullable integer and nullable byte columns.
' Every setter follows the same order: a partial Changing hook, ReportPropertyChanging, a pass
' through StructuralObject.SetValidValue, ReportPropertyChanged, then a partial Changed hook. That
' order keeps the ObjectContext change tracker and any PropertyChanged listeners in step with each
' assignment. The backing fields are the only state, and no property reads another. The shared
' factory fills in only the key; binary and data contract serialization carry the fields, with
' IsReference preserving shared object references.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblReferti")>
<DataContract(IsReference:=True)>
Partial Public Class dbDOGE_tblReferti
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new dbDOGE_tblReferti object.
    '''</summary>
    '''<param name="iDReferto">Initial value of the IDReferto property.</param>
    Public Shared Function CreatedbDOGE_tblReferti(ByVal iDReferto As Integer) As dbDOGE_tblReferti
        ' A New instance belongs to no ObjectContext and stays detached until the caller adds it
        ' to a context, so the factory never touches the database.
        Dim dbDOGE_tblReferti As New dbDOGE_tblReferti()
        ' Assigns through the property rather than the field so that the key hooks run. A new
        ' object already holds 0, so for a key of 0 the equality guard skips the setter body and
        ' no notification is raised.
        dbDOGE_tblReferti.IDReferto = iDReferto
        ' Only the key is set. Every String property is left as Nothing and each nullable numeric
        ' is left without a value, which their setters would accept anyway.
        Return dbDOGE_tblReferti
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty makes this the identity the context uses to match the object to its stored
    ''' row. IsNullable False agrees with the non-nullable Integer type, so a key always has a
    ''' value, 0 at the least.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property IDReferto() As Integer
        Get
            ' Reads return the field directly, and no hook or notification runs on a get.
            Return _IDReferto
        End Get
        Set(ByVal value As Integer)
            ' The key setter is the only one in this class with an equality guard. Assigning 42 to
            ' an object that already holds 42 returns at once, so reassigning the same key never
            ' reaches the change tracker.
            If _IDReferto <> value Then
                ' The Changing hook runs before the tracker is told anything. A body supplied in
                ' another part of the partial class can throw here to reject the new key and leave
                ' the field untouched.
                OnIDRefertoChanging(value)
                ' The string passed must match the property name exactly, because the tracker uses
                ' it to find the member whose value is about to change.
                ReportPropertyChanging("IDReferto")
                ' For a plain Integer, SetValidValue returns the value as given. No range rule
                ' applies, so zero and negative keys are stored.
                _IDReferto = StructuralObject.SetValidValue(value)
                ' Must follow the assignment and pair with the Changing report above, so that the
                ' tracker and PropertyChanged listeners observe the new value in place.
                ReportPropertyChanged("IDReferto")
                ' Runs last, so a Changed hook sees the stored key and the completed
                ' notifications.
                OnIDRefertoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The backing field for the key, 0 until the factory or setter assigns it.
    ''' </summary>
    Private _IDReferto As Integer
    Partial Private Sub OnIDRefertoChanging(ByVal value As Integer)
    End Sub

    Partial Private Sub OnIDRefertoChanged()
    End Sub

    ''' <summary>
    ''' A non-key scalar property; the setter passes True to SetValidValue, so Nothing is an allowed
    ''' value for this column.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceReferto() As String
        Get
            Return _CodiceReferto
        End Get
        Set(ByVal value As String)
            ' There is no equality guard here, unlike the key. Assigning the same string again
            ' still runs both hooks and both notifications, which on an attached object reports
            ' the property as changed.
            OnCodiceRefertoChanging(value)
            ReportPropertyChanging("CodiceReferto")
            ' The True argument tells SetValidValue that Nothing is permitted; False would make it
            ' throw for a null string. Empty strings and strings of any length pass, because no
            ' length is checked here.
            _CodiceReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceReferto")
            OnCodiceRefertoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing on a new instance, since the factory sets only the key.
    ''' </summary>
    Private _CodiceReferto As String
    Partial Private Sub OnCodiceRefertoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceRefertoChanged()
    End Sub

    ''' <summary>
    ''' Held as a String, not a DateTime, so any date format the producer uses is kept as given.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property DataErogazione() As String
        Get
            Return _DataErogazione
        End Get
        Set(ByVal value As String)
            OnDataErogazioneChanging(value)
            ReportPropertyChanging("DataErogazione")
            ' No parsing happens on the way in. A value such as an empty string or a text that is
            ' not a date is stored verbatim and is only rejected, if at all, by the database.
            _DataErogazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataErogazione")
            OnDataErogazioneChanged()
        End Set
    End Property
    Private _DataErogazione As String
    Partial Private Sub OnDataErogazioneChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnDataErogazioneChanged()
    End Sub

    ''' <summary>
    ''' Free text; no list of allowed values is enforced by this setter.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property Tipologia() As String
        Get
            Return _Tipologia
        End Get
        Set(ByVal value As String)
            OnTipologiaChanging(value)
            ReportPropertyChanging("Tipologia")
            ' Nothing and empty strings both pass and stay distinct, so callers testing for a
            ' missing value must check for both.
            _Tipologia = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Tipologia")
            OnTipologiaChanged()
        End Set
    End Property
    Private _Tipologia As String
    Partial Private Sub OnTipologiaChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnTipologiaChanged()
    End Sub

    ''' <summary>
    ''' No format check is done here; the stored string only describes the format and is never
    ''' compared with the MIME or attachment properties.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property FormatoReferto() As String
        Get
            Return _FormatoReferto
        End Get
        Set(ByVal value As String)
            OnFormatoRefertoChanging(value)
            ReportPropertyChanging("FormatoReferto")
            ' Stored as given, with no trimming or case change.
            _FormatoReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("FormatoReferto")
            OnFormatoRefertoChanged()
        End Set
    End Property
    Private _FormatoReferto As String
    Partial Private Sub OnFormatoRefertoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnFormatoRefertoChanged()
    End Sub

    ''' <summary>
    ''' The value is stored without any lookup of the code it refers to, so no link to another
    ''' record is checked when it is set.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceSostituzione() As String
        Get
            Return _CodiceSostituzione
        End Get
        Set(ByVal value As String)
            OnCodiceSostituzioneChanging(value)
            ReportPropertyChanging("CodiceSostituzione")
            ' Reported to the tracker even when unchanged, as with every string column below.
            _CodiceSostituzione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceSostituzione")
            OnCodiceSostituzioneChanged()
        End Set
    End Property
    Private _CodiceSostituzione As String
    Partial Private Sub OnCodiceSostituzioneChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceSostituzioneChanged()
    End Sub

    ''' <summary>
    ''' Independent of CodicePrenotazione and CodiceReferto; no setter enforces any relation between
    ''' these codes.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodicePrescrizione() As String
        Get
            Return _CodicePrescrizione
        End Get
        Set(ByVal value As String)
            OnCodicePrescrizioneChanging(value)
            ReportPropertyChanging("CodicePrescrizione")
            ' Any string, including Nothing, is accepted and tracked.
            _CodicePrescrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodicePrescrizione")
            OnCodicePrescrizioneChanged()
        End Set
    End Property
    Private _CodicePrescrizione As String
    Partial Private Sub OnCodicePrescrizioneChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodicePrescrizioneChanged()
    End Sub

    ''' <summary>
    ''' The requesting doctor's names, fiscal code and company code form a group, but each setter
    ''' works alone and does not update the others.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CognomeMedicoRichiedente() As String
        Get
            Return _CognomeMedicoRichiedente
        End Get
        Set(ByVal value As String)
            OnCognomeMedicoRichiedenteChanging(value)
            ReportPropertyChanging("CognomeMedicoRichiedente")
            ' Setting only the surname leaves the matching name field unchanged; consistency
            ' across the group is up to the caller.
            _CognomeMedicoRichiedente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomeMedicoRichiedente")
            OnCognomeMedicoRichiedenteChanged()
        End Set
    End Property
    Private _CognomeMedicoRichiedente As String
    Partial Private Sub OnCognomeMedicoRichiedenteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCognomeMedicoRichiedenteChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property NomeMedicoRichiedente() As String
        Get
            Return _NomeMedicoRichiedente
        End Get
        Set(ByVal value As String)
            OnNomeMedicoRichiedenteChanging(value)
            ReportPropertyChanging("NomeMedicoRichiedente")
            _NomeMedicoRichiedente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeMedicoRichiedente")
            OnNomeMedicoRichiedenteChanged()
        End Set
    End Property
    Private _NomeMedicoRichiedente As String
    Partial Private Sub OnNomeMedicoRichiedenteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnNomeMedicoRichiedenteChanged()
    End Sub

    ''' <summary>
    ''' No length, format or checksum validation of the fiscal code is applied here.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodFiscaleMedicoRichiedente() As String
        Get
            Return _CodFiscaleMedicoRichiedente
        End Get
        Set(ByVal value As String)
            OnCodFiscaleMedicoRichiedenteChanging(value)
            ReportPropertyChanging("CodFiscaleMedicoRichiedente")
            ' The value is kept exactly as passed, so whitespace or lower-case letters survive
            ' into storage.
            _CodFiscaleMedicoRichiedente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodFiscaleMedicoRichiedente")
            OnCodFiscaleMedicoRichiedenteChanged()
        End Set
    End Property
    Private _CodFiscaleMedicoRichiedente As String
    Partial Private Sub OnCodFiscaleMedicoRichiedenteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodFiscaleMedicoRichiedenteChanged()
    End Sub

    ''' <summary>
    ''' A plain string, with no check against CodiceAziendaErogante or any other company code in
    ''' this class.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceAziendaMedicoRichiedente() As String
        Get
            Return _CodiceAziendaMedicoRichiedente
        End Get
        Set(ByVal value As String)
            OnCodiceAziendaMedicoRichiedenteChanging(value)
            ReportPropertyChanging("CodiceAziendaMedicoRichiedente")
            _CodiceAziendaMedicoRichiedente = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceAziendaMedicoRichiedente")
            OnCodiceAziendaMedicoRichiedenteChanged()
        End Set
    End Property
    Private _CodiceAziendaMedicoRichiedente As String
    Partial Private Sub OnCodiceAziendaMedicoRichiedenteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceAziendaMedicoRichiedenteChanged()
    End Sub

    ''' <summary>
    ''' With CognomeAssistito, NomeAssistito, CodFiscaleAssistito and DataNascitaAssistito, this
    ''' describes the patient. Each is set separately, and AnagraficaCriptata does not change how
    ''' these values are read or written.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CognomeAssistito() As String
        Get
            Return _CognomeAssistito
        End Get
        Set(ByVal value As String)
            OnCognomeAssistitoChanging(value)
            ReportPropertyChanging("CognomeAssistito")
            ' Whatever is assigned is stored unchanged; nothing here encrypts or decrypts the
            ' value.
            _CognomeAssistito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomeAssistito")
            OnCognomeAssistitoChanged()
        End Set
    End Property
    Private _CognomeAssistito As String
    Partial Private Sub OnCognomeAssistitoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCognomeAssistitoChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property NomeAssistito() As String
        Get
            Return _NomeAssistito
        End Get
        Set(ByVal value As String)
            OnNomeAssistitoChanging(value)
            ReportPropertyChanging("NomeAssistito")
            _NomeAssistito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeAssistito")
            OnNomeAssistitoChanged()
        End Set
    End Property
    Private _NomeAssistito As String
    Partial Private Sub OnNomeAssistitoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnNomeAssistitoChanged()
    End Sub

    ''' <summary>
    ''' No format or checksum validation, and no check against DataNascitaAssistito.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodFiscaleAssistito() As String
        Get
            Return _CodFiscaleAssistito
        End Get
        Set(ByVal value As String)
            OnCodFiscaleAssistitoChanging(value)
            ReportPropertyChanging("CodFiscaleAssistito")
            _CodFiscaleAssistito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodFiscaleAssistito")
            OnCodFiscaleAssistitoChanged()
        End Set
    End Property
    Private _CodFiscaleAssistito As String
    Partial Private Sub OnCodFiscaleAssistitoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodFiscaleAssistitoChanged()
    End Sub

    ''' <summary>
    ''' Held as text like the other date fields; no conversion or age check is applied.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property DataNascitaAssistito() As String
        Get
            Return _DataNascitaAssistito
        End Get
        Set(ByVal value As String)
            OnDataNascitaAssistitoChanging(value)
            ReportPropertyChanging("DataNascitaAssistito")
            ' An empty string is stored as an empty string, not turned into Nothing.
            _DataNascitaAssistito = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataNascitaAssistito")
            OnDataNascitaAssistitoChanged()
        End Set
    End Property
    Private _DataNascitaAssistito As String
    Partial Private Sub OnDataNascitaAssistitoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnDataNascitaAssistitoChanged()
    End Sub

    ''' <summary>
    ''' Any text is accepted; the setter does not check that it is a well-formed media type.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property MIME() As String
        Get
            Return _MIME
        End Get
        Set(ByVal value As String)
            OnMIMEChanging(value)
            ReportPropertyChanging("MIME")
            ' Nothing is allowed, so readers must handle a missing media type.
            _MIME = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("MIME")
            OnMIMEChanged()
        End Set
    End Property
    Private _MIME As String
    Partial Private Sub OnMIMEChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnMIMEChanged()
    End Sub

    ''' <summary>
    ''' Kept as a plain String; the setter does not check that the content is well-formed XML, and
    ''' its length is limited only by the database column.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property SegmentoXML() As String
        Get
            Return _SegmentoXML
        End Get
        Set(ByVal value As String)
            OnSegmentoXMLChanging(value)
            ReportPropertyChanging("SegmentoXML")
            ' Large values pass through SetValidValue unchanged, and change tracking covers the
            ' whole string at once.
            _SegmentoXML = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("SegmentoXML")
            OnSegmentoXMLChanged()
        End Set
    End Property
    Private _SegmentoXML As String
    Partial Private Sub OnSegmentoXMLChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnSegmentoXMLChanged()
    End Sub

    ''' <summary>
    ''' Nullable so that a missing count stays distinct from a count of 0.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property NumeroEsami() As Nullable(Of Integer)
        Get
            Return _NumeroEsami
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnNumeroEsamiChanging(value)
            ReportPropertyChanging("NumeroEsami")
            ' For Nullable(Of Integer), SetValidValue passes the value through, null included.
            ' Negative counts are not rejected here.
            _NumeroEsami = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("NumeroEsami")
            OnNumeroEsamiChanged()
        End Set
    End Property
    ''' <summary>
    ''' Holds no value until it is set, so HasValue is False on a new instance.
    ''' </summary>
    Private _NumeroEsami As Nullable(Of Integer)
    Partial Private Sub OnNumeroEsamiChanging(ByVal value As Nullable(Of Integer))
    End Sub

    Partial Private Sub OnNumeroEsamiChanged()
    End Sub

    ''' <summary>
    ''' Stored as a string only; the setter does not check that the path exists or can be reached.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property PercorsoAllegato() As String
        Get
            Return _PercorsoAllegato
        End Get
        Set(ByVal value As String)
            OnPercorsoAllegatoChanging(value)
            ReportPropertyChanging("PercorsoAllegato")
            ' Nothing means no attachment path is recorded. No relation to MIME or FormatoReferto
            ' is checked.
            _PercorsoAllegato = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PercorsoAllegato")
            OnPercorsoAllegatoChanged()
        End Set
    End Property
    Private _PercorsoAllegato As String
    Partial Private Sub OnPercorsoAllegatoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnPercorsoAllegatoChanged()
    End Sub

    ''' <summary>
    ''' The product name and version of the sending software are stored as separate, unchecked
    ''' strings.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property SoftwareInvianteNomeProdotto() As String
        Get
            Return _SoftwareInvianteNomeProdotto
        End Get
        Set(ByVal value As String)
            OnSoftwareInvianteNomeProdottoChanging(value)
            ReportPropertyChanging("SoftwareInvianteNomeProdotto")
            _SoftwareInvianteNomeProdotto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("SoftwareInvianteNomeProdotto")
            OnSoftwareInvianteNomeProdottoChanged()
        End Set
    End Property
    Private _SoftwareInvianteNomeProdotto As String
    Partial Private Sub OnSoftwareInvianteNomeProdottoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnSoftwareInvianteNomeProdottoChanged()
    End Sub

    ''' <summary>
    ''' A text column, so version strings are kept as given rather than parsed or compared.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property SoftwareInvianteVersione() As String
        Get
            Return _SoftwareInvianteVersione
        End Get
        Set(ByVal value As String)
            OnSoftwareInvianteVersioneChanging(value)
            ReportPropertyChanging("SoftwareInvianteVersione")
            _SoftwareInvianteVersione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("SoftwareInvianteVersione")
            OnSoftwareInvianteVersioneChanged()
        End Set
    End Property
    Private _SoftwareInvianteVersione As String
    Partial Private Sub OnSoftwareInvianteVersioneChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnSoftwareInvianteVersioneChanged()
    End Sub

    ''' <summary>
    ''' Together with the unit fields that follow, this describes who delivered the service. Code
    ''' and description are stored independently, and a mismatch between them is not detected here.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceAziendaErogante() As String
        Get
            Return _CodiceAziendaErogante
        End Get
        Set(ByVal value As String)
            OnCodiceAziendaEroganteChanging(value)
            ReportPropertyChanging("CodiceAziendaErogante")
            _CodiceAziendaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceAziendaErogante")
            OnCodiceAziendaEroganteChanged()
        End Set
    End Property
    Private _CodiceAziendaErogante As String
    Partial Private Sub OnCodiceAziendaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceAziendaEroganteChanged()
    End Sub

    ''' <summary>
    ''' Setting the description does not change the code, and the reverse also holds.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property DescrizioneAziendaErogante() As String
        Get
            Return _DescrizioneAziendaErogante
        End Get
        Set(ByVal value As String)
            OnDescrizioneAziendaEroganteChanging(value)
            ReportPropertyChanging("DescrizioneAziendaErogante")
            _DescrizioneAziendaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescrizioneAziendaErogante")
            OnDescrizioneAziendaEroganteChanged()
        End Set
    End Property
    Private _DescrizioneAziendaErogante As String
    Partial Private Sub OnDescrizioneAziendaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnDescrizioneAziendaEroganteChanged()
    End Sub

    ''' <summary>
    ''' No lookup against a list of units is performed on assignment.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceUnitaErogante() As String
        Get
            Return _CodiceUnitaErogante
        End Get
        Set(ByVal value As String)
            OnCodiceUnitaEroganteChanging(value)
            ReportPropertyChanging("CodiceUnitaErogante")
            _CodiceUnitaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceUnitaErogante")
            OnCodiceUnitaEroganteChanged()
        End Set
    End Property
    Private _CodiceUnitaErogante As String
    Partial Private Sub OnCodiceUnitaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceUnitaEroganteChanged()
    End Sub

    ''' <summary>
    ''' Stored as free text next to its code.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property DescrizioneUnitaErogante() As String
        Get
            Return _DescrizioneUnitaErogante
        End Get
        Set(ByVal value As String)
            OnDescrizioneUnitaEroganteChanging(value)
            ReportPropertyChanging("DescrizioneUnitaErogante")
            _DescrizioneUnitaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DescrizioneUnitaErogante")
            OnDescrizioneUnitaEroganteChanged()
        End Set
    End Property
    Private _DescrizioneUnitaErogante As String
    Partial Private Sub OnDescrizioneUnitaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnDescrizioneUnitaEroganteChanged()
    End Sub

    ''' <summary>
    ''' The responsible person's surname, name and fiscal code are three independent strings, each
    ''' set and tracked separately.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CognomeResponsabileUnitaErogante() As String
        Get
            Return _CognomeResponsabileUnitaErogante
        End Get
        Set(ByVal value As String)
            OnCognomeResponsabileUnitaEroganteChanging(value)
            ReportPropertyChanging("CognomeResponsabileUnitaErogante")
            _CognomeResponsabileUnitaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomeResponsabileUnitaErogante")
            OnCognomeResponsabileUnitaEroganteChanged()
        End Set
    End Property
    Private _CognomeResponsabileUnitaErogante As String
    Partial Private Sub OnCognomeResponsabileUnitaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCognomeResponsabileUnitaEroganteChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property NomeResponsabileUnitaErogante() As String
        Get
            Return _NomeResponsabileUnitaErogante
        End Get
        Set(ByVal value As String)
            OnNomeResponsabileUnitaEroganteChanging(value)
            ReportPropertyChanging("NomeResponsabileUnitaErogante")
            _NomeResponsabileUnitaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeResponsabileUnitaErogante")
            OnNomeResponsabileUnitaEroganteChanged()
        End Set
    End Property
    Private _NomeResponsabileUnitaErogante As String
    Partial Private Sub OnNomeResponsabileUnitaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnNomeResponsabileUnitaEroganteChanged()
    End Sub

    ''' <summary>
    ''' No format or checksum validation of the fiscal code is applied.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodFiscaleResponsabileUnitaErogante() As String
        Get
            Return _CodFiscaleResponsabileUnitaErogante
        End Get
        Set(ByVal value As String)
            OnCodFiscaleResponsabileUnitaEroganteChanging(value)
            ReportPropertyChanging("CodFiscaleResponsabileUnitaErogante")
            _CodFiscaleResponsabileUnitaErogante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodFiscaleResponsabileUnitaErogante")
            OnCodFiscaleResponsabileUnitaEroganteChanged()
        End Set
    End Property
    Private _CodFiscaleResponsabileUnitaErogante As String
    Partial Private Sub OnCodFiscaleResponsabileUnitaEroganteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodFiscaleResponsabileUnitaEroganteChanged()
    End Sub

    ''' <summary>
    ''' The reporting doctor's fields form a third group of doctor data, separate from the
    ''' requesting and prescribing groups, with no copying between them.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CognomeMedicoRefertante() As String
        Get
            Return _CognomeMedicoRefertante
        End Get
        Set(ByVal value As String)
            OnCognomeMedicoRefertanteChanging(value)
            ReportPropertyChanging("CognomeMedicoRefertante")
            _CognomeMedicoRefertante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomeMedicoRefertante")
            OnCognomeMedicoRefertanteChanged()
        End Set
    End Property
    Private _CognomeMedicoRefertante As String
    Partial Private Sub OnCognomeMedicoRefertanteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCognomeMedicoRefertanteChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property NomeMedicoRefertante() As String
        Get
            Return _NomeMedicoRefertante
        End Get
        Set(ByVal value As String)
            OnNomeMedicoRefertanteChanging(value)
            ReportPropertyChanging("NomeMedicoRefertante")
            _NomeMedicoRefertante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeMedicoRefertante")
            OnNomeMedicoRefertanteChanged()
        End Set
    End Property
    Private _NomeMedicoRefertante As String
    Partial Private Sub OnNomeMedicoRefertanteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnNomeMedicoRefertanteChanged()
    End Sub

    ''' <summary>
    ''' Stored verbatim; any validation must happen before the value reaches this setter.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodFiscaleMedicoRefertante() As String
        Get
            Return _CodFiscaleMedicoRefertante
        End Get
        Set(ByVal value As String)
            OnCodFiscaleMedicoRefertanteChanging(value)
            ReportPropertyChanging("CodFiscaleMedicoRefertante")
            _CodFiscaleMedicoRefertante = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodFiscaleMedicoRefertante")
            OnCodFiscaleMedicoRefertanteChanged()
        End Set
    End Property
    Private _CodFiscaleMedicoRefertante As String
    Partial Private Sub OnCodFiscaleMedicoRefertanteChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodFiscaleMedicoRefertanteChanged()
    End Sub

    ''' <summary>
    ''' The prescribing doctor's fields are not linked to CodicePrescrizione by any check in this
    ''' class.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CognomeMedicoPrescrittore() As String
        Get
            Return _CognomeMedicoPrescrittore
        End Get
        Set(ByVal value As String)
            OnCognomeMedicoPrescrittoreChanging(value)
            ReportPropertyChanging("CognomeMedicoPrescrittore")
            _CognomeMedicoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CognomeMedicoPrescrittore")
            OnCognomeMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CognomeMedicoPrescrittore As String
    Partial Private Sub OnCognomeMedicoPrescrittoreChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCognomeMedicoPrescrittoreChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property NomeMedicoPrescrittore() As String
        Get
            Return _NomeMedicoPrescrittore
        End Get
        Set(ByVal value As String)
            OnNomeMedicoPrescrittoreChanging(value)
            ReportPropertyChanging("NomeMedicoPrescrittore")
            _NomeMedicoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("NomeMedicoPrescrittore")
            OnNomeMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _NomeMedicoPrescrittore As String
    Partial Private Sub OnNomeMedicoPrescrittoreChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnNomeMedicoPrescrittoreChanged()
    End Sub

    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodFiscaleMedicoPrescrittore() As String
        Get
            Return _CodFiscaleMedicoPrescrittore
        End Get
        Set(ByVal value As String)
            OnCodFiscaleMedicoPrescrittoreChanging(value)
            ReportPropertyChanging("CodFiscaleMedicoPrescrittore")
            _CodFiscaleMedicoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodFiscaleMedicoPrescrittore")
            OnCodFiscaleMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CodFiscaleMedicoPrescrittore As String
    Partial Private Sub OnCodFiscaleMedicoPrescrittoreChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodFiscaleMedicoPrescrittoreChanged()
    End Sub

    ''' <summary>
    ''' Independent of the other company codes held on the same object.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodiceAziendaMedicoPrescrittore() As String
        Get
            Return _CodiceAziendaMedicoPrescrittore
        End Get
        Set(ByVal value As String)
            OnCodiceAziendaMedicoPrescrittoreChanging(value)
            ReportPropertyChanging("CodiceAziendaMedicoPrescrittore")
            _CodiceAziendaMedicoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceAziendaMedicoPrescrittore")
            OnCodiceAziendaMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CodiceAziendaMedicoPrescrittore As String
    Partial Private Sub OnCodiceAziendaMedicoPrescrittoreChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodiceAziendaMedicoPrescrittoreChanged()
    End Sub

    ''' <summary>
    ''' Free text; no set of allowed types is enforced.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property TipologiaMedicoPrescrittore() As String
        Get
            Return _TipologiaMedicoPrescrittore
        End Get
        Set(ByVal value As String)
            OnTipologiaMedicoPrescrittoreChanging(value)
            ReportPropertyChanging("TipologiaMedicoPrescrittore")
            _TipologiaMedicoPrescrittore = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("TipologiaMedicoPrescrittore")
            OnTipologiaMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _TipologiaMedicoPrescrittore As String
    Partial Private Sub OnTipologiaMedicoPrescrittoreChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnTipologiaMedicoPrescrittoreChanged()
    End Sub

    ''' <summary>
    ''' A date held as text, like the other date properties, so ordering by it compares strings, not
    ''' dates.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property DataValidazioneReferto() As String
        Get
            Return _DataValidazioneReferto
        End Get
        Set(ByVal value As String)
            OnDataValidazioneRefertoChanging(value)
            ReportPropertyChanging("DataValidazioneReferto")
            _DataValidazioneReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataValidazioneReferto")
            OnDataValidazioneRefertoChanged()
        End Set
    End Property
    Private _DataValidazioneReferto As String
    Partial Private Sub OnDataValidazioneRefertoChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnDataValidazioneRefertoChanged()
    End Sub

    ''' <summary>
    ''' Stored without any lookup of the booking it refers to.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property CodicePrenotazione() As String
        Get
            Return _CodicePrenotazione
        End Get
        Set(ByVal value As String)
            OnCodicePrenotazioneChanging(value)
            ReportPropertyChanging("CodicePrenotazione")
            _CodicePrenotazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodicePrenotazione")
            OnCodicePrenotazioneChanged()
        End Set
    End Property
    Private _CodicePrenotazione As String
    Partial Private Sub OnCodicePrenotazioneChanging(ByVal value As String)
    End Sub

    Partial Private Sub OnCodicePrenotazioneChanged()
    End Sub

    ''' <summary>
    ''' Nullable(Of Byte) accepts Nothing or any value from 0 to 255. This class gives no meaning to
    ''' particular values, so any byte is stored as given.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return _Processato
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnProcessatoChanging(value)
            ReportPropertyChanging("Processato")
            ' SetValidValue passes nullable values through, so clearing the flag to Nothing is
            ' tracked like any other change.
            _Processato = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Processato")
            OnProcessatoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Holds no value on a new instance, which is distinct from an explicit 0.
    ''' </summary>
    Private _Processato As Nullable(Of Byte)
    Partial Private Sub OnProcessatoChanging(ByVal value As Nullable(Of Byte))
    End Sub

    Partial Private Sub OnProcessatoChanged()
    End Sub

    ''' <summary>
    ''' Only stores the flag; nothing in this class reads it or alters the patient fields when it
    ''' changes.
    ''' </summary>
    <EdmScalarProperty()>
    <DataMember()>
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return _AnagraficaCriptata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnAnagraficaCriptataChanging(value)
            ReportPropertyChanging("AnagraficaCriptata")
            ' Any byte or Nothing is accepted; no range narrower than 0 to 255 is enforced.
            _AnagraficaCriptata = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("AnagraficaCriptata")
            OnAnagraficaCriptataChanged()
        End Set
    End Property
    ''' <summary>
    ''' The last backing field, with no value until it is assigned.
    ''' </summary>
    Private _AnagraficaCriptata As Nullable(Of Byte)
    Partial Private Sub OnAnagraficaCriptataChanging(ByVal value As Nullable(Of Byte))
    End Sub

    Partial Private Sub OnAnagraficaCriptataChanged()
    End Sub

#End Region

End Class
