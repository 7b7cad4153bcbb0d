' Maps six tables of the GARRINIXModel entity model to Entity Framework EntityObject classes,
' which an ObjectContext can track and which can be serialized either as data contracts or with
' binary serialization. Each class has a static factory that fills only its key properties. Every
' property setter takes the same path: a partial Changing hook, ReportPropertyChanging, validation
' through StructuralObject.SetValidValue, ReportPropertyChanged, and then a partial Changed hook.
' Only the key setters skip that path when the new value equals the current one. Most columns,
' including those holding dates, are plain nullable strings or Nullable(Of Byte) flags, and the
' setters apply no format or range checks.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable(), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblTempReferti"), _
DataContract(IsReference:=True)> _
Partial Public Class dbDOGE_tblTempReferti
    Inherits EntityObject

    ''' <summary>
    ''' Maps the dbDOGE_tblTempReferti entity of GARRINIXModel; the EdmEntityType name must match
    ''' the model's entity exactly. IsReference on the data contract serializes a shared
    ''' instance once and keeps its references. The factory sets only the key. Because the field
    ''' starts at 0, CreatedbDOGE_tblTempReferti(0) skips the setter body and raises no events,
    ''' while 42 runs the full notification sequence on the detached object.
    ''' </summary>
    Public Shared Function CreatedbDOGE_tblTempReferti(ByVal iDNotifica As Integer) As dbDOGE_tblTempReferti
        ' The new instance starts with every field at its type default: strings are Nothing, the
        ' Nullable(Of Byte) flags have no value and IDNotifica is 0. Every column except the key
        ' stays that way until a caller assigns it.
        Dim c As dbDOGE_tblTempReferti = New dbDOGE_tblTempReferti()
        ' The key is assigned through the property and not the field, so an OnIDNotificaChanging
        ' implementation in another part of this partial class also sees values coming from the
        ' factory.
        c.IDNotifica = iDNotifica
        Return c
    End Function

    ''' <summary>
    ''' Backing field that the getter returns directly. Writes should go through the property setter
    ''' so that the change tracker is told about them; assigning the field directly would bypass all
    ''' notifications.
    ''' </summary>
    Private _Cognome As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Cognome() As String
        Get
            Return Me._Cognome
        End Get
        Set(ByVal value As String)
            ' The order matters here: the Changing hook and ReportPropertyChanging run while the
            ' field still holds the old value, so the tracker and any hook can still read it.
            ' Moving the assignment above them would make the new value look like the original.
            Me.OnCognomeChanging(value)
            Me.ReportPropertyChanging("Cognome")
            ' Passing True tells SetValidValue that Nothing is allowed. Unlike the key setters,
            ' there is no equality check, so assigning the current surname again still raises both
            ' notifications and both hooks.
            Me._Cognome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Cognome")
            Me.OnCognomeChanged()
        End Set
    End Property
    Partial Private Sub OnCognomeChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCognomeChanged()
    End Sub

    ''' <summary>
    ''' Same pattern as Cognome. No trimming or case change is applied, so the stored text is
    ''' exactly what the caller passed.
    ''' </summary>
    Private _Nome As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me.OnNomeChanging(value)
            Me.ReportPropertyChanging("Nome")
            Me._Nome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nome")
            Me.OnNomeChanged()
        End Set
    End Property
    Partial Private Sub OnNomeChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnNomeChanged()
    End Sub

    ''' <summary>
    ''' Free text. This setter makes no length or format check, so malformed input is accepted here
    ''' and any limit comes into play only when the row is saved.
    ''' </summary>
    Private _CF As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CF() As String
        Get
            Return Me._CF
        End Get
        Set(ByVal value As String)
            Me.OnCFChanging(value)
            Me.ReportPropertyChanging("CF")
            Me._CF = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CF")
            Me.OnCFChanged()
        End Set
    End Property
    Partial Private Sub OnCFChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCFChanged()
    End Sub

    ''' <summary>
    ''' Typed as String and not Date. The setter does no parsing, so an empty string or text in any
    ''' format is stored unchanged, and callers that need a date must convert it themselves.
    ''' </summary>
    Private _DataNascita As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataNascita() As String
        Get
            Return Me._DataNascita
        End Get
        Set(ByVal value As String)
            Me.OnDataNascitaChanging(value)
            Me.ReportPropertyChanging("DataNascita")
            Me._DataNascita = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataNascita")
            Me.OnDataNascitaChanged()
        End Set
    End Property
    Partial Private Sub OnDataNascitaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDataNascitaChanged()
    End Sub

    ''' <summary>
    ''' This is the only key of the entity (EntityKeyProperty True, IsNullable False). Being an
    ''' Integer, it can never be Nothing, so an instance whose key was never set simply carries 0.
    ''' </summary>
    Private _IDNotifica As Integer
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property IDNotifica() As Integer
        Get
            Return Me._IDNotifica
        End Get
        Set(ByVal value As Integer)
            ' Equality guard. For example, with the field at 7, assigning 7 returns at once with
            ' no hooks and no notifications, while assigning 8 runs the full sequence. The non-key
            ' setters in this file have no such guard.
            If (Me._IDNotifica <> value) Then
                Me.OnIDNotificaChanging(value)
                Me.ReportPropertyChanging("IDNotifica")
                ' For a plain Integer, SetValidValue hands the value straight back. The call keeps
                ' this setter in the same shape as the others.
                Me._IDNotifica = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("IDNotifica")
                ' The Changed hook runs last, after the tracker has recorded the new key, so an
                ' implementation of it sees the updated value through the property.
                Me.OnIDNotificaChanged()
            End If
        End Set
    End Property
    Partial Private Sub OnIDNotificaChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnIDNotificaChanged()
    End Sub

    ''' <summary>
    ''' Not marked as a key, so nothing in this class stops two instances from carrying the same
    ''' value here.
    ''' </summary>
    Private _CodiceUnivocoNotifica As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceUnivocoNotifica() As String
        Get
            Return Me._CodiceUnivocoNotifica
        End Get
        Set(ByVal value As String)
            Me.OnCodiceUnivocoNotificaChanging(value)
            Me.ReportPropertyChanging("CodiceUnivocoNotifica")
            Me._CodiceUnivocoNotifica = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceUnivocoNotifica")
            Me.OnCodiceUnivocoNotificaChanged()
        End Set
    End Property
    Partial Private Sub OnCodiceUnivocoNotificaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceUnivocoNotificaChanged()
    End Sub

    ''' <summary>
    ''' Held as text like DataNascita. Nothing here ties it to any other column or checks its
    ''' format.
    ''' </summary>
    Private _DataNotifica As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataNotifica() As String
        Get
            Return Me._DataNotifica
        End Get
        Set(ByVal value As String)
            Me.OnDataNotificaChanging(value)
            Me.ReportPropertyChanging("DataNotifica")
            Me._DataNotifica = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataNotifica")
            Me.OnDataNotificaChanged()
        End Set
    End Property
    Partial Private Sub OnDataNotificaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDataNotificaChanged()
    End Sub

    ''' <summary>
    ''' TipoDocumento and SubTipoDocumento are independent columns. Either can be set or left
    ''' Nothing without the other, and no pairing between them is enforced.
    ''' </summary>
    Private _TipoDocumento As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property TipoDocumento() As String
        Get
            Return Me._TipoDocumento
        End Get
        Set(ByVal value As String)
            Me.OnTipoDocumentoChanging(value)
            Me.ReportPropertyChanging("TipoDocumento")
            Me._TipoDocumento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoDocumento")
            Me.OnTipoDocumentoChanged()
        End Set
    End Property
    Partial Private Sub OnTipoDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTipoDocumentoChanged()
    End Sub

    Private _SubTipoDocumento As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property SubTipoDocumento() As String
        Get
            Return Me._SubTipoDocumento
        End Get
        Set(ByVal value As String)
            Me.OnSubTipoDocumentoChanging(value)
            Me.ReportPropertyChanging("SubTipoDocumento")
            Me._SubTipoDocumento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("SubTipoDocumento")
            Me.OnSubTipoDocumentoChanged()
        End Set
    End Property
    Partial Private Sub OnSubTipoDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnSubTipoDocumentoChanged()
    End Sub

    ''' <summary>
    ''' A plain nullable column in this entity. dbDOGE_tblTempSAASN uses a property with the same
    ''' name as its key, but no code here compares values across the two classes.
    ''' </summary>
    Private _CodiceUnivoco As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceUnivoco() As String
        Get
            Return Me._CodiceUnivoco
        End Get
        Set(ByVal value As String)
            Me.OnCodiceUnivocoChanging(value)
            Me.ReportPropertyChanging("CodiceUnivoco")
            Me._CodiceUnivoco = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceUnivoco")
            Me.OnCodiceUnivocoChanged()
        End Set
    End Property
    Partial Private Sub OnCodiceUnivocoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceUnivocoChanged()
    End Sub

    ''' <summary>
    ''' Nullable(Of Byte) gives callers 257 possible states: Nothing, or a number from 0 to 255. The
    ''' setter passes any of them through, so code that reads this flag must handle HasValue being
    ''' False.
    ''' </summary>
    Private _Storica As Nullable(Of Byte)
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Storica() As Nullable(Of Byte)
        Get
            Return Me._Storica
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnStoricaChanging(value)
            Me.ReportPropertyChanging("Storica")
            ' No range or value check is made for the flag; Nothing is stored as an empty Nullable
            ' and not converted to 0.
            Me._Storica = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Storica")
            Me.OnStoricaChanged()
        End Set
    End Property
    Partial Private Sub OnStoricaChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnStoricaChanged()
    End Sub

    ''' <summary>
    ''' The hooks called by this setter are named OnElaboratChanging and OnElaboratChanged. An
    ''' implementation in another part of the class must use exactly those declared names, or it
    ''' will never be invoked.
    ''' </summary>
    Private _Elaborata As Nullable(Of Byte)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Elaborata() As Nullable(Of Byte)
        Get
            Return Me._Elaborata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnElaboratChanging(value)
            Me.ReportPropertyChanging("Elaborata")
            Me._Elaborata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Elaborata")
            Me.OnElaboratChanged()
        End Set
    End Property
    Partial Private Sub OnElaboratChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnElaboratChanged()
    End Sub

    ''' <summary>
    ''' Only a Byte flag. Nothing in this class encrypts or decrypts the other columns, whatever
    ''' value it holds.
    ''' </summary>
    Private _AnagraficaCriptata As Nullable(Of Byte)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return Me._AnagraficaCriptata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnAnagraficaCriptataChanging(value)
            Me.ReportPropertyChanging("AnagraficaCriptata")
            Me._AnagraficaCriptata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AnagraficaCriptata")
            Me.OnAnagraficaCriptataChanged()
        End Set
    End Property
    Partial Private Sub OnAnagraficaCriptataChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnAnagraficaCriptataChanged()
    End Sub

