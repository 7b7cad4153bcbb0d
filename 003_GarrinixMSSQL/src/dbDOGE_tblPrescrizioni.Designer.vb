Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblPrescrizioni")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class dbDOGE_tblPrescrizioni
    Inherits EntityObject
    #Region "Factory Method"
    '''<summary>
    ''' Create a new dbDOGE_tblPrescrizioni object.
    '''</summary>
    '''<param name="iDPrescrizione">Initial value of the IDPrescrizione property.</param>
    Public Shared Function CreatedbDOGE_tblPrescrizioni(ByVal iDPrescrizione As Integer) As dbDOGE_tblPrescrizioni
        Dim dbDOGE_tblPrescrizioni As New dbDOGE_tblPrescrizioni()
        dbDOGE_tblPrescrizioni.IDPrescrizione = iDPrescrizione
        Return dbDOGE_tblPrescrizioni
    End Function
    #End Region
    #Region "Entity Key"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property IDPrescrizione() As Integer
        Get
            Return _IDPrescrizione
        End Get
        Set
            If _IDPrescrizione <> Value Then
                OnIDPrescrizioneChanging(Value)
                ReportPropertyChanging("IDPrescrizione")
                _IDPrescrizione = StructuralObject.SetValidValue(Value)
                ReportPropertyChanged("IDPrescrizione")
                OnIDPrescrizioneChanged()
            End If
        End Set
    End Property
    Private _IDPrescrizione As Integer
    Partial Private Sub OnIDPrescrizioneChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDPrescrizioneChanged()
    End Sub
    
    #End Region
    
    #Region "Scalar Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodicePrescrizione() As String
        Get
            Return _CodicePrescrizione
        End Get
        Set
            OnCodicePrescrizioneChanging(Value)
            ReportPropertyChanging("CodicePrescrizione")
            _CodicePrescrizione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodicePrescrizione")
            OnCodicePrescrizioneChanged()
        End Set
    End Property
    Private _CodicePrescrizione As String
    Partial Private Sub OnCodicePrescrizioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodicePrescrizioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DataPrescrizione() As String
        Get
            Return _DataPrescrizione
        End Get
        Set
            OnDataPrescrizioneChanging(Value)
            ReportPropertyChanging("DataPrescrizione")
            _DataPrescrizione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("DataPrescrizione")
            OnDataPrescrizioneChanged()
        End Set
    End Property
    Private _DataPrescrizione As String
    Partial Private Sub OnDataPrescrizioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDataPrescrizioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Stato() As String
        Get
            Return _Stato
        End Get
        Set
            OnStatoChanging(Value)
            ReportPropertyChanging("Stato")
            _Stato = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("Stato")
            OnStatoChanged()
        End Set
    End Property
    Private _Stato As String
    Partial Private Sub OnStatoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnStatoChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Urgenza() As String
        Get
            Return _Urgenza
        End Get
        Set
            OnUrgenzaChanging(Value)
            ReportPropertyChanging("Urgenza")
            _Urgenza = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("Urgenza")
            OnUrgenzaChanged()
        End Set
    End Property
    Private _Urgenza As String
    Partial Private Sub OnUrgenzaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnUrgenzaChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Quantita() As String
        Get
            Return _Quantita
        End Get
        Set
            OnQuantitaChanging(Value)
            ReportPropertyChanging("Quantita")
            _Quantita = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("Quantita")
            OnQuantitaChanged()
        End Set
    End Property
    Private _Quantita As String
    Partial Private Sub OnQuantitaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnQuantitaChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CognomeMedicoPrescrittore() As String
        Get
            Return _CognomeMedicoPrescrittore
        End Get
        Set
            OnCognomeMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("CognomeMedicoPrescrittore")
            _CognomeMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CognomeMedicoPrescrittore")
            OnCognomeMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CognomeMedicoPrescrittore As String
    Partial Private Sub OnCognomeMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCognomeMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NomeMedicoPrescrittore() As String
        Get
            Return _NomeMedicoPrescrittore
        End Get
        Set
            OnNomeMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("NomeMedicoPrescrittore")
            _NomeMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("NomeMedicoPrescrittore")
            OnNomeMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _NomeMedicoPrescrittore As String
    Partial Private Sub OnNomeMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNomeMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodFiscaleMedicoPrescrittore() As String
        Get
            Return _CodFiscaleMedicoPrescrittore
        End Get
        Set
            OnCodFiscaleMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("CodFiscaleMedicoPrescrittore")
            _CodFiscaleMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodFiscaleMedicoPrescrittore")
            OnCodFiscaleMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CodFiscaleMedicoPrescrittore As String
    Partial Private Sub OnCodFiscaleMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodFiscaleMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodiceMedicoPrescrittore() As String
        Get
            Return _CodiceMedicoPrescrittore
        End Get
        Set
            OnCodiceMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("CodiceMedicoPrescrittore")
            _CodiceMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodiceMedicoPrescrittore")
            OnCodiceMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _CodiceMedicoPrescrittore As String
    Partial Private Sub OnCodiceMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property AziendaMedicoPrescrittore() As String
        Get
            Return _AziendaMedicoPrescrittore
        End Get
        Set
            OnAziendaMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("AziendaMedicoPrescrittore")
            _AziendaMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("AziendaMedicoPrescrittore")
            OnAziendaMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _AziendaMedicoPrescrittore As String
    Partial Private Sub OnAziendaMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAziendaMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property TipologiaMedicoPrescrittore() As String
        Get
            Return _TipologiaMedicoPrescrittore
        End Get
        Set
            OnTipologiaMedicoPrescrittoreChanging(Value)
            ReportPropertyChanging("TipologiaMedicoPrescrittore")
            _TipologiaMedicoPrescrittore = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("TipologiaMedicoPrescrittore")
            OnTipologiaMedicoPrescrittoreChanged()
        End Set
    End Property
    Private _TipologiaMedicoPrescrittore As String
    Partial Private Sub OnTipologiaMedicoPrescrittoreChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTipologiaMedicoPrescrittoreChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Distretto() As String
        Get
            Return _Distretto
        End Get
        Set
            OnDistrettoChanging(Value)
            ReportPropertyChanging("Distretto")
            _Distretto = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("Distretto")
            OnDistrettoChanged()
        End Set
    End Property
    Private _Distretto As String
    Partial Private Sub OnDistrettoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDistrettoChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodicePrestazione() As String
        Get
            Return _CodicePrestazione
        End Get
        Set
            OnCodicePrestazioneChanging(Value)
            ReportPropertyChanging("CodicePrestazione")
            _CodicePrestazione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodicePrestazione")
            OnCodicePrestazioneChanged()
        End Set
    End Property
    Private _CodicePrestazione As String
    Partial Private Sub OnCodicePrestazioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodicePrestazioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DescrizionePrestazione() As String
        Get
            Return _DescrizionePrestazione
        End Get
        Set
            OnDescrizionePrestazioneChanging(Value)
            ReportPropertyChanging("DescrizionePrestazione")
            _DescrizionePrestazione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("DescrizionePrestazione")
            OnDescrizionePrestazioneChanged()
        End Set
    End Property
    Private _DescrizionePrestazione As String
    Partial Private Sub OnDescrizionePrestazioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescrizionePrestazioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodificaPrestazione() As String
        Get
            Return _CodificaPrestazione
        End Get
        Set
            OnCodificaPrestazioneChanging(Value)
            ReportPropertyChanging("CodificaPrestazione")
            _CodificaPrestazione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodificaPrestazione")
            OnCodificaPrestazioneChanged()
        End Set
    End Property
    Private _CodificaPrestazione As String
    Partial Private Sub OnCodificaPrestazioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodificaPrestazioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property PropostaTerapeutica() As String
        Get
            Return _PropostaTerapeutica
        End Get
        Set
            OnPropostaTerapeuticaChanging(Value)
            ReportPropertyChanging("PropostaTerapeutica")
            _PropostaTerapeutica = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("PropostaTerapeutica")
            OnPropostaTerapeuticaChanged()
        End Set
    End Property
    Private _PropostaTerapeutica As String
    Partial Private Sub OnPropostaTerapeuticaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPropostaTerapeuticaChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodiceCampione() As String
        Get
            Return _CodiceCampione
        End Get
        Set
            OnCodiceCampioneChanging(Value)
            ReportPropertyChanging("CodiceCampione")
            _CodiceCampione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodiceCampione")
            OnCodiceCampioneChanged()
        End Set
    End Property
    Private _CodiceCampione As String
    Partial Private Sub OnCodiceCampioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceCampioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DescrizioneCampione() As String
        Get
            Return _DescrizioneCampione
        End Get
        Set
            OnDescrizioneCampioneChanging(Value)
            ReportPropertyChanging("DescrizioneCampione")
            _DescrizioneCampione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("DescrizioneCampione")
            OnDescrizioneCampioneChanged()
        End Set
    End Property
    Private _DescrizioneCampione As String
    Partial Private Sub OnDescrizioneCampioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescrizioneCampioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodiceQuesitoDiagnostico() As String
        Get
            Return _CodiceQuesitoDiagnostico
        End Get
        Set
            OnCodiceQuesitoDiagnosticoChanging(Value)
            ReportPropertyChanging("CodiceQuesitoDiagnostico")
            _CodiceQuesitoDiagnostico = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodiceQuesitoDiagnostico")
            OnCodiceQuesitoDiagnosticoChanged()
        End Set
    End Property
    Private _CodiceQuesitoDiagnostico As String
    Partial Private Sub OnCodiceQuesitoDiagnosticoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceQuesitoDiagnosticoChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DescrizioneQuesitoDiagnostico() As String
        Get
            Return _DescrizioneQuesitoDiagnostico
        End Get
        Set
            OnDescrizioneQuesitoDiagnosticoChanging(Value)
            ReportPropertyChanging("DescrizioneQuesitoDiagnostico")
            _DescrizioneQuesitoDiagnostico = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("DescrizioneQuesitoDiagnostico")
            OnDescrizioneQuesitoDiagnosticoChanged()
        End Set
    End Property
    Private _DescrizioneQuesitoDiagnostico As String
    Partial Private Sub OnDescrizioneQuesitoDiagnosticoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescrizioneQuesitoDiagnosticoChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodificaQuesitoDiagnostico() As String
        Get
            Return _CodificaQuesitoDiagnostico
        End Get
        Set
            OnCodificaQuesitoDiagnosticoChanging(Value)
            ReportPropertyChanging("CodificaQuesitoDiagnostico")
            _CodificaQuesitoDiagnostico = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodificaQuesitoDiagnostico")
            OnCodificaQuesitoDiagnosticoChanged()
        End Set
    End Property
    Private _CodificaQuesitoDiagnostico As String
    Partial Private Sub OnCodificaQuesitoDiagnosticoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodificaQuesitoDiagnosticoChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodiceEsenzione() As String
        Get
            Return _CodiceEsenzione
        End Get
        Set
            OnCodiceEsenzioneChanging(Value)
            ReportPropertyChanging("CodiceEsenzione")
            _CodiceEsenzione = StructuralObject.SetValidValue(Value, true)
            ReportPropertyChanged("CodiceEsenzione")
            OnCodiceEsenzioneChanged()
        End Set
    End Property
    Private _CodiceEsenzione As String
    Partial Private Sub OnCodiceEsenzioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodiceEsenzioneChanged()
    End Sub
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return _Processato
        End Get
        Set
            OnProcessatoChanging(Value)
            ReportPropertyChanging("Processato")
            _Processato = StructuralObject.SetValidValue(Value)
            ReportPropertyChanged("Processato")
            OnProcessatoChanged()
        End Set
    End Property
    Private _Processato As Nullable(Of Byte)
    Partial Private Sub OnProcessatoChanging(ByVal value As Nullable(Of Byte))
    End Sub
    Partial Private Sub OnProcessatoChanged()
    End Sub
    
    #End Region

End Class
