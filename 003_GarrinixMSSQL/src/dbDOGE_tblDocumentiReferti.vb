' Represents one dbDOGE_tblDocumentiReferti row as an Entity Framework entity keyed by the integer
' IDDocumento, with three nullable strings and a nullable byte. Setters follow a fixed order:
' Changing hook, ReportPropertyChanging, write through StructuralObject.SetValidValue,
' ReportPropertyChanged, Changed hook. This order lets the tracker record the original value
' before the field is overwritten. The shared factory creates a detached instance with only the
' key assigned, and the serialization attributes expose every column as a data member.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblDocumentiReferti")> _
Partial Public Class dbDOGE_tblDocumentiReferti
    Inherits EntityObject
#Region "Private Variables"
    
    ''' <summary>
    ''' Backing field of the only key column; its default is 0.
    ''' </summary>
    Private _IDDocumento As Integer
    Private _IDReferto As String
    Private _CodiceReferto As String
    Private _Documento As String
    Private _Processato As Nullable(Of Byte)
#End Region
    ''' <summary>
    ''' Create a new dbDOGE_tblDocumentiReferti object.
    ''' </summary>
    ''' <param name="iDDocumento">Initial value of IDDocumento.</param>
    Public Shared Function CreatedbDOGE_tblDocumentiReferti(iDDocumento As Integer) As dbDOGE_tblDocumentiReferti
        Dim dbDOGE_tblDocumentiReferti As New dbDOGE_tblDocumentiReferti

        dbDOGE_tblDocumentiReferti.IDDocumento = iDDocumento

        Return dbDOGE_tblDocumentiReferti
    End Function
#Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property IDDocumento() As Integer
        Get
            Return _IDDocumento
        End Get
        Set(value As Integer)
            ' Assigning the same id is ignored. A different id on an attached entity is rejected
            ' by the tracker, because it would change the entity's identity.
            If _IDDocumento <> value Then
                OnIDDocumentoChanging(value)
                ReportPropertyChanging("IDDocumento")
                _IDDocumento = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDDocumento")
                OnIDDocumentoChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnIDDocumentoChanging(value As Integer)
    End Sub
    Private Partial Sub OnIDDocumentoChanged()
    End Sub

    ''' <summary>
    ''' IDReferto is text, unlike the integer IDDocumento, and it is not part of the key. Several
    ''' entities may therefore hold the same IDReferto as far as this class is concerned.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property IDReferto() As String
        Get
            Return _IDReferto
        End Get
        Set(value As String)
            OnIDRefertoChanging(value)
            ReportPropertyChanging("IDReferto")
            _IDReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("IDReferto")
            OnIDRefertoChanged()
        End Set
    End Property
    Private Partial Sub OnIDRefertoChanging(value As String)
    End Sub
    Private Partial Sub OnIDRefertoChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceReferto() As String
        Get
            Return _CodiceReferto
        End Get
        Set(value As String)
            OnCodiceRefertoChanging(value)
            ReportPropertyChanging("CodiceReferto")
            _CodiceReferto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceReferto")
            OnCodiceRefertoChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceRefertoChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceRefertoChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Documento() As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            OnDocumentoChanging(value)
            ReportPropertyChanging("Documento")
            ' The document text is stored as given. Nothing is allowed, and no length or content
            ' check is made here.
            _Documento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Documento")
            OnDocumentoChanged()
        End Set
    End Property
    Private Partial Sub OnDocumentoChanging(value As String)
    End Sub
    Private Partial Sub OnDocumentoChanged()
    End Sub

    ''' <summary>
    ''' This column is three-valued: Nothing or a byte from 0 to 255.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property Processato() As Nullable(Of Byte)
        Get
            Return _Processato
        End Get
        Set(value As Nullable(Of Byte))
            OnProcessatoChanging(value)
            ReportPropertyChanging("Processato")
            ' SetValidValue returns the nullable value unchanged. Because there is no equality
            ' guard, setting the same value again still reports a change.
            _Processato = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Processato")
            OnProcessatoChanged()
        End Set
    End Property
    Private Partial Sub OnProcessatoChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnProcessatoChanged()
    End Sub

#End Region

End Class