End Class

<Serializable(), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblTempReportSain"), _
DataContract(IsReference:=True)> _
Partial Public Class dbDOGE_tblTempReportSain
    Inherits EntityObject

    ''' <summary>
    ''' Same key-only factory as the other notification tables. CreatedbDOGE_tblTempReportSain(0)
    ''' returns an object indistinguishable from one made with New, because the guarded setter does
    ''' nothing when 0 is assigned over 0.
    ''' </summary>
    Public Shared Function CreatedbDOGE_tblTempReportSain(ByVal iDNotifica As Integer) As dbDOGE_tblTempReportSain
        Dim c As dbDOGE_tblTempReportSain = New dbDOGE_tblTempReportSain()
        c.IDNotifica = iDNotifica
        Return c
    End Function

    ''' <summary>
    ''' Sole key of this entity. As in dbDOGE_tblTempReferti, its default of 0 is what an instance
    ''' holds until the key is assigned.
    ''' </summary>
    Private _IDNotifica As Integer
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property IDNotifica() As Integer
        Get
            Return Me._IDNotifica
        End Get
        Set(ByVal value As Integer)
            ' A repeated assignment of the same key is a no-op. This keeps the factory and callers
            ' from reporting a key change that did not happen.
            If (Me._IDNotifica <> value) Then
                Me.OnIDNotificaChanging(value)
                Me.ReportPropertyChanging("IDNotifica")
                Me._IDNotifica = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("IDNotifica")
                Me.OnIDNotificaChanged()
            End If
        End Set
    End Property
    Partial Private Sub OnIDNotificaChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnIDNotificaChanged()
    End Sub

    ''' <summary>
    ''' The string literals passed to ReportPropertyChanging and ReportPropertyChanged must equal
    ''' the property name. Renaming the property without also changing these literals would break
    ''' change tracking for the column.
    ''' </summary>
    Private _CodiceUnivoco As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property CodiceUnivoco() As String
        Get
            Return Me._CodiceUnivoco
        End Get
        Set(ByVal value As String)
            Me.OnCodiceUnivocoChanging(value)
            Me.ReportPropertyChanging("CodiceUnivoco")
            Me._CodiceUnivoco = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceUnivoco")
            Me.OnCodiceUnivocoChanged()
        End Set
    End Property
    Partial Private Sub OnCodiceUnivocoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceUnivocoChanged()
    End Sub

    ''' <summary>
    ''' Text column with no format check, set and reported the same way as the other nullable
    ''' strings.
    ''' </summary>
    Private _DataNotifica As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataNotifica() As String
        Get
            Return Me._DataNotifica
        End Get
        Set(ByVal value As String)
            Me.OnDataNotificaChanging(value)
            Me.ReportPropertyChanging("DataNotifica")
            Me._DataNotifica = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataNotifica")
            Me.OnDataNotificaChanged()
        End Set
    End Property
    Partial Private Sub OnDataNotificaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDataNotificaChanged()
    End Sub

    ''' <summary>
    ''' Free text: no set of allowed states is enforced, so any string or Nothing is accepted.
    ''' </summary>
    Private _StatoNotifica As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property StatoNotifica() As String
        Get
            Return Me._StatoNotifica
        End Get
        Set(ByVal value As String)
            Me.OnStatoNotificaChanging(value)
            Me.ReportPropertyChanging("StatoNotifica")
            Me._StatoNotifica = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("StatoNotifica")
            Me.OnStatoNotificaChanged()
        End Set
    End Property
    Partial Private Sub OnStatoNotificaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnStatoNotificaChanged()
    End Sub

    Private _TipoDocumento As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property TipoDocumento() As String
        Get
            Return Me._TipoDocumento
        End Get
        Set(ByVal value As String)
            Me.OnTipoDocumentoChanging(value)
            Me.ReportPropertyChanging("TipoDocumento")
            Me._TipoDocumento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoDocumento")
            Me.OnTipoDocumentoChanged()
        End Set
    End Property
    Partial Private Sub OnTipoDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTipoDocumentoChanged()
    End Sub

    Private _SubTipoDocumento As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property SubTipoDocumento() As String
        Get
            Return Me._SubTipoDocumento
        End Get
        Set(ByVal value As String)
            Me.OnSubTipoDocumentoChanging(value)
            Me.ReportPropertyChanging("SubTipoDocumento")
            Me._SubTipoDocumento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("SubTipoDocumento")
            Me.OnSubTipoDocumentoChanged()
        End Set
    End Property
    Partial Private Sub OnSubTipoDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnSubTipoDocumentoChanged()
    End Sub

    ''' <summary>
    ''' Kept as text alongside DataNotifica. No code here keeps the two values consistent with each
    ''' other.
    ''' </summary>
    Private _TimeStampNotifica As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property TimeStampNotifica() As String
        Get
            Return Me._TimeStampNotifica
        End Get
        Set(ByVal value As String)
            Me.OnTimeStampNotificaChanging(value)
            Me.ReportPropertyChanging("TimeStampNotifica")
            Me._TimeStampNotifica = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TimeStampNotifica")
            Me.OnTimeStampNotificaChanged()
        End Set
    End Property
    Partial Private Sub OnTimeStampNotificaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTimeStampNotificaChanged()
    End Sub

    ''' <summary>
    ''' Despite the ID prefix, this is a nullable String with EntityKeyProperty False, so it plays
    ''' no part in the entity's identity within a context.
    ''' </summary>
    Private _IDDocumento As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property IDDocumento() As String
        Get
            Return Me._IDDocumento
        End Get
        Set(ByVal value As String)
            Me.OnIDDocumentoChanging(value)
            Me.ReportPropertyChanging("IDDocumento")
            Me._IDDocumento = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("IDDocumento")
            Me.OnIDDocumentoChanged()
        End Set
    End Property
    Partial Private Sub OnIDDocumentoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnIDDocumentoChanged()
    End Sub

    ''' <summary>
    ''' Same unguarded pattern as the other strings: every assignment, even of an identical value,
    ''' raises both notifications.
    ''' </summary>
    Private _Cognome As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Cognome() As String
        Get
            Return Me._Cognome
        End Get
        Set(ByVal value As String)
            Me.OnCognomeChanging(value)
            Me.ReportPropertyChanging("Cognome")
            Me._Cognome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Cognome")
            Me.OnCognomeChanged()
        End Set
    End Property
    Partial Private Sub OnCognomeChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCognomeChanged()
    End Sub

    ''' <summary>
    ''' Stored exactly as passed; no trimming or validation is applied.
    ''' </summary>
    Private _Nome As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me.OnNomeChanging(value)
            Me.ReportPropertyChanging("Nome")
            Me._Nome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nome")
            Me.OnNomeChanged()
        End Set
    End Property
    Partial Private Sub OnNomeChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnNomeChanged()
    End Sub

    ''' <summary>
    ''' A String and not a Date, so no conversion happens on assignment.
    ''' </summary>
    Private _DataNascita As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property DataNascita() As String
        Get
            Return Me._DataNascita
        End Get
        Set(ByVal value As String)
            Me.OnDataNascitaChanging(value)
            Me.ReportPropertyChanging("DataNascita")
            Me._DataNascita = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataNascita")
            Me.OnDataNascitaChanged()
        End Set
    End Property
    Partial Private Sub OnDataNascitaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDataNascitaChanged()
    End Sub

    ''' <summary>
    ''' Any string is accepted, of any length, including Nothing.
    ''' </summary>
    Private _Sesso As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Sesso() As String
        Get
            Return Me._Sesso
        End Get
        Set(ByVal value As String)
            Me.OnSessoChanging(value)
            Me.ReportPropertyChanging("Sesso")
            Me._Sesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Sesso")
            Me.OnSessoChanged()
        End Set
    End Property
    Partial Private Sub OnSessoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnSessoChanged()
    End Sub

    ''' <summary>
    ''' The name of this property and of its reported literal must match the model column. It is not
    ''' synchronized with similarly named columns in other classes.
    ''' </summary>
    Private _CodiceFiscale As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceFiscale() As String
        Get
            Return Me._CodiceFiscale
        End Get
        Set(ByVal value As String)
            Me.OnCodiceFiscaleChanging(value)
            Me.ReportPropertyChanging("CodiceFiscale")
            Me._CodiceFiscale = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceFiscale")
            Me.OnCodiceFiscaleChanged()
        End Set
    End Property
    Partial Private Sub OnCodiceFiscaleChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceFiscaleChanged()
    End Sub

    ''' <summary>
    ''' Nullable byte flag: Nothing or 0 to 255, stored unchanged by the setter.
    ''' </summary>
    Private _Processato As Nullable(Of Byte)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return Me._Processato
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnProcessatoChanging(value)
            Me.ReportPropertyChanging("Processato")
            Me._Processato = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Processato")
            Me.OnProcessatoChanged()
        End Set
    End Property
    Partial Private Sub OnProcessatoChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnProcessatoChanged()
    End Sub

    ''' <summary>
    ''' Free text with no enforced set of values.
    ''' </summary>
    Private _TipoProcesso As String
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property TipoProcesso() As String
        Get
            Return Me._TipoProcesso
        End Get
        Set(ByVal value As String)
            Me.OnTipoProcessoChanging(value)
            Me.ReportPropertyChanging("TipoProcesso")
            Me._TipoProcesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoProcesso")
            Me.OnTipoProcessoChanged()
        End Set
    End Property
    Partial Private Sub OnTipoProcessoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTipoProcessoChanged()
    End Sub

    ''' <summary>
    ''' A flag like the one in dbDOGE_tblTempReferti. This class performs no encryption based on it.
    ''' </summary>
    Private _AnagraficaCriptata As Nullable(Of Byte)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return Me._AnagraficaCriptata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnAnagraficaCriptataChanging(value)
            Me.ReportPropertyChanging("AnagraficaCriptata")
            Me._AnagraficaCriptata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AnagraficaCriptata")
            Me.OnAnagraficaCriptataChanged()
        End Set
    End Property
    Partial Private Sub OnAnagraficaCriptataChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnAnagraficaCriptataChanged()
    End Sub

End Class

<Serializable(), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblTempSAASN"), _
DataContract(IsReference:=True)> _
Partial Public Class dbDOGE_tblTempSAASN
    Inherits EntityObject

    ''' <summary>
    ''' The key here is a String. A fresh instance holds Nothing, and VB string comparison treats
    ''' Nothing as equal to an empty string. So CreatedbDOGE_tblTempSAASN("") or
    ''' CreatedbDOGE_tblTempSAASN(Nothing) skips the setter body and leaves the key as Nothing,
    ''' while CreatedbDOGE_tblTempSAASN("A1") runs the full sequence.
    ''' </summary>
    Public Shared Function CreatedbDOGE_tblTempSAASN(ByVal codiceUnivoco As String) As dbDOGE_tblTempSAASN
        Dim c As dbDOGE_tblTempSAASN = New dbDOGE_tblTempSAASN()
        c.CodiceUnivoco = codiceUnivoco
        Return c
    End Function

    ''' <summary>
    ''' Non-nullable string key (IsNullable False), unlike every other string column in this class.
    ''' </summary>
    Private _CodiceUnivoco As String
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property CodiceUnivoco() As String
        Get
            Return Me._CodiceUnivoco
        End Get
        Set(ByVal value As String)
            ' The guard uses VB's <> on strings, so a change between Nothing and an empty string
            ' counts as no change and raises nothing.
            If (Me._CodiceUnivoco <> value) Then
                Me.OnCodiceUnivocoChanging(value)
                Me.ReportPropertyChanging("CodiceUnivoco")
                ' Passing False makes SetValidValue refuse Nothing by throwing. With the field at
                ' "A1", assigning Nothing passes the guard and reaches this line, so
                ' ReportPropertyChanging has already been raised while ReportPropertyChanged and
                ' the Changed hook never run.
                Me._CodiceUnivoco = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("CodiceUnivoco")
                Me.OnCodiceUnivocoChanged()
            End If
        End Set
    End Property
    Partial Private Sub OnCodiceUnivocoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceUnivocoChanged()
    End Sub

    ''' <summary>
    ''' The only non-key column of this entity: a nullable byte flag that is stored without a range
    ''' check.
    ''' </summary>
    Private _Salvata As Nullable(Of Byte)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Salvata() As Nullable(Of Byte)
        Get
            Return Me._Salvata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            Me.OnSalvataChanging(value)
            Me.ReportPropertyChanging("Salvata")
            Me._Salvata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Salvata")
            Me.OnSalvataChanged()
        End Set
    End Property
    Partial Private Sub OnSalvataChanging(ByVal value As Global.System.Nullable(Of Global.System.Byte))
    End Sub
    Partial Private Sub OnSalvataChanged()
    End Sub

