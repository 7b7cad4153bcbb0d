Option Strict On
Option Explicit On


Namespace My
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    Public Shared ReadOnly Property [Default]() As MySettings
        Get

#If _MyType = "WindowsForms" Then
            If Not addedHandler Then
                SyncLock addedHandlerLockObject
                    If Not addedHandler Then
                        AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                        addedHandler = True
                    End If
                End SyncLock
            End If
#End If
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2010-01-01")> _
    Public Property DoloreDataEstrazioneBMI() As Date
        Get
            Return CType(Me("DoloreDataEstrazioneBMI"), Date)
        End Get
        Set(ByVal value As Date)
            Me("DoloreDataEstrazioneBMI") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("DoloreCronicoAnonimo")> _
    Public Property DoloreNomeFileAnonimo() As String
        Get
            Return CType(Me("DoloreNomeFileAnonimo"), String)
        End Get
        Set(ByVal value As String)
            Me("DoloreNomeFileAnonimo") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("DoloreCronicoNominale")> _
    Public Property DoloreNomeFileNominale() As String
        Get
            Return CType(Me("DoloreNomeFileNominale"), String)
        End Get
        Set(ByVal value As String)
            Me("DoloreNomeFileNominale") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property DoloreSeparatoreElencoCSV() As Byte
        Get
            Return CType(Me("DoloreSeparatoreElencoCSV"), Byte)
        End Get
        Set(ByVal value As Byte)
            Me("DoloreSeparatoreElencoCSV") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("STANDARD")> _
    Public Property DoloreFormatoData() As String
        Get
            Return CType(Me("DoloreFormatoData"), String)
        End Get
        Set(ByVal value As String)
            Me("DoloreFormatoData") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("c:\iatrosxp\")> _
    Public Property PathGarrinixINI() As String
        Get
            Return CType(Me("PathGarrinixINI"), String)
        End Get
        Set(ByVal value As String)
            Me("PathGarrinixINI") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("c:\iatrosxp\Exports\")> _
    Public Property DolorePathEstrazione() As String
        Get
            Return CType(Me("DolorePathEstrazione"), String)
        End Get
        Set(ByVal value As String)
            Me("DolorePathEstrazione") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("dd/MM/yyyy")> _
    Public Property DoloreFormatoDataCustom() As String
        Get
            Return CType(Me("DoloreFormatoDataCustom"), String)
        End Get
        Set(ByVal value As String)
            Me("DoloreFormatoDataCustom") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute(",")> _
    Public Property DoloreSeparatoreElencoCSVCustom() As String
        Get
            Return CType(Me("DoloreSeparatoreElencoCSVCustom"), String)
        End Get
        Set(ByVal value As String)
            Me("DoloreSeparatoreElencoCSVCustom") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("3")> _
    Public Property DoloreAnniEstrazioneProblemi() As Short
        Get
            Return CType(Me("DoloreAnniEstrazioneProblemi"), Short)
        End Get
        Set(ByVal value As Short)
            Me("DoloreAnniEstrazioneProblemi") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("3")> _
    Public Property DoloreAnniEstrazioneTerapie() As Short
        Get
            Return CType(Me("DoloreAnniEstrazioneTerapie"), Short)
        End Get
        Set(ByVal value As Short)
            Me("DoloreAnniEstrazioneTerapie") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:" & _
        "xsd=""http://www.w3.org/2001/XMLSchema"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <string>1</string>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</ArrayOfString>")> _
    Public Property AdesioniDolore() As Global.System.Collections.Specialized.StringCollection
        Get
            Return CType(Me("AdesioniDolore"), Global.System.Collections.Specialized.StringCollection)
        End Get
        Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
            Me("AdesioniDolore") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("12")> _
    Public Property QuickMesiRicercaTerapie() As String
        Get
            Return CType(Me("QuickMesiRicercaTerapie"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickMesiRicercaTerapie") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("12")> _
    Public Property QuickMesiRicercaProblemi() As String
        Get
            Return CType(Me("QuickMesiRicercaProblemi"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickMesiRicercaProblemi") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Quick_Diabete")> _
    Public Property QuickNomeFile() As String
        Get
            Return CType(Me("QuickNomeFile"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickNomeFile") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property QuickSceltaSeparatoreElencoCSV() As Byte
        Get
            Return CType(Me("QuickSceltaSeparatoreElencoCSV"), Byte)
        End Get
        Set(ByVal value As Byte)
            Me("QuickSceltaSeparatoreElencoCSV") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("STANDARD")> _
    Public Property QuickFormatoData() As String
        Get
            Return CType(Me("QuickFormatoData"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickFormatoData") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("c:\iatrosxp\Exports\Quick\")> _
    Public Property QuickPathEstrazione() As String
        Get
            Return CType(Me("QuickPathEstrazione"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickPathEstrazione") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("dd/MM/yyyy")> _
    Public Property QuickFormatoDataCustom() As String
        Get
            Return CType(Me("QuickFormatoDataCustom"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickFormatoDataCustom") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute(",")> _
    Public Property QuickSeparatoreElencoCustom() As String
        Get
            Return CType(Me("QuickSeparatoreElencoCustom"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickSeparatoreElencoCustom") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
     Global.System.Configuration.DefaultSettingValueAttribute("Data Source=|DataDirectory|\garrinixSwap.sdf;Password=<DB_PASSWORD>;Persist Security" & _
        " Info=True")> _
    Public ReadOnly Property garrinixSwapConnectionString() As String
        Get
            Return CType(Me("garrinixSwapConnectionString"), String)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("C:\src\Garrinix\TOOLS\GarrinixEstrazioneQuick\GarrinixTool\DB\")> _
    Public Property garrinixSwapPathDB() As String
        Get
            Return CType(Me("garrinixSwapPathDB"), String)
        End Get
        Set(ByVal value As String)
            Me("garrinixSwapPathDB") = value
        End Set
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("<DB_PASSWORD>")> _
    Public ReadOnly Property garrinixSwapPassDB() As String
        Get
            Return CType(Me("garrinixSwapPassDB"), String)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("garrinixSwap.sqlite")> _
    Public Property garrinixSwapNameDB() As String
        Get
            Return CType(Me("garrinixSwapNameDB"), String)
        End Get
        Set(ByVal value As String)
            Me("garrinixSwapNameDB") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("12")> _
    Public Property QuickMesiRicercaMisure() As String
        Get
            Return CType(Me("QuickMesiRicercaMisure"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickMesiRicercaMisure") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("12")> _
    Public Property QuickMesiRicercaEsiti() As String
        Get
            Return CType(Me("QuickMesiRicercaEsiti"), String)
        End Get
        Set(ByVal value As String)
            Me("QuickMesiRicercaEsiti") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property chkAppendDataToNameFile() As Boolean
        Get
            Return CType(Me("chkAppendDataToNameFile"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("chkAppendDataToNameFile") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property IpertrigliceridemiaATC() As String
        Get
            Return CType(Me("IpertrigliceridemiaATC"), String)
        End Get
        Set(ByVal value As String)
            Me("IpertrigliceridemiaATC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property ColesterolemiaATC() As String
        Get
            Return CType(Me("ColesterolemiaATC"), String)
        End Get
        Set(ByVal value As String)
            Me("ColesterolemiaATC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("C02")> _
    Public Property IpertensioneATC() As String
        Get
            Return CType(Me("IpertensioneATC"), String)
        End Get
        Set(ByVal value As String)
            Me("IpertensioneATC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property IperglicemiaATC() As String
        Get
            Return CType(Me("IperglicemiaATC"), String)
        End Get
        Set(ByVal value As String)
            Me("IperglicemiaATC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property misuraObesitaAddominale() As Byte
        Get
            Return CType(Me("misuraObesitaAddominale"), Byte)
        End Get
        Set(ByVal value As Byte)
            Me("misuraObesitaAddominale") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("25")> _
    Public Property OpzioniSM_EtaMin() As String
        Get
            Return CType(Me("OpzioniSM_EtaMin"), String)
        End Get
        Set(ByVal value As String)
            Me("OpzioniSM_EtaMin") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("70")> _
    Public Property OpzioniSM_EtaMax() As String
        Get
            Return CType(Me("OpzioniSM_EtaMax"), String)
        End Get
        Set(ByVal value As String)
            Me("OpzioniSM_EtaMax") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property AbilitaRicercaTrattamento() As Boolean
        Get
            Return CType(Me("AbilitaRicercaTrattamento"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("AbilitaRicercaTrattamento") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property useSQLIte() As Boolean
        Get
            Return CType(Me("useSQLIte"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("useSQLIte") = value
        End Set
    End Property
End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Garrinix.Estrazione.My.MySettings
            Get
                Return Global.Garrinix.Estrazione.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
