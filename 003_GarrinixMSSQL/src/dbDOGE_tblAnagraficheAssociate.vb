' Represents one dbDOGE_tblAnagraficheAssociate row as a tracked Entity Framework entity whose key
' is the integer IDAssistito, with five string columns, a nullable integer and a nullable byte.
' Values enter only through the setters. Each setter calls the partial Changing hook, reports the
' pending change to the context, stores the value through StructuralObject.SetValidValue, then
' reports and hooks the completed change. Only the key setter skips all of this when the value is
' unchanged. Every property is marked as a data member, so it is part of the serialized form.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblAnagraficheAssociate")> _
Partial Public Class dbDOGE_tblAnagraficheAssociate
    Inherits EntityObject
#Region "Private Variables"
    
    ''' <summary>
    ''' Key field; the shared factory sets it when the entity is created.
    ''' </summary>
    Private _IDAssistito As Integer
    Private _Cognome As String
    Private _Nome As String
    Private _DataNascita As String
    Private _CodiceFiscale As String
    Private _IDPazienteCartella As Nullable(Of Integer)
    Private _Operazione As String
    Private _AnagraficaCriptata As Nullable(Of Byte)
#End Region
    ''' <summary>
    ''' Create a new dbDOGE_tblAnagraficheAssociate object.
    ''' </summary>
    ''' <param name="iDAssistito">Initial value of IDAssistito.</param>
    Public Shared Function CreatedbDOGE_tblAnagraficheAssociate(iDAssistito As Integer) As dbDOGE_tblAnagraficheAssociate
        ' The new entity is detached and its non-key strings are Nothing; the remaining columns
        ' are set afterwards through the property setters.
        Dim dbDOGE_tblAnagraficheAssociate As New dbDOGE_tblAnagraficheAssociate

        dbDOGE_tblAnagraficheAssociate.IDAssistito = iDAssistito

        Return dbDOGE_tblAnagraficheAssociate
    End Function
#Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property IDAssistito() As Integer
        Get
            Return _IDAssistito
        End Get
        Set(value As Integer)
            ' If the new id equals the current one, the setter does nothing at all. For example,
            ' assigning 5 to an entity whose IDAssistito is already 5 produces no hook call and no
            ' notification.
            If _IDAssistito <> value Then
                OnIDAssistitoChanging(value)
                ' This is called before the field changes so the tracker can capture the original
                ' value. If it ran after the write, the new value would be recorded as the
                ' original.
                ReportPropertyChanging("IDAssistito")
                _IDAssistito = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDAssistito")
                OnIDAssistitoChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnIDAssistitoChanging(value As Integer)
    End Sub
    Private Partial Sub OnIDAssistitoChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Cognome() As String
        Get
            Return _Cognome
        End Get
        Set(value As String)
            OnCognomeChanging(value)
            ReportPropertyChanging("Cognome")
            _Cognome = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Cognome")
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
            OnNomeChanging(value)
            ReportPropertyChanging("Nome")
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
    Public Property DataNascita() As String
        Get
            Return _DataNascita
        End Get
        Set(value As String)
            OnDataNascitaChanging(value)
            ReportPropertyChanging("DataNascita")
            ' DataNascita is kept as plain text. SetValidValue with True only permits Nothing and
            ' does no date parsing or format check, so the string is stored exactly as given.
            _DataNascita = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DataNascita")
            OnDataNascitaChanged()
        End Set
    End Property
    Private Partial Sub OnDataNascitaChanging(value As String)
    End Sub
    Private Partial Sub OnDataNascitaChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceFiscale() As String
        Get
            Return _CodiceFiscale
        End Get
        Set(value As String)
            OnCodiceFiscaleChanging(value)
            ReportPropertyChanging("CodiceFiscale")
            ' As with the other strings, the value is stored unvalidated, and Nothing is allowed
            ' because of the True argument.
            _CodiceFiscale = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceFiscale")
            OnCodiceFiscaleChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceFiscaleChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceFiscaleChanged()
    End Sub

    ''' <summary>
    ''' Nothing means no value. SetValidValue passes the value through unchanged, with no check that
    ''' it matches an existing row.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property IDPazienteCartella() As Nullable(Of Integer)
        Get
            Return _IDPazienteCartella
        End Get
        Set(value As Nullable(Of Integer))
            OnIDPazienteCartellaChanging(value)
            ReportPropertyChanging("IDPazienteCartella")
            _IDPazienteCartella = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("IDPazienteCartella")
            OnIDPazienteCartellaChanged()
        End Set
    End Property
    Private Partial Sub OnIDPazienteCartellaChanging(value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnIDPazienteCartellaChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Operazione() As String
        Get
            Return _Operazione
        End Get
        Set(value As String)
            OnOperazioneChanging(value)
            ReportPropertyChanging("Operazione")
            _Operazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Operazione")
            OnOperazioneChanged()
        End Set
    End Property
    Private Partial Sub OnOperazioneChanging(value As String)
    End Sub
    Private Partial Sub OnOperazioneChanged()
    End Sub

    ''' <summary>
    ''' The value is Nothing or a byte from 0 to 255; no range check is applied.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property AnagraficaCriptata() As Nullable(Of Byte)
        Get
            Return _AnagraficaCriptata
        End Get
        Set(value As Nullable(Of Byte))
            OnAnagraficaCriptataChanging(value)
            ReportPropertyChanging("AnagraficaCriptata")
            _AnagraficaCriptata = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("AnagraficaCriptata")
            ' This hook runs after the tracker has been notified, so an implementation sees the
            ' stored value.
            OnAnagraficaCriptataChanged()
        End Set
    End Property
    Private Partial Sub OnAnagraficaCriptataChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnAnagraficaCriptataChanged()
    End Sub

#End Region
End Class