End Class

<Serializable(), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblTempTopic"), _
DataContract(IsReference:=True)> _
Partial Public Class dbDOGE_tblTempTopic
    Inherits EntityObject

    ''' <summary>
    ''' Integer-keyed factory, identical in behavior to the one in dbDOGE_tblTempReferti.
    ''' </summary>
    Public Shared Function CreatedbDOGE_tblTempTopic(ByVal iDNotifica As Integer) As dbDOGE_tblTempTopic
        Dim c As dbDOGE_tblTempTopic = New dbDOGE_tblTempTopic()
        c.IDNotifica = iDNotifica
        Return c
    End Function

    ''' <summary>
    ''' In this class the partial hooks are declared above each property and not below it. The order
    ''' of the declarations has no effect on behavior.
    ''' </summary>
    Private _IDNotifica As Integer
    Private Partial Sub OnIDNotificaChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnIDNotificaChanged()
    End Sub
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property IDNotifica() As Integer
        Get
            Return _IDNotifica
        End Get
        Set(ByVal value As Integer)
            ' A guard like the one in the other Integer keys. Assigning the current value leaves
            ' the tracker untouched.
            If _IDNotifica <> value Then
                OnIDNotificaChanging(value)
                ReportPropertyChanging("IDNotifica")
                ' Assignment happens between the two reports, so the tracker sees the old value
                ' when it is told of the change and the new one afterwards.
                _IDNotifica = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDNotifica")
                OnIDNotificaChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable text column. The unqualified calls in this setter resolve to the same members as
    ''' the Me. calls used elsewhere.
    ''' </summary>
    Private _DataNotifica As String
    Private Partial Sub OnDataNotificaChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnDataNotificaChanged()
    End Sub
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property DataNotifica() As String
        Get
            Return _DataNotifica
        End Get
        Set(ByVal value As String)
            ' There is no equality check, so repeating the same date text still marks a change
            ' through both notifications.
            OnDataNotificaChanging(value)
            ReportPropertyChanging("DataNotifica")
            _DataNotifica = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataNotifica")
            OnDataNotificaChanged()
        End Set
    End Property

    ''' <summary>
    ''' Independent of SubTipoDocumento; either may be Nothing on its own.
    ''' </summary>
    Private _TipoDocumento As String
    Private Partial Sub OnTipoDocumentoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnTipoDocumentoChanged()
    End Sub
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property TipoDocumento() As String
        Get
            Return _TipoDocumento
        End Get
        Set(ByVal value As String)
            OnTipoDocumentoChanging(value)
            ReportPropertyChanging("TipoDocumento")
            _TipoDocumento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("TipoDocumento")
            OnTipoDocumentoChanged()
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no link to TipoDocumento enforced.
    ''' </summary>
    Private _SubTipoDocumento As String
    Private Partial Sub OnSubTipoDocumentoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnSubTipoDocumentoChanged()
    End Sub
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property SubTipoDocumento() As String
        Get
            Return _SubTipoDocumento
        End Get
        Set(ByVal value As String)
            OnSubTipoDocumentoChanging(value)
            ReportPropertyChanging("SubTipoDocumento")
            _SubTipoDocumento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("SubTipoDocumento")
            OnSubTipoDocumentoChanged()
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable column here, not a key, so duplicates across instances are possible.
    ''' </summary>
    Private _CodiceUnivoco As String
    Private Partial Sub OnCodiceUnivocoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnCodiceUnivocoChanged()
    End Sub
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceUnivoco() As String
        Get
            Return _CodiceUnivoco
        End Get
        Set(ByVal value As String)
            OnCodiceUnivocoChanging(value)
            ReportPropertyChanging("CodiceUnivoco")
            _CodiceUnivoco = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceUnivoco")
            OnCodiceUnivocoChanged()
        End Set
    End Property

    ''' <summary>
    ''' Nullable byte flag: any of the 256 byte values or Nothing.
    ''' </summary>
    Private _Storica As Nullable(Of Byte)
    Private Partial Sub OnStoricaChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnStoricaChanged()
    End Sub
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Storica() As Nullable(Of Byte)
        Get
            Return _Storica
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnStoricaChanging(value)
            ReportPropertyChanging("Storica")
            _Storica = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Storica")
            OnStoricaChanged()
        End Set
    End Property

    ''' <summary>
    ''' Uses the hook names OnElaboratChanging and OnElaboratChanged, as in dbDOGE_tblTempReferti.
    ''' </summary>
    Private _Elaborata As Nullable(Of Byte)
    Private Partial Sub OnElaboratChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnElaboratChanged()
    End Sub
    <DataMember(), EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Elaborata() As Nullable(Of Byte)
        Get
            Return _Elaborata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnElaboratChanging(value)
            ReportPropertyChanging("Elaborata")
            _Elaborata = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Elaborata")
            OnElaboratChanged()
        End Set
    End Property

