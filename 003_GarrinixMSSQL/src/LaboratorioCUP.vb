' Defines the LaboratorioCUP entity of the ModelCatalogo model, keyed by CODICE_LABORATORIO with a
' required ID_CUP. The key setter reports a change only when the ordinal comparison finds a
' different value. The ID_CUP setter always reports and rejects Nothing through
' StructuralObject.SetValidValue. CreateLaboratorioCUP sets both columns, and the class is
' serializable and exposed to COM.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<ComClass(LaboratorioCUP.ClassId, LaboratorioCUP.InterfaceId, LaboratorioCUP.EventsId)>  _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
<System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="LaboratorioCUP")>  _
Public Class LaboratorioCUP
    Inherits System.Data.Objects.DataClasses.EntityObject

#Region "COM GUIDs"
    ''' <summary>
    ''' The ComClass attribute names these COM identities, and they must stay fixed for registered
    ''' clients.
    ''' </summary>
    Public Const ClassId As String = "27a8d432-513c-4349-9946-81449fe961a1"
    Public Const InterfaceId As String = "ac281479-5236-465e-9a73-571fac5c15c1"
    Public Const EventsId As String = "820fb87e-a489-4d82-b120-3d24c7d45abd"
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''Create a new LaboratorioCUP object.
    '''</summary>
    '''<param name="cODICE_LABORATORIO">Initial value of the CODICE_LABORATORIO property.</param>
    '''<param name="iD_CUP">Initial value of the ID_CUP property.</param>
    Public Shared Function CreateLaboratorioCUP(ByVal cODICE_LABORATORIO As String, ByVal iD_CUP As String) As LaboratorioCUP
        ' A Nothing iD_CUP throws from SetValidValue, whereas a Nothing cODICE_LABORATORIO is
        ' quietly kept because it matches the fresh field.
        Dim entity As LaboratorioCUP = New LaboratorioCUP
        entity.CODICE_LABORATORIO = cODICE_LABORATORIO
        entity.ID_CUP = iD_CUP
        Return entity
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CODICE_LABORATORIO() As String
        Get
            Return Me._CODICE_LABORATORIO
        End Get
        Set
            If Not String.Equals(Me._CODICE_LABORATORIO, Value) Then
                Me.ReportPropertyChanging("CODICE_LABORATORIO")
                Me._CODICE_LABORATORIO = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("CODICE_LABORATORIO")
            End If
        End Set
    End Property
    Private _CODICE_LABORATORIO As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ID_CUP() As String
        Get
            Return Me._ID_CUP
        End Get
        Set
            ' ID_CUP is not part of the key, so it may change on a tracked entity; the
            ' notification pair lets the tracker record the old value and mark the column
            ' modified, even when the same value is written again.
            Me.ReportPropertyChanging("ID_CUP")
            Me._ID_CUP = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("ID_CUP")
        End Set
    End Property
    Private _ID_CUP As String
End Class
