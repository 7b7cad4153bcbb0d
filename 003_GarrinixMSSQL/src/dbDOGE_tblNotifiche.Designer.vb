Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblNotifiche")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class dbDOGE_tblNotifiche
    Inherits EntityObject
#Region "Factory Method"
    '''<summary>
    ''' Create a new dbDOGE_tblNotifiche object.
    '''</summary>
    '''<param name="iDNotifica">Initial value of the IDNotifica property.</param>
    Public Shared Function CreatedbDOGE_tblNotifiche(ByVal iDNotifica As Integer) As dbDOGE_tblNotifiche
        Dim dbDOGE_tblNotifiche As New dbDOGE_tblNotifiche()
        dbDOGE_tblNotifiche.IDNotifica = iDNotifica
        Return dbDOGE_tblNotifiche
    End Function
#End Region
#Region "Entity Key"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property IDNotifica() As Integer
        Get
            Return _IDNotifica
        End Get
        Set(ByVal value As Integer)
            If _IDNotifica <> value Then
                OnIDNotificaChanging(value)
                ReportPropertyChanging("IDNotifica")
                _IDNotifica = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDNotifica")
                OnIDNotificaChanged()
            End If
        End Set
    End Property
    Private _IDNotifica As Integer
    Partial Private Sub OnIDNotificaChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDNotificaChanged()
    End Sub

#End Region