End Class

<Serializable(), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbRefertiPdf_tblPdf"), _
DataContract(IsReference:=True)> _
Partial Public Class dbRefertiPdf_tblPdf
    Inherits EntityObject

    ''' <summary>
    ''' String-keyed factory with the same rule as dbDOGE_tblTempSAASN: an empty string or Nothing
    ''' leaves the key Nothing without notifications, and any non-empty text runs the setter.
    ''' </summary>
    Public Shared Function CreatedbRefertiPdf_tblPdf(ByVal codiceReferto As String) As dbRefertiPdf_tblPdf
        Dim c As dbRefertiPdf_tblPdf = New dbRefertiPdf_tblPdf()
        c.CodiceReferto = codiceReferto
        Return c
    End Function

    ''' <summary>
    ''' Sole key, non-nullable. Once a non-empty value is set, trying to assign Nothing reaches
    ''' SetValidValue with False and throws after ReportPropertyChanging has been raised.
    ''' </summary>
    Private _CodiceReferto As String
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property CodiceReferto() As String
        Get
            Return Me._CodiceReferto
        End Get
        Set(ByVal value As String)
            ' String comparison under VB rules, so Nothing and an empty string count as equal.
            If (Me._CodiceReferto <> value) Then
                Me.OnCodiceRefertoChanging(value)
                Me.ReportPropertyChanging("CodiceReferto")
                Me._CodiceReferto = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("CodiceReferto")
                Me.OnCodiceRefertoChanged()
            End If
        End Set
    End Property
    Partial Private Sub OnCodiceRefertoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceRefertoChanged()
    End Sub

    ''' <summary>
    ''' A byte array column, nullable, so Nothing is an accepted value on assignment.
    ''' </summary>
    Private _Pdf As Byte()
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property Pdf() As Byte()
        Get
            ' Unlike every other getter in this file, this read goes through
            ' StructuralObject.GetValidValue instead of returning the field directly. Callers get
            ' whatever that helper produces for the stored array.
            Return StructuralObject.GetValidValue(Me._Pdf)
        End Get
        Set(ByVal value As Byte())
            Me.OnPdfChanging(value)
            Me.ReportPropertyChanging("Pdf")
            ' Passing True allows Nothing, which clears the column. No size check is made, so
            ' arrays of any length are accepted here.
            Me._Pdf = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Pdf")
            Me.OnPdfChanged()
        End Set
    End Property
    Partial Private Sub OnPdfChanging(ByVal value As Global.System.Byte())
    End Sub
    Partial Private Sub OnPdfChanged()
    End Sub

    ''' <summary>
    ''' Separate text column, not part of the key. Nothing here keeps it related to CodiceReferto.
    ''' </summary>
    Private _CodiceRefertoComune As String
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodiceRefertoComune() As String
        Get
            Return Me._CodiceRefertoComune
        End Get
        Set(ByVal value As String)
            Me.OnCodiceRefertoComuneChanging(value)
            Me.ReportPropertyChanging("CodiceRefertoComune")
            Me._CodiceRefertoComune = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodiceRefertoComune")
            Me.OnCodiceRefertoComuneChanged()
        End Set
    End Property
    Partial Private Sub OnCodiceRefertoComuneChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodiceRefertoComuneChanged()
    End Sub

    ''' <summary>
    ''' Nullable(Of Short) limits the value to -32768 through 32767, or Nothing. The setter does not
    ''' check the sign, so 0 or negative versions are stored as given.
    ''' </summary>
    Private _VersioneReferto As Nullable(Of Short)
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property VersioneReferto() As Nullable(Of Short)
        Get
            Return Me._VersioneReferto
        End Get
        Set(ByVal value As Nullable(Of Short))
            Me.OnVersioneRefertoChanging(value)
            Me.ReportPropertyChanging("VersioneReferto")
            ' A value outside the Short range cannot arrive here; a caller converting a larger
            ' Integer would fail in its own conversion before this setter runs.
            Me._VersioneReferto = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("VersioneReferto")
            Me.OnVersioneRefertoChanged()
        End Set
    End Property
    Partial Private Sub OnVersioneRefertoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int16))
    End Sub
    Partial Private Sub OnVersioneRefertoChanged()
    End Sub

