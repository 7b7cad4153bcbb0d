' Defines the GARRINIXModel entity keyed by UserName that holds optional Password, PIN,
' PINInvalidita, CodReg and CodASL strings, and registers it for COM through ComClass. This file
' declares no Option Strict or Option Explicit, so it follows the project-level settings.
' CreateConfigMEF sets only the key. Every other column accepts Nothing and is filled through its
' setter. Each setter notifies the EntityObject change tracker before and after the write, and
' StructuralObject.SetValidValue applies the nullability from the EdmScalarProperty attributes.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="GARRINIXModel", Name:="ConfigMEF"), _
 Serializable(), _
 DataContractAttribute(IsReference:=True)> _
<ComClass("e32066ed-03d9-420b-ada8-d5d8b3f2bdfb", "0d8f4878-264d-4f01-8616-787d7294568a", "261dda2c-7cfb-46fd-8d2a-c68971f2bb7f")> _
Partial Public Class ConfigMEF
    Inherits EntityObject

    ''' <summary>
    ''' These constants repeat the ComClass GUIDs in the same class, interface, events order, so a
    ''' change to one must be matched in the other.
    ''' </summary>
    Public Const ClassId As String = "e32066ed-03d9-420b-ada8-d5d8b3f2bdfb"
    Public Const InterfaceId As String = "0d8f4878-264d-4f01-8616-787d7294568a"
    Public Const EventsId As String = "261dda2c-7cfb-46fd-8d2a-c68971f2bb7f"

    ''' <summary>
    ''' Create a new ConfigMEF object.
    ''' </summary>
    ''' <param name="userName">Initial value of the UserName property.</param>
    Public Shared Function CreateConfigMEF(ByVal userName As String) As ConfigMEF
        ' The key is the only required column, so the factory takes just userName. The returned
        ' object has Nothing in every other property.
        Dim configMEF As New ConfigMEF()
        configMEF.UserName = userName
        Return configMEF
    End Function
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    Public Property UserName() As String
        Get
            Return Me._UserName
        End Get
        Set(ByVal value As String)
            ' Equal key values skip notification, so the change tracker's restriction on key
            ' changes is not triggered. Example: setting UserName to "" on a new object compares
            ' equal to Nothing and leaves the field Nothing.
            If (Me._UserName <> value) Then
                Me.ReportPropertyChanging("UserName")
                ' False makes a Nothing UserName throw a ConstraintException once the branch is
                ' entered.
                Me._UserName = StructuralObject.SetValidValue(value, False)
                Me.ReportPropertyChanged("UserName")
            End If
        End Set
    End Property
    Private _UserName As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Password")
            ' True accepts Nothing, and the text is stored exactly as given, with no
            ' transformation in this setter.
            Me._Password = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Password")
        End Set
    End Property
    Private _Password As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PIN() As String
        Get
            Return Me._PIN
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PIN")
            ' PIN and PINInvalidita are separate columns with the same optional rule. Setting one
            ' leaves the other unchanged.
            Me._PIN = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PIN")
        End Set
    End Property
    Private _PIN As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PINInvalidita() As String
        Get
            Return Me._PINInvalidita
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PINInvalidita")
            Me._PINInvalidita = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PINInvalidita")
        End Set
    End Property
    Private _PINInvalidita As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodReg() As String
        Get
            Return Me._CodReg
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodReg")
            ' CodReg and CodASL follow the same nullable-string pattern. An unchanged value still
            ' raises both notifications.
            Me._CodReg = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodReg")
        End Set
    End Property
    Private _CodReg As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodASL() As String
        Get
            Return Me._CodASL
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodASL")
            Me._CodASL = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CodASL")
        End Set
    End Property
    Private _CodASL As String

End Class
