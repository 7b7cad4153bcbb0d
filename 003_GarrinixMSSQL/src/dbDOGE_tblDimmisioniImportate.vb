' Maps a dbDOGE_tblDimmisioniImportate row whose identity is the pair CodicePaziente plus
' CodiceDiario, with CodiceRicovero as the only other column. The factory takes both key parts
' because neither alone identifies a row. Each key setter ignores assignments that leave its value
' unchanged before it reports the change to the Entity Framework tracker. Both key parts must be
' set before the object can stand for a specific row.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="GARRINIXModel", Name:="dbDOGE_tblDimmisioniImportate")> _
Partial Public Class dbDOGE_tblDimmisioniImportate
    Inherits EntityObject
#Region "Private Variables"
    
    Private _CodicePaziente As Integer
    Private _CodiceDiario As Integer
    Private _CodiceRicovero As String
#End Region
    ''' <summary>
    ''' Create a new dbDOGE_tblDimmisioniImportate object.
    ''' </summary>
    ''' <param name="codicePaziente">Initial value of CodicePaziente.</param>
    ''' <param name="codiceDiario">Initial value of CodiceDiario.</param>
    Public Shared Function CreatedbDOGE_tblDimmisioniImportate(codicePaziente As Integer, codiceDiario As Integer) As dbDOGE_tblDimmisioniImportate
        ' Both key parts are assigned in turn through their guarded setters. Passing 0, which
        ' equals the field default, therefore raises no notification for that part.
        Dim dbDOGE_tblDimmisioniImportate As New dbDOGE_tblDimmisioniImportate

        dbDOGE_tblDimmisioniImportate.CodicePaziente = codicePaziente

        dbDOGE_tblDimmisioniImportate.CodiceDiario = codiceDiario

        Return dbDOGE_tblDimmisioniImportate
    End Function
#Region "Primitive Properties"
    
    ''' <summary>
    ''' First half of the composite key. Together with CodiceDiario it forms the entity key, so
    ''' neither part can change once the entity is attached.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property CodicePaziente() As Integer
        Get
            Return _CodicePaziente
        End Get
        Set(value As Integer)
            If _CodicePaziente <> value Then
                OnCodicePazienteChanging(value)
                ReportPropertyChanging("CodicePaziente")
                _CodicePaziente = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("CodicePaziente")
                OnCodicePazienteChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnCodicePazienteChanging(value As Integer)
    End Sub
    Private Partial Sub OnCodicePazienteChanged()
    End Sub

    ''' <summary>
    ''' Second half of the composite key. Rows (7, 1) and (7, 2) are distinct even though
    ''' CodicePaziente is the same, while two objects holding (7, 1) denote the same row.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property CodiceDiario() As Integer
        Get
            Return _CodiceDiario
        End Get
        Set(value As Integer)
            If _CodiceDiario <> value Then
                OnCodiceDiarioChanging(value)
                ReportPropertyChanging("CodiceDiario")
                _CodiceDiario = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("CodiceDiario")
                OnCodiceDiarioChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnCodiceDiarioChanging(value As Integer)
    End Sub
    Private Partial Sub OnCodiceDiarioChanged()
    End Sub

    <EdmScalarProperty(), DataMember()> _
    Public Property CodiceRicovero() As String
        Get
            Return _CodiceRicovero
        End Get
        Set(value As String)
            OnCodiceRicoveroChanging(value)
            ReportPropertyChanging("CodiceRicovero")
            ' Nothing is accepted because of the True argument. There is no equality check, so
            ' every assignment reports a change.
            _CodiceRicovero = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("CodiceRicovero")
            OnCodiceRicoveroChanged()
        End Set
    End Property
    Private Partial Sub OnCodiceRicoveroChanging(value As String)
    End Sub
    Private Partial Sub OnCodiceRicoveroChanged()
    End Sub

#End Region
End Class
