' Holds one dbDOGE_tblASL row of the GARRINIXModel as an Entity Framework EntityObject, keyed by
' the integer IDASL and carrying three nullable strings, a nullable integer and a nullable byte.
' Each setter runs the same sequence: a partial Changing hook, ReportPropertyChanging so the
' change tracker can keep the old value, the field write through StructuralObject.SetValidValue,
' ReportPropertyChanged, then a partial Changed hook. The shared factory builds an instance with
' only the key set. The DataContract and DataMember attributes let the object pass through data
' contract serialization with object references preserved.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblASL")> _
Partial Public Class dbDOGE_tblASL
    Inherits EntityObject
#Region "Private Variables"
    
    ''' <summary>
    ''' Backing field of the entity key; it is 0 until the factory or the setter assigns it.
    ''' </summary>
    Private _IDASL As Integer
    Private _CodiceRegione As String
    Private _Codice As String
    Private _Descrizione As String
    Private _Posizione As Nullable(Of Integer)
    Private _Visibile As Nullable(Of Byte)
#End Region
    ''' <summary>
    ''' Create a new dbDOGE_tblASL object.
    ''' </summary>
    ''' <param name="iDASL">Initial value of IDASL.</param>
    Public Shared Function CreatedbDOGE_tblASL(iDASL As Integer) As dbDOGE_tblASL
        ' Only the key is filled in. CodiceRegione, Codice and Descrizione stay Nothing, and
        ' Posizione and Visibile stay without a value, until their setters are called.
        Dim dbDOGE_tblASL As New dbDOGE_tblASL

        dbDOGE_tblASL.IDASL = iDASL

        Return dbDOGE_tblASL
    End Function
#Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property IDASL() As Integer
        Get
            Return _IDASL
        End Get
        Set(value As Integer)
            ' The equality guard makes assigning the current key a no-op, so no notification
            ' fires. A real change on an entity already attached to a context is refused by the
            ' change tracker, because keys cannot change once tracked.
            If _IDASL <> value Then
                ' The hook has no body here; when no other part of the partial class implements
                ' it, the call is dropped and costs nothing.
                OnIDASLChanging(value)
                ReportPropertyChanging("IDASL")
                _IDASL = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("IDASL")
                OnIDASLChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnIDASLChanging(value As Integer)
    End Sub
    Private Partial Sub OnIDASLChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceRegione() As String
        Get
            Return _CodiceRegione
        End Get
        Set(value As String)
            OnCodiceRegioneChanging(value)
            ReportPropertyChanging("CodiceRegione")
            ' The True argument allows Nothing, so clearing the value is accepted. Unlike the key
            ' setter there is no equality check, so assigning the same text still raises both
            ' notifications.
            _CodiceRegione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceRegione")
            OnCodiceRegioneChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceRegioneChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceRegioneChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Codice() As String
        Get
            Return _Codice
        End Get
        Set(value As String)
            OnCodiceChanging(value)
            ReportPropertyChanging("Codice")
            _Codice = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Codice")
            OnCodiceChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Descrizione() As String
        Get
            Return _Descrizione
        End Get
        Set(value As String)
            OnDescrizioneChanging(value)
            ReportPropertyChanging("Descrizione")
            _Descrizione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Descrizione")
            OnDescrizioneChanged()
        End Set
    End Property
    Private Partial Sub OnDescrizioneChanging(value As String)
    End Sub
    Private Partial Sub OnDescrizioneChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property Posizione() As Nullable(Of Integer)
        Get
            Return _Posizione
        End Get
        Set(value As Nullable(Of Integer))
            OnPosizioneChanging(value)
            ReportPropertyChanging("Posizione")
            _Posizione = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Posizione")
            OnPosizioneChanged()
        End Set
    End Property
    Private Partial Sub OnPosizioneChanging(value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnPosizioneChanged()
    End Sub

    ''' <summary>
    ''' The column holds Nothing or any byte from 0 to 255, and no range is checked here.
    ''' </summary>
    <EdmScalarProperty(), DataMember()> _
    Public Property Visibile() As Nullable(Of Byte)
        Get
            Return _Visibile
        End Get
        Set(value As Nullable(Of Byte))
            OnVisibileChanging(value)
            ReportPropertyChanging("Visibile")
            _Visibile = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Visibile")
            OnVisibileChanged()
        End Set
    End Property
    Private Partial Sub OnVisibileChanging(value As Nullable(Of Byte))
    End Sub
    Private Partial Sub OnVisibileChanged()
    End Sub

#End Region
End Class
