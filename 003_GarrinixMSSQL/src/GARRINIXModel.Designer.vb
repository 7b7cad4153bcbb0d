Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<System.Serializable(),  _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblRicoveriDimissioni"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class dbDOGE_tblRicoveriDimissioni
    Inherits System.Data.Objects.DataClasses.EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new dbDOGE_tblRicoveriDimissioni object.
    '''</summary>
    '''<param name="iDRicovero">Initial value of the IDRicovero property.</param>
    Public Shared Function CreatedbDOGE_tblRicoveriDimissioni(ByVal iDRicovero As Integer) As dbDOGE_tblRicoveriDimissioni
        Dim dbDOGE_tblRicoveriDimissioni As New dbDOGE_tblRicoveriDimissioni()
        dbDOGE_tblRicoveriDimissioni.IDRicovero = iDRicovero
        Return dbDOGE_tblRicoveriDimissioni
    End Function

#End Region

#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IDRicovero() As Integer
        Get
            Return Me._IDRicovero
        End Get
        Set
            If (Me._IDRicovero <> Value) Then
                Me.ReportPropertyChanging("IDRicovero")
                Me._IDRicovero = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("IDRicovero")
            End If
        End Set
    End Property
    Private _IDRicovero As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodicePrescrizione() As String
        Get
            Return Me._CodicePrescrizione
        End Get
        Set
            Me.ReportPropertyChanging("CodicePrescrizione")
            Me._CodicePrescrizione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodicePrescrizione")
        End Set
    End Property
    Private _CodicePrescrizione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceRicovero() As String
        Get
            Return Me._CodiceRicovero
        End Get
        Set
            Me.ReportPropertyChanging("CodiceRicovero")
            Me._CodiceRicovero = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceRicovero")
        End Set
    End Property
    Private _CodiceRicovero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RegimeRicovero() As String
        Get
            Return Me._RegimeRicovero
        End Get
        Set
            Me.ReportPropertyChanging("RegimeRicovero")
            Me._RegimeRicovero = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("RegimeRicovero")
        End Set
    End Property
    Private _RegimeRicovero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PropostaRicovero() As String
        Get
            Return Me._PropostaRicovero
        End Get
        Set
            Me.ReportPropertyChanging("PropostaRicovero")
            Me._PropostaRicovero = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("PropostaRicovero")
        End Set
    End Property
    Private _PropostaRicovero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceStabilimento() As String
        Get
            Return Me._CodiceStabilimento
        End Get
        Set
            Me.ReportPropertyChanging("CodiceStabilimento")
            Me._CodiceStabilimento = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceStabilimento")
        End Set
    End Property
    Private _CodiceStabilimento As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodicePresidio() As String
        Get
            Return Me._CodicePresidio
        End Get
        Set
            Me.ReportPropertyChanging("CodicePresidio")
            Me._CodicePresidio = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodicePresidio")
        End Set
    End Property
    Private _CodicePresidio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceUnita() As String
        Get
            Return Me._CodiceUnita
        End Get
        Set
            Me.ReportPropertyChanging("CodiceUnita")
            Me._CodiceUnita = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceUnita")
        End Set
    End Property
    Private _CodiceUnita As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescrizioneUnitaDimissione() As String
        Get
            Return Me._DescrizioneUnitaDimissione
        End Get
        Set
            Me.ReportPropertyChanging("DescrizioneUnitaDimissione")
            Me._DescrizioneUnitaDimissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DescrizioneUnitaDimissione")
        End Set
    End Property
    Private _DescrizioneUnitaDimissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescrizioneUnitaAmmissione() As String
        Get
            Return Me._DescrizioneUnitaAmmissione
        End Get
        Set
            Me.ReportPropertyChanging("DescrizioneUnitaAmmissione")
            Me._DescrizioneUnitaAmmissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DescrizioneUnitaAmmissione")
        End Set
    End Property
    Private _DescrizioneUnitaAmmissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroNosologico() As String
        Get
            Return Me._NumeroNosologico
        End Get
        Set
            Me.ReportPropertyChanging("NumeroNosologico")
            Me._NumeroNosologico = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("NumeroNosologico")
        End Set
    End Property
    Private _NumeroNosologico As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceDiagnosiAmmisione() As String
        Get
            Return Me._CodiceDiagnosiAmmisione
        End Get
        Set
            Me.ReportPropertyChanging("CodiceDiagnosiAmmisione")
            Me._CodiceDiagnosiAmmisione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceDiagnosiAmmisione")
        End Set
    End Property
    Private _CodiceDiagnosiAmmisione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DiagnosiAmmissione() As String
        Get
            Return Me._DiagnosiAmmissione
        End Get
        Set
            Me.ReportPropertyChanging("DiagnosiAmmissione")
            Me._DiagnosiAmmissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DiagnosiAmmissione")
        End Set
    End Property
    Private _DiagnosiAmmissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodificaDiagnosiAmmissione() As String
        Get
            Return Me._CodificaDiagnosiAmmissione
        End Get
        Set
            Me.ReportPropertyChanging("CodificaDiagnosiAmmissione")
            Me._CodificaDiagnosiAmmissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodificaDiagnosiAmmissione")
        End Set
    End Property
    Private _CodificaDiagnosiAmmissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceDiagnosiDimisione() As String
        Get
            Return Me._CodiceDiagnosiDimisione
        End Get
        Set
            Me.ReportPropertyChanging("CodiceDiagnosiDimisione")
            Me._CodiceDiagnosiDimisione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceDiagnosiDimisione")
        End Set
    End Property
    Private _CodiceDiagnosiDimisione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DiagnosiDimissione() As String
        Get
            Return Me._DiagnosiDimissione
        End Get
        Set
            Me.ReportPropertyChanging("DiagnosiDimissione")
            Me._DiagnosiDimissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DiagnosiDimissione")
        End Set
    End Property
    Private _DiagnosiDimissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodificaDiagnosiDimissione() As String
        Get
            Return Me._CodificaDiagnosiDimissione
        End Get
        Set
            Me.ReportPropertyChanging("CodificaDiagnosiDimissione")
            Me._CodificaDiagnosiDimissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodificaDiagnosiDimissione")
        End Set
    End Property
    Private _CodificaDiagnosiDimissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DataOraAmmissione() As String
        Get
            Return Me._DataOraAmmissione
        End Get
        Set
            Me.ReportPropertyChanging("DataOraAmmissione")
            Me._DataOraAmmissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DataOraAmmissione")
        End Set
    End Property
    Private _DataOraAmmissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DataOraDimissione() As String
        Get
            Return Me._DataOraDimissione
        End Get
        Set
            Me.ReportPropertyChanging("DataOraDimissione")
            Me._DataOraDimissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DataOraDimissione")
        End Set
    End Property
    Private _DataOraDimissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MotivoRicovero() As String
        Get
            Return Me._MotivoRicovero
        End Get
        Set
            Me.ReportPropertyChanging("MotivoRicovero")
            Me._MotivoRicovero = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("MotivoRicovero")
        End Set
    End Property
    Private _MotivoRicovero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipologiaRicovero() As String
        Get
            Return Me._TipologiaRicovero
        End Get
        Set
            Me.ReportPropertyChanging("TipologiaRicovero")
            Me._TipologiaRicovero = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("TipologiaRicovero")
        End Set
    End Property
    Private _TipologiaRicovero As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipologiaDimissione() As String
        Get
            Return Me._TipologiaDimissione
        End Get
        Set
            Me.ReportPropertyChanging("TipologiaDimissione")
            Me._TipologiaDimissione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("TipologiaDimissione")
        End Set
    End Property
    Private _TipologiaDimissione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodFiscMedicoAccettante() As String
        Get
            Return Me._CodFiscMedicoAccettante
        End Get
        Set
            Me.ReportPropertyChanging("CodFiscMedicoAccettante")
            Me._CodFiscMedicoAccettante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodFiscMedicoAccettante")
        End Set
    End Property
    Private _CodFiscMedicoAccettante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CognomeMedicoAccettante() As String
        Get
            Return Me._CognomeMedicoAccettante
        End Get
        Set
            Me.ReportPropertyChanging("CognomeMedicoAccettante")
            Me._CognomeMedicoAccettante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CognomeMedicoAccettante")
        End Set
    End Property
    Private _CognomeMedicoAccettante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NomeMedicoAccettante() As String
        Get
            Return Me._NomeMedicoAccettante
        End Get
        Set
            Me.ReportPropertyChanging("NomeMedicoAccettante")
            Me._NomeMedicoAccettante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("NomeMedicoAccettante")
        End Set
    End Property
    Private _NomeMedicoAccettante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceAziendaRicoverante() As String
        Get
            Return Me._CodiceAziendaRicoverante
        End Get
        Set
            Me.ReportPropertyChanging("CodiceAziendaRicoverante")
            Me._CodiceAziendaRicoverante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceAziendaRicoverante")
        End Set
    End Property
    Private _CodiceAziendaRicoverante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescrizioneAziendaRicoverante() As String
        Get
            Return Me._DescrizioneAziendaRicoverante
        End Get
        Set
            Me.ReportPropertyChanging("DescrizioneAziendaRicoverante")
            Me._DescrizioneAziendaRicoverante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DescrizioneAziendaRicoverante")
        End Set
    End Property
    Private _DescrizioneAziendaRicoverante As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MIME() As String
        Get
            Return Me._MIME
        End Get
        Set
            Me.ReportPropertyChanging("MIME")
            Me._MIME = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("MIME")
        End Set
    End Property
    Private _MIME As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SegmentoXML() As String
        Get
            Return Me._SegmentoXML
        End Get
        Set
            Me.ReportPropertyChanging("SegmentoXML")
            Me._SegmentoXML = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("SegmentoXML")
        End Set
    End Property
    Private _SegmentoXML As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return Me._Processato
        End Get
        Set
            Me.ReportPropertyChanging("Processato")
            Me._Processato = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Processato")
        End Set
    End Property
    Private _Processato As Nullable(Of Byte)

