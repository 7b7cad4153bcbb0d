' Defines an Entity Framework entity of type AnalitaLaboratorioGarrinix in the ModelCatalogo
' model, with CodiceComponente as its only key column; the class is serializable and exposed to
' COM. Every setter passes the value through StructuralObject.SetValidValue, which rejects Nothing
' for the non-nullable columns. Each setter also wraps the assignment in ReportPropertyChanging
' and ReportPropertyChanged, so the change tracker sees both the old and the new value. The key
' setter skips both notifications when the value is unchanged, while the other setters always
' report. CreateAnalitaLaboratorioGarrinix fills the two non-nullable columns and leaves the
' nullable ones Nothing.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<ComClass(AnalitaLaboratorioGarrinix.ClassId, AnalitaLaboratorioGarrinix.InterfaceId, AnalitaLaboratorioGarrinix.EventsId)>  _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
<System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelCatalogo", Name:="AnalitaLaboratorioGarrinix")>  _
Public Class AnalitaLaboratorioGarrinix
    Inherits System.Data.Objects.DataClasses.EntityObject

#Region "COM GUIDs"
    ''' <summary>
    ''' The ComClass attribute uses these three GUIDs as the fixed identities of the COM class, its
    ''' interface and its events interface, and registered COM clients bind to them, so they must
    ''' not change.
    ''' </summary>
    Public Const ClassId As String = "ebecf5e4-5ee8-40c6-9e25-d4ad4949e577"
    Public Const InterfaceId As String = "88b84a26-6dfe-4b18-9902-50278aea0579"
    Public Const EventsId As String = "b7208eec-07c1-439e-a6c6-96eca4510a63"
#End Region

    ''' <summary>
    ''' ComClass needs a public parameterless constructor so COM clients can create the object; this
    ''' one only defers to EntityObject.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''Create a new AnalitaLaboratorioGarrinix object.
    '''</summary>
    '''<param name="codiceComponente">Initial value of the CodiceComponente property.</param>
    '''<param name="codiceEsame">Initial value of the CodiceEsame property.</param>
    Public Shared Function CreateAnalitaLaboratorioGarrinix(ByVal codiceComponente As String, ByVal codiceEsame As String) As AnalitaLaboratorioGarrinix
        ' The values go through the properties, not the fields, so validation runs: a Nothing
        ' codiceEsame throws, but a Nothing codiceComponente equals the fresh field, so the key
        ' setter returns before SetValidValue runs and the key stays Nothing.
        Dim entity As AnalitaLaboratorioGarrinix = New AnalitaLaboratorioGarrinix
        entity.CodiceComponente = codiceComponente
        entity.CodiceEsame = codiceEsame
        Return entity
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodiceComponente() As String
        Get
            Return Me._CodiceComponente
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, so changing "a01" to "A01" counts as a
            ' key change and is reported.
            If Not String.Equals(Me._CodiceComponente, Value) Then
                Me.ReportPropertyChanging("CodiceComponente")
                Me._CodiceComponente = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("CodiceComponente")
            End If
        End Set
    End Property
    Private _CodiceComponente As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescrizioneComponente() As String
        Get
            Return Me._DescrizioneComponente
        End Get
        Set
            ' Both DescrizioneComponente and CodiceGarrinix are nullable, and each assignment
            ' reports a change even when the value is unchanged.
            Me.ReportPropertyChanging("DescrizioneComponente")
            Me._DescrizioneComponente = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DescrizioneComponente")
        End Set
    End Property
    Private _DescrizioneComponente As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodiceEsame() As String
        Get
            Return Me._CodiceEsame
        End Get
        Set
            Me.ReportPropertyChanging("CodiceEsame")
            Me._CodiceEsame = StructuralObject.SetValidValue(Value, false)
            Me.ReportPropertyChanged("CodiceEsame")
        End Set
    End Property
    Private _CodiceEsame As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodiceGarrinix() As String
        Get
            Return Me._CodiceGarrinix
        End Get
        Set
            Me.ReportPropertyChanging("CodiceGarrinix")
            Me._CodiceGarrinix = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodiceGarrinix")
        End Set
    End Property
    Private _CodiceGarrinix As String
End Class
