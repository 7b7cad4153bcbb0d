Imports System.Data.Objects.DataClasses
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization


''' <summary>
''' Rappresenta il paziente restituito dal sistema MEF
''' </summary>
''' <remarks></remarks>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="PazienteMEF"), DataContractAttribute(IsReference:=True)> _
<ComClass(PazienteMEF.ClassId, PazienteMEF.InterfaceId, PazienteMEF.EventsId)> _
Public Class PazienteMEF
    Inherits EntityObject

#Region "COM GUIDs"
    ''' <summary>
    ''' These three GUIDs identify the class, its interface and its events to COM clients.
    ''' Changing any of them breaks clients registered against the old values, so they must stay
    ''' fixed.
    ''' </summary>
    Public Const ClassId As String = "0cd61d30-4c64-4c22-a7fb-889699efbecf"
    Public Const InterfaceId As String = "6f8aabf2-8574-4d24-876f-ef6575aad62a"
    Public Const EventsId As String = "19f27086-a57f-4f58-9063-9fdf458f7b98"
#End Region

#Region "Factory Method"

    '''<summary>
    ''' Create a new PazienteMEF object.
    ''' </summary>
    ''' <param name="codFiscAss">Initial value of the codFiscAss property.</param>
    Public Shared Function CreatePazienteMEF(codFiscAss As String) As PazienteMEF
        ' Only codFiscAss is required, as the key and sole non-nullable property. Every other
        ' property stays Nothing until set.
        Dim paziente As New PazienteMEF()
        paziente.codFiscAss = codFiscAss
        Return paziente
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    ''' There are no comments for Property codFiscAss in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property codFiscAss() As String
        Get
            Return Me._codFiscAss
        End Get
        Set(value As String)
            ' The key is written only when it differs. Entity Framework refuses to change the
            ' key of a tracked entity, so reassigning the same codFiscAss must not reach the
            ' tracker.
            If Me._codFiscAss <> value Then
                Me.ReportPropertyChanging("codFiscAss")
                ' False rejects Nothing with a ConstraintException, matching
                ' IsNullable:=False. A patient cannot be stored without codFiscAss.
                Me._codFiscAss = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("codFiscAss")
            End If
        End Set
    End Property
    Private _codFiscAss As String

    '''<summary>
    ''' There are no comments for Property cognome in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property cognome() As String
        Get
            ' Public members are exposed to COM clients through the interface ComClass
            ' generates. Renaming or removing one changes what those clients see.
            Return Me._cognome
        End Get
        Set(value As String)
            ' Non-key setters report every assignment, so even an unchanged value marks the
            ' property modified and goes into the next update.
            Me.ReportPropertyChanging("cognome")
            ' True accepts Nothing, matching IsNullable:=True, and the flag and the attribute
            ' must agree.
            Me._cognome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("cognome")
        End Set
    End Property
    Private _cognome As String

    '''<summary>
    ''' There are no comments for Property nome in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("nome")
            Me._nome = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String

    '''<summary>
    ''' There are no comments for Property codAsl in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codAsl() As String
        Get
            Return Me._codAsl
        End Get
        Set(value As String)
            ' The property name string must match exactly, because the tracker looks the
            ' member up by it. A rename must change both strings too.
            Me.ReportPropertyChanging("codAsl")
            Me._codAsl = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codAsl")
        End Set
    End Property
    Private _codAsl As String

    '''<summary>
    ''' There are no comments for Property codAslResASL in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codAslResASL() As String
        Get
            Return Me._codAslResASL
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codAslResASL")
            Me._codAslResASL = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codAslResASL")
        End Set
    End Property
    Private _codAslResASL As String

    '''<summary>
    ''' There are no comments for Property codAslResAT in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codAslResAT() As String
        Get
            Return Me._codAslResAT
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codAslResAT")
            Me._codAslResAT = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codAslResAT")
        End Set
    End Property
    Private _codAslResAT As String

    '''<summary>
    ''' There are no comments for Property codReg in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codReg() As String
        Get
            Return Me._codReg
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codReg")
            Me._codReg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codReg")
        End Set
    End Property
    Private _codReg As String

    '''<summary>
    ''' There are no comments for Property codRegResASL in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codRegResASL() As String
        Get
            Return Me._codRegResASL
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codRegResASL")
            Me._codRegResASL = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codRegResASL")
        End Set
    End Property
    Private _codRegResASL As String

    '''<summary>
    ''' There are no comments for Property codRegResAT in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property codRegResAT() As String
        Get
            Return Me._codRegResAT
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("codRegResAT")
            Me._codRegResAT = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("codRegResAT")
        End Set
    End Property
    Private _codRegResAT As String

    '''<summary>
    ''' There are no comments for Property dataInizioAssistenza in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property dataInizioAssistenza() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataInizioAssistenza
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ' Changing precedes the write so the original date is recorded before the field is
            ' replaced.
            Me.ReportPropertyChanging("dataInizioAssistenza")
            ' dataInizioAssistenza, dataFineAssistenza and dataFineAssistenzaSSN are
            ' Nullable(Of Date), so each can be stored as Nothing independently of the others.
            Me._dataInizioAssistenza = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataInizioAssistenza")
        End Set
    End Property
    Private _dataInizioAssistenza As Global.System.Nullable(Of Date)

    '''<summary>
    ''' There are no comments for Property dataFineAssistenza in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property dataFineAssistenza() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataFineAssistenza
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("dataFineAssistenza")
            Me._dataFineAssistenza = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataFineAssistenza")
        End Set
    End Property
    Private _dataFineAssistenza As Global.System.Nullable(Of Date)

    '''<summary>
    ''' There are no comments for Property dataFineAssistenzaSSN in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property dataFineAssistenzaSSN() As Global.System.Nullable(Of Date)
        Get
            Return Me._dataFineAssistenzaSSN
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("dataFineAssistenzaSSN")
            Me._dataFineAssistenzaSSN = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataFineAssistenzaSSN")
        End Set
    End Property
    Private _dataFineAssistenzaSSN As Global.System.Nullable(Of Date)

#End Region

    ''' <summary>
    ''' A creatable COM class needs a public constructor with no parameters. Without it, the
    ''' class is not registered for creation from COM. Entity Framework also builds entities
    ''' through it when loading from the database.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

End Class