End Class

<Serializable(), _
DataContract(IsReference:=True), _
EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbRefertiPdf_tblReferti")> _
Partial Public Class dbRefertiPdf_tblReferti
    Inherits EntityObject

    ''' <summary>
    ''' Sets all three key parts in the order IDAssistito, IDPrescrizione, CodiceReferto, each
    ''' through its guarded setter. For example, CreatedbDOGE_tblTempReferti... no,
    ''' CreatedbRefertiPdf_tblReferti(0, 5, "R1") skips the first assignment because 0 equals the
    ''' default, and raises notifications only for the other two.
    ''' </summary>
    Public Shared Function CreatedbRefertiPdf_tblReferti(ByVal iDAssistito As Integer, ByVal iDPrescrizione As Integer, ByVal codiceReferto As String) As dbRefertiPdf_tblReferti
        Dim c As dbRefertiPdf_tblReferti = New dbRefertiPdf_tblReferti()
        c.IDAssistito = iDAssistito
        c.IDPrescrizione = iDPrescrizione
        c.CodiceReferto = codiceReferto
        Return c
    End Function

    ''' <summary>
    ''' First of three key properties. Identity is the combination of all three, so two rows may
    ''' share IDAssistito as long as the other parts differ.
    ''' </summary>
    Private _IDAssistito As Integer
    Private Partial Sub OnIDAssistitoChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnIDAssistitoChanged()
    End Sub
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property IDAssistito() As Integer
        Get
            Return _IDAssistito
        End Get
        Set(ByVal value As Integer)
            ' A guarded key setter. Assigning the value already held raises nothing.
            If _IDAssistito <> value Then
                OnIDAssistitoChanging(value)
                ReportPropertyChanging("IDAssistito")
                _IDAssistito = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDAssistito")
                OnIDAssistitoChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key part. It is an Integer, so it can never be Nothing and defaults to 0.
    ''' </summary>
    Private _IDPrescrizione As Integer
    Private Partial Sub OnIDPrescrizioneChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnIDPrescrizioneChanged()
    End Sub
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property IDPrescrizione() As Integer
        Get
            Return _IDPrescrizione
        End Get
        Set(ByVal value As Integer)
            ' Same guard as IDAssistito. Only a real change reaches the tracker.
            If _IDPrescrizione <> value Then
                OnIDPrescrizioneChanging(value)
                ReportPropertyChanging("IDPrescrizione")
                _IDPrescrizione = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDPrescrizione")
                OnIDPrescrizioneChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Third key part and the only string in the composite key. It starts as Nothing on a new
    ''' instance.
    ''' </summary>
    Private _CodiceReferto As String
    Private Partial Sub OnCodiceRefertoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnCodiceRefertoChanged()
    End Sub
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property CodiceReferto() As String
        Get
            Return _CodiceReferto
        End Get
        Set(ByVal value As String)
            ' Nothing and an empty string compare equal here, so the factory called with an empty
            ' string leaves this part Nothing.
            If _CodiceReferto <> value Then
                OnCodiceRefertoChanging(value)
                ReportPropertyChanging("CodiceReferto")
                ' False rejects Nothing by throwing. Changing from a non-empty value to Nothing
                ' fails here, after the Changing hook and ReportPropertyChanging have already run.
                _CodiceReferto = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("CodiceReferto")
                OnCodiceRefertoChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable text with no parsing, so any format is stored.
    ''' </summary>
    Private _DataReferto As String
    Private Partial Sub OnDataRefertoChanging(ByVal value As String)
    End Sub
    Private Partial Sub OnDataRefertoChanged()
    End Sub
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property DataReferto() As String
        Get
            Return _DataReferto
        End Get
        Set(ByVal value As String)
            OnDataRefertoChanging(value)
            ReportPropertyChanging("DataReferto")
            _DataReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataReferto")
            OnDataRefertoChanged()
        End Set
    End Property

    ''' <summary>
    ''' Not part of the key, unlike IDPrescrizione. The class does not keep the two values
    ''' consistent.
    ''' </summary>
    Private _CodicePrescrizione As String
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property CodicePrescrizione() As String
        Get
            Return Me._CodicePrescrizione
        End Get
        Set(ByVal value As String)
            Me.OnCodicePrescrizioneChanging(value)
            Me.ReportPropertyChanging("CodicePrescrizione")
            Me._CodicePrescrizione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodicePrescrizione")
            Me.OnCodicePrescrizioneChanged()
        End Set
    End Property
    Partial Private Sub OnCodicePrescrizioneChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodicePrescrizioneChanged()
    End Sub

    ''' <summary>
    ''' Text column with no format check, following the same unguarded setter pattern.
    ''' </summary>
    Private _DataPrescrizione As String
    <DataMember()> _
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    Public Property DataPrescrizione() As String
        Get
            Return Me._DataPrescrizione
        End Get
        Set(ByVal value As String)
            ' As in every unguarded setter here, the Changing hook sees the incoming value while
            ' the field still holds the old one, which lets an implementation compare the two
            ' before the change is reported.
            Me.OnDataPrescrizioneChanging(value)
            Me.ReportPropertyChanging("DataPrescrizione")
            Me._DataPrescrizione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("DataPrescrizione")
            Me.OnDataPrescrizioneChanged()
        End Set
    End Property
    Partial Private Sub OnDataPrescrizioneChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDataPrescrizioneChanged()
    End Sub

End Class