#Region "Scalar Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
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
    Private _CodiceUnivoco As String
    Partial Private Sub OnCodiceUnivocoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceUnivocoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DataNotifica() As String
        Get
            Return _DataNotifica
        End Get
        Set(ByVal value As String)
            OnDataNotificaChanging(value)
            ReportPropertyChanging("DataNotifica")
            _DataNotifica = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataNotifica")
            OnDataNotificaChanged()
        End Set
    End Property
    Private _DataNotifica As String
    Partial Private Sub OnDataNotificaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDataNotificaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property StatoNotifica() As String
        Get
            Return _StatoNotifica
        End Get
        Set(ByVal value As String)
            OnStatoNotificaChanging(value)
            ReportPropertyChanging("StatoNotifica")
            _StatoNotifica = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("StatoNotifica")
            OnStatoNotificaChanged()
        End Set
    End Property
    Private _StatoNotifica As String
    Partial Private Sub OnStatoNotificaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnStatoNotificaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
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
    Private _TipoDocumento As String
    Partial Private Sub OnTipoDocumentoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTipoDocumentoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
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
    Private _SubTipoDocumento As String
    Partial Private Sub OnSubTipoDocumentoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnSubTipoDocumentoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property AvvisoNotifica() As String
        Get
            Return _AvvisoNotifica
        End Get
        Set(ByVal value As String)
            OnAvvisoNotificaChanging(value)
            ReportPropertyChanging("AvvisoNotifica")
            _AvvisoNotifica = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("AvvisoNotifica")
            OnAvvisoNotificaChanged()
        End Set
    End Property
    Private _AvvisoNotifica As String
    Partial Private Sub OnAvvisoNotificaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAvvisoNotificaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property OrdineCicloElaborazione() As Nullable(Of Integer)
        Get
            Return _OrdineCicloElaborazione
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnOrdineCicloElaborazioneChanging(value)
            ReportPropertyChanging("OrdineCicloElaborazione")
            _OrdineCicloElaborazione = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("OrdineCicloElaborazione")
            OnOrdineCicloElaborazioneChanged()
        End Set
    End Property
    Private _OrdineCicloElaborazione As Nullable(Of Integer)
    Partial Private Sub OnOrdineCicloElaborazioneChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnOrdineCicloElaborazioneChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TimeStampNotifica() As String
        Get
            Return _TimeStampNotifica
        End Get
        Set(ByVal value As String)
            OnTimeStampNotificaChanging(value)
            ReportPropertyChanging("TimeStampNotifica")
            _TimeStampNotifica = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("TimeStampNotifica")
            OnTimeStampNotificaChanged()
        End Set
    End Property
    Private _TimeStampNotifica As String
    Partial Private Sub OnTimeStampNotificaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTimeStampNotificaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property IDDocumento() As String
        Get
            Return _IDDocumento
        End Get
        Set(ByVal value As String)
            OnIDDocumentoChanging(value)
            ReportPropertyChanging("IDDocumento")
            _IDDocumento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("IDDocumento")
            OnIDDocumentoChanged()
        End Set
    End Property
    Private _IDDocumento As String
    Partial Private Sub OnIDDocumentoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnIDDocumentoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Cognome() As String
        Get
            Return _Cognome
        End Get
        Set(ByVal value As String)
            OnCognomeChanging(value)
            ReportPropertyChanging("Cognome")
            _Cognome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Cognome")
            OnCognomeChanged()
        End Set
    End Property
    Private _Cognome As String
    Partial Private Sub OnCognomeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCognomeChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            OnNomeChanging(value)
            ReportPropertyChanging("Nome")
            _Nome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Nome")
            OnNomeChanged()
        End Set
    End Property
    Private _Nome As String
    Partial Private Sub OnNomeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNomeChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property DataNascita() As String
        Get
            Return _DataNascita
        End Get
        Set(ByVal value As String)
            OnDataNascitaChanging(value)
            ReportPropertyChanging("DataNascita")
            _DataNascita = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataNascita")
            OnDataNascitaChanged()
        End Set
    End Property
    Private _DataNascita As String
    Partial Private Sub OnDataNascitaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDataNascitaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Sesso() As String
        Get
            Return _Sesso
        End Get
        Set(ByVal value As String)
            OnSessoChanging(value)
            ReportPropertyChanging("Sesso")
            _Sesso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Sesso")
            OnSessoChanged()
        End Set
    End Property
    Private _Sesso As String
    Partial Private Sub OnSessoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnSessoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodiceFiscale() As String
        Get
            Return _CodiceFiscale
        End Get
        Set(ByVal value As String)
            OnCodiceFiscaleChanging(value)
            ReportPropertyChanging("CodiceFiscale")
            _CodiceFiscale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceFiscale")
            OnCodiceFiscaleChanged()
        End Set
    End Property
    Private _CodiceFiscale As String
    Partial Private Sub OnCodiceFiscaleChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceFiscaleChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property MIME() As String
        Get
            Return _MIME
        End Get
        Set(ByVal value As String)
            OnMIMEChanging(value)
            ReportPropertyChanging("MIME")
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

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property SegmentoXML() As String
        Get
            Return _SegmentoXML
        End Get
        Set(ByVal value As String)
            OnSegmentoXMLChanging(value)
            ReportPropertyChanging("SegmentoXML")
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

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return _Processato
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnProcessatoChanging(value)
            ReportPropertyChanging("Processato")
            _Processato = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Processato")
            OnProcessatoChanged()
        End Set
    End Property
    Private _Processato As Nullable(Of Byte)
    Partial Private Sub OnProcessatoChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Partial Private Sub OnProcessatoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoProcesso() As String
        Get
            Return _TipoProcesso
        End Get
        Set(ByVal value As String)
            OnTipoProcessoChanging(value)
            ReportPropertyChanging("TipoProcesso")
            _TipoProcesso = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("TipoProcesso")
            OnTipoProcessoChanged()
        End Set
    End Property
    Private _TipoProcesso As String
    Partial Private Sub OnTipoProcessoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTipoProcessoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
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
    Private _Storica As Nullable(Of Byte)
    Partial Private Sub OnStoricaChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Partial Private Sub OnStoricaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Notificata() As Nullable(Of Byte)
        Get
            Return _Notificata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnNotificataChanging(value)
            ReportPropertyChanging("Notificata")
            _Notificata = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Notificata")
            OnNotificataChanged()
        End Set
    End Property
    Private _Notificata As Nullable(Of Byte)
    Partial Private Sub OnNotificataChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Partial Private Sub OnNotificataChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodiceSSNSole() As String
        Get
            Return _CodiceSSNSole
        End Get
        Set(ByVal value As String)
            OnCodiceSSNSoleChanging(value)
            ReportPropertyChanging("CodiceSSNSole")
            _CodiceSSNSole = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceSSNSole")
            OnCodiceSSNSoleChanged()
        End Set
    End Property
    Private _CodiceSSNSole As String
    Partial Private Sub OnCodiceSSNSoleChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceSSNSoleChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodiceSSNCartella() As String
        Get
            Return _CodiceSSNCartella
        End Get
        Set(ByVal value As String)
            OnCodiceSSNCartellaChanging(value)
            ReportPropertyChanging("CodiceSSNCartella")
            _CodiceSSNCartella = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceSSNCartella")
            OnCodiceSSNCartellaChanged()
        End Set
    End Property
    Private _CodiceSSNCartella As String
    Partial Private Sub OnCodiceSSNCartellaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceSSNCartellaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property MedicoCodiceFiscale() As String
        Get
            Return _MedicoCodiceFiscale
        End Get
        Set(ByVal value As String)
            OnMedicoCodiceFiscaleChanging(value)
            ReportPropertyChanging("MedicoCodiceFiscale")
            _MedicoCodiceFiscale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("MedicoCodiceFiscale")
            OnMedicoCodiceFiscaleChanged()
        End Set
    End Property
    Private _MedicoCodiceFiscale As String
    Partial Private Sub OnMedicoCodiceFiscaleChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnMedicoCodiceFiscaleChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return _AnagraficaCriptata
        End Get
        Set(ByVal value As Nullable(Of Byte))
            OnAnagraficaCriptataChanging(value)
            ReportPropertyChanging("AnagraficaCriptata")
            _AnagraficaCriptata = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("AnagraficaCriptata")
            OnAnagraficaCriptataChanged()
        End Set
    End Property
    Private _AnagraficaCriptata As Nullable(Of Byte)
    Partial Private Sub OnAnagraficaCriptataChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Partial Private Sub OnAnagraficaCriptataChanged()
    End Sub

#End Region
End Class