#End Region

End Class

<System.Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblTempNotifiche"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class dbDOGE_tblTempNotifiche
    Inherits EntityObject
    
#Region "Factory Method"
    
    '''<summary>
    '''Create a new dbDOGE_tblTempNotifiche object.
    '''</summary>
    '''<param name="iDAssistito">Initial value of the IDAssistito property.</param>
    '''<param name="iDNotifica">Initial value of the IDNotifica property.</param>
    Public Shared Function CreatedbDOGE_tblTempNotifiche(ByVal iDAssistito As Integer, ByVal iDNotifica As Integer) As dbDOGE_tblTempNotifiche
        Dim dbDOGE_tblTempNotifiche As New dbDOGE_tblTempNotifiche()
        dbDOGE_tblTempNotifiche.IDAssistito = iDAssistito
        dbDOGE_tblTempNotifiche.IDNotifica = iDNotifica
        Return dbDOGE_tblTempNotifiche
    End Function

#End Region

#Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IDAssistito() As Integer
        Get
            Return Me._IDAssistito
        End Get
        Set
            If (Me._IDAssistito <> Value) Then
                Me.ReportPropertyChanging("IDAssistito")
                Me._IDAssistito = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("IDAssistito")
            End If
        End Set
    End Property
    Private _IDAssistito As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Cognome() As String
        Get
            Return Me._Cognome
        End Get
        Set
            Me.ReportPropertyChanging("Cognome")
            Me._Cognome = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Cognome")
        End Set
    End Property
    Private _Cognome As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set
            Me.ReportPropertyChanging("Nome")
            Me._Nome = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Nome")
        End Set
    End Property
    Private _Nome As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CF() As String
        Get
            Return Me._CF
        End Get
        Set
            Me.ReportPropertyChanging("CF")
            Me._CF = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CF")
        End Set
    End Property
    Private _CF As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DataNascita() As String
        Get
            Return Me._DataNascita
        End Get
        Set
            Me.ReportPropertyChanging("DataNascita")
            Me._DataNascita = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DataNascita")
        End Set
    End Property
    Private _DataNascita As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IDNotifica() As Integer
        Get
            Return Me._IDNotifica
        End Get
        Set
            If (Me._IDNotifica <> Value) Then
                Me.ReportPropertyChanging("IDNotifica")
                Me._IDNotifica = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("IDNotifica")
            End If
        End Set
    End Property
    Private _IDNotifica As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DataNotifica() As String
        Get
            Return Me._DataNotifica
        End Get
        Set
            Me.ReportPropertyChanging("DataNotifica")
            Me._DataNotifica = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DataNotifica")
        End Set
    End Property
    Private _DataNotifica As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDocumento() As String
        Get
            Return Me._TipoDocumento
        End Get
        Set
            Me.ReportPropertyChanging("TipoDocumento")
            Me._TipoDocumento = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("TipoDocumento")
        End Set
    End Property
    Private _TipoDocumento As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SubTipoDocumento() As String
        Get
            Return Me._SubTipoDocumento
        End Get
        Set
            Me.ReportPropertyChanging("SubTipoDocumento")
            Me._SubTipoDocumento = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("SubTipoDocumento")
        End Set
    End Property
    Private _SubTipoDocumento As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceUnivoco() As String
        Get
            Return Me._CodiceUnivoco
        End Get
        Set
            Me.ReportPropertyChanging("CodiceUnivoco")
            Me._CodiceUnivoco = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceUnivoco")
        End Set
    End Property
    Private _CodiceUnivoco As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AvvisoNotifica() As String
        Get
            Return Me._AvvisoNotifica
        End Get
        Set
            Me.ReportPropertyChanging("AvvisoNotifica")
            Me._AvvisoNotifica = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("AvvisoNotifica")
        End Set
    End Property
    Private _AvvisoNotifica As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property MIME() As String
        Get
            Return Me._MIME
        End Get
        Set
            Me.ReportPropertyChanging("MIME")
            Me._MIME = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("MIME")
        End Set
    End Property
    Private _MIME As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IndiceIcona() As Nullable(Of Short)
        Get
            Return Me._IndiceIcona
        End Get
        Set
            Me.ReportPropertyChanging("IndiceIcona")
            Me._IndiceIcona = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("IndiceIcona")
        End Set
    End Property
    Private _IndiceIcona As Nullable(Of Short)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Operazione() As String
        Get
            Return Me._Operazione
        End Get
        Set
            Me.ReportPropertyChanging("Operazione")
            Me._Operazione = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Operazione")
        End Set
    End Property
    Private _Operazione As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Storica() As Nullable(Of Byte)
        Get
            Return Me._Storica
        End Get
        Set
            Me.ReportPropertyChanging("Storica")
            Me._Storica = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Storica")
        End Set
    End Property
    Private _Storica As Nullable(Of Byte)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Elaborata() As Nullable(Of Byte)
        Get
            Return Me._Elaborata
        End Get
        Set
            Me.ReportPropertyChanging("Elaborata")
            Me._Elaborata = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Elaborata")
        End Set
    End Property
    Private _Elaborata As Nullable(Of Byte)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return Me._AnagraficaCriptata
        End Get
        Set
            Me.ReportPropertyChanging("AnagraficaCriptata")
            Me._AnagraficaCriptata = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("AnagraficaCriptata")
        End Set
    End Property
    Private _AnagraficaCriptata As Nullable(Of Byte)

#End Region

End Class
