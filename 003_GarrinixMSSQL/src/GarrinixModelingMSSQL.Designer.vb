Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR",Name:="ageapp")>  _
Public Class ageapp
    Inherits EntityObject
    
    '''<summary>
    '''inizializzazione del nuovo oggetto ageapp.
    '''</summary>
    Public Shared Function Createageapp(med_codreg As String, amb_codstu As Short, app_giorno As Integer, app_orario As String) As ageapp
        Dim ageapp As New ageapp()
        ageapp.med_codreg = med_codreg
        ageapp.amb_codstu = amb_codstu
        ageapp.app_giorno = app_giorno
        ageapp.app_orario = app_orario
        Return ageapp
    End Function
    
    '''<summary>
    '''Proprietà scalare med_codreg
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property med_codreg() As String
        Get
            Return Me._med_codreg
        End Get
        Set
            If Not String.Equals(Me._med_codreg, value) Then
                Me.ReportPropertyChanging("med_codreg")
                Me._med_codreg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("med_codreg")
            End If
        End Set
    End Property
    Private _med_codreg As String
    
    '''<summary>
    '''Proprietà scalare amb_codstu
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property amb_codstu() As Short
        Get
            Return Me._amb_codstu
        End Get
        Set
            If (Me._amb_codstu <> value) Then
                Me.ReportPropertyChanging("amb_codstu")
                Me._amb_codstu = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("amb_codstu")
            End If
        End Set
    End Property
    Private _amb_codstu As Short
    
    '''<summary>
    '''Proprietà scalare app_giorno
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property app_giorno() As Integer
        Get
            Return Me._app_giorno
        End Get
        Set
            If (Me._app_giorno <> value) Then
                Me.ReportPropertyChanging("app_giorno")
                Me._app_giorno = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("app_giorno")
            End If
        End Set
    End Property
    Private _app_giorno As Integer
    
    '''<summary>
    '''Proprietà scalare app_orario
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property app_orario() As String
        Get
            Return Me._app_orario
        End Get
        Set
            If Not String.Equals(Me._app_orario, value) Then
                Me.ReportPropertyChanging("app_orario")
                Me._app_orario = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("app_orario")
            End If
        End Set
    End Property
    Private _app_orario As String
    
    '''<summary>
    '''Proprietà scalare app_tipoap
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_tipoap() As String
        Get
            Return Me._app_tipoap
        End Get
        Set
            Me.ReportPropertyChanging("app_tipoap")
            Me._app_tipoap = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("app_tipoap")
        End Set
    End Property
    Private _app_tipoap As String
    
    '''<summary>
    '''Proprietà scalare app_durata
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_durata() As Nullable(Of Short)
        Get
            Return Me._app_durata
        End Get
        Set
            Me.ReportPropertyChanging("app_durata")
            Me._app_durata = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("app_durata")
        End Set
    End Property
    Private _app_durata As Nullable(Of Short)
    
    '''<summary>
    '''Proprietà scalare app_codpaz
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_codpaz() As Nullable(Of Integer)
        Get
            Return Me._app_codpaz
        End Get
        Set
            Me.ReportPropertyChanging("app_codpaz")
            Me._app_codpaz = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("app_codpaz")
        End Set
    End Property
    Private _app_codpaz As Nullable(Of Integer)
    
    '''<summary>
    '''Proprietà scalare paz_cogpaz
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property paz_cogpaz() As String
        Get
            Return Me._paz_cogpaz
        End Get
        Set
            Me.ReportPropertyChanging("paz_cogpaz")
            Me._paz_cogpaz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("paz_cogpaz")
        End Set
    End Property
    Private _paz_cogpaz As String
    
    '''<summary>
    '''Proprietà scalare paz_nompaz
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property paz_nompaz() As String
        Get
            Return Me._paz_nompaz
        End Get
        Set
            Me.ReportPropertyChanging("paz_nompaz")
            Me._paz_nompaz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("paz_nompaz")
        End Set
    End Property
    Private _paz_nompaz As String
    
    '''<summary>
    '''Proprietà scalare paz_telpaz
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property paz_telpaz() As String
        Get
            Return Me._paz_telpaz
        End Get
        Set
            Me.ReportPropertyChanging("paz_telpaz")
            Me._paz_telpaz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("paz_telpaz")
        End Set
    End Property
    Private _paz_telpaz As String
    
    '''<summary>
    '''Proprietà scalare app_allarm
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_allarm() As String
        Get
            Return Me._app_allarm
        End Get
        Set
            Me.ReportPropertyChanging("app_allarm")
            Me._app_allarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("app_allarm")
        End Set
    End Property
    Private _app_allarm As String
    
    '''<summary>
    '''Proprietà scalare app_chiuso
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_chiuso() As String
        Get
            Return Me._app_chiuso
        End Get
        Set
            Me.ReportPropertyChanging("app_chiuso")
            Me._app_chiuso = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("app_chiuso")
        End Set
    End Property
    Private _app_chiuso As String
    
    '''<summary>
    '''Proprietà scalare filler
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    
    '''<summary>
    '''Proprietà scalare app_descri
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property app_descri() As String
        Get
            Return Me._app_descri
        End Get
        Set
            Me.ReportPropertyChanging("app_descri")
            Me._app_descri = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("app_descri")
        End Set
    End Property
    Private _app_descri As String

End Class

<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR",Name:="agepit")>  _
Public Class agepit
    Inherits EntityObject
    
    '''<summary>
    '''inizializzazione del nuovo oggetto agepit.
    '''</summary>
    Public Shared Function Createagepit(med_codreg As String, amb_codstu As Short, pit_datapi As Integer, pit_progre As Short) As agepit
        Dim agepit As New agepit()
        agepit.med_codreg = med_codreg
        agepit.amb_codstu = amb_codstu
        agepit.pit_datapi = pit_datapi
        agepit.pit_progre = pit_progre
        Return agepit
    End Function
    
    '''<summary>
    '''Proprietà scalare med_codreg
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property med_codreg() As String
        Get
            Return Me._med_codreg
        End Get
        Set
            If Not String.Equals(Me._med_codreg, value) Then
                Me.ReportPropertyChanging("med_codreg")
                Me._med_codreg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("med_codreg")
            End If
        End Set
    End Property
    Private _med_codreg As String
    
    '''<summary>
    '''Proprietà scalare amb_codstu
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property amb_codstu() As Short
        Get
            Return Me._amb_codstu
        End Get
        Set
            If (Me._amb_codstu <> value) Then
                Me.ReportPropertyChanging("amb_codstu")
                Me._amb_codstu = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("amb_codstu")
            End If
        End Set
    End Property
    Private _amb_codstu As Short
    
    '''<summary>
    '''Proprietà scalare pit_datapi
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property pit_datapi() As Integer
        Get
            Return Me._pit_datapi
        End Get
        Set
            If (Me._pit_datapi <> value) Then
                Me.ReportPropertyChanging("pit_datapi")
                Me._pit_datapi = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("pit_datapi")
            End If
        End Set
    End Property
    Private _pit_datapi As Integer
    
    '''<summary>
    '''Proprietà scalare pit_progre
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property pit_progre() As Short
        Get
            Return Me._pit_progre
        End Get
        Set
            If (Me._pit_progre <> value) Then
                Me.ReportPropertyChanging("pit_progre")
                Me._pit_progre = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("pit_progre")
            End If
        End Set
    End Property
    Private _pit_progre As Short
    
    '''<summary>
    '''Proprietà scalare pit_colore
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property pit_colore() As Nullable(Of Integer)
        Get
            Return Me._pit_colore
        End Get
        Set
            Me.ReportPropertyChanging("pit_colore")
            Me._pit_colore = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pit_colore")
        End Set
    End Property
    Private _pit_colore As Nullable(Of Integer)
    
    '''<summary>
    '''Proprietà scalare filler
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    
    '''<summary>
    '''Proprietà scalare pit_descri
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property pit_descri() As String
        Get
            Return Me._pit_descri
        End Get
        Set
            Me.ReportPropertyChanging("pit_descri")
            Me._pit_descri = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pit_descri")
        End Set
    End Property
    Private _pit_descri As String

End Class

<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR",Name:="agepre")>  _
Public Class agepre
    Inherits EntityObject
    
    '''<summary>
    '''inizializzazione del nuovo oggetto agepre.
    '''</summary>
    Public Shared Function Createagepre(med_codreg As String, amb_codstu As Short, app_giorno As Integer, app_orario As String) As agepre
        Dim agepre As New agepre()
        agepre.med_codreg = med_codreg
        agepre.amb_codstu = amb_codstu
        agepre.app_giorno = app_giorno
        agepre.app_orario = app_orario
        Return agepre
    End Function
    
    '''<summary>
    '''Proprietà scalare med_codreg
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property med_codreg() As String
        Get
            Return Me._med_codreg
        End Get
        Set
            If Not String.Equals(Me._med_codreg, value) Then
                Me.ReportPropertyChanging("med_codreg")
                Me._med_codreg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("med_codreg")
            End If
        End Set
    End Property
    Private _med_codreg As String
    
    '''<summary>
    '''Proprietà scalare amb_codstu
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property amb_codstu() As Short
        Get
            Return Me._amb_codstu
        End Get
        Set
            If (Me._amb_codstu <> value) Then
                Me.ReportPropertyChanging("amb_codstu")
                Me._amb_codstu = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("amb_codstu")
            End If
        End Set
    End Property
    Private _amb_codstu As Short
    
    '''<summary>
    '''Proprietà scalare app_giorno
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property app_giorno() As Integer
        Get
            Return Me._app_giorno
        End Get
        Set
            If (Me._app_giorno <> value) Then
                Me.ReportPropertyChanging("app_giorno")
                Me._app_giorno = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("app_giorno")
            End If
        End Set
    End Property
    Private _app_giorno As Integer
    
    '''<summary>
    '''Proprietà scalare app_orario
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property app_orario() As String
        Get
            Return Me._app_orario
        End Get
        Set
            If Not String.Equals(Me._app_orario, value) Then
                Me.ReportPropertyChanging("app_orario")
                Me._app_orario = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("app_orario")
            End If
        End Set
    End Property
    Private _app_orario As String
    
    '''<summary>
    '''Proprietà scalare pre_tipopr
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property pre_tipopr() As String
        Get
            Return Me._pre_tipopr
        End Get
        Set
            Me.ReportPropertyChanging("pre_tipopr")
            Me._pre_tipopr = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pre_tipopr")
        End Set
    End Property
    Private _pre_tipopr As String
    
    '''<summary>
    '''Proprietà scalare pre_codice
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property pre_codice() As String
        Get
            Return Me._pre_codice
        End Get
        Set
            Me.ReportPropertyChanging("pre_codice")
            Me._pre_codice = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pre_codice")
        End Set
    End Property
    Private _pre_codice As String
    
    '''<summary>
    '''Proprietà scalare pre_descri
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property pre_descri() As String
        Get
            Return Me._pre_descri
        End Get
        Set
            Me.ReportPropertyChanging("pre_descri")
            Me._pre_descri = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("pre_descri")
        End Set
    End Property
    Private _pre_descri As String
    
    '''<summary>
    '''Proprietà scalare filler
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

End Class

<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR",Name:="agerip")>  _
Public Class agerip
    Inherits EntityObject
    
    '''<summary>
    '''inizializzazione del nuovo oggetto agerip.
    '''</summary>
    Public Shared Function Createagerip(med_codreg As String, amb_codstu As Short, rip_perrip As String, rip_tporip As String, rip_giorno As Integer, rip_exacta As String) As agerip
        Dim agerip As New agerip()
        agerip.med_codreg = med_codreg
        agerip.amb_codstu = amb_codstu
        agerip.rip_perrip = rip_perrip
        agerip.rip_tporip = rip_tporip
        agerip.rip_giorno = rip_giorno
        agerip.rip_exacta = rip_exacta
        Return agerip
    End Function
    
    '''<summary>
    '''Proprietà scalare med_codreg
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property med_codreg() As String
        Get
            Return Me._med_codreg
        End Get
        Set
            If Not String.Equals(Me._med_codreg, value) Then
                Me.ReportPropertyChanging("med_codreg")
                Me._med_codreg = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("med_codreg")
            End If
        End Set
    End Property
    Private _med_codreg As String
    
    '''<summary>
    '''Proprietà scalare amb_codstu
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property amb_codstu() As Short
        Get
            Return Me._amb_codstu
        End Get
        Set
            If (Me._amb_codstu <> value) Then
                Me.ReportPropertyChanging("amb_codstu")
                Me._amb_codstu = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("amb_codstu")
            End If
        End Set
    End Property
    Private _amb_codstu As Short
    
    '''<summary>
    '''Proprietà scalare rip_perrip
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property rip_perrip() As String
        Get
            Return Me._rip_perrip
        End Get
        Set
            If Not String.Equals(Me._rip_perrip, value) Then
                Me.ReportPropertyChanging("rip_perrip")
                Me._rip_perrip = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("rip_perrip")
            End If
        End Set
    End Property
    Private _rip_perrip As String
    
    '''<summary>
    '''Proprietà scalare rip_tporip
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property rip_tporip() As String
        Get
            Return Me._rip_tporip
        End Get
        Set
            If Not String.Equals(Me._rip_tporip, value) Then
                Me.ReportPropertyChanging("rip_tporip")
                Me._rip_tporip = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("rip_tporip")
            End If
        End Set
    End Property
    Private _rip_tporip As String
    
    '''<summary>
    '''Proprietà scalare rip_giorno
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property rip_giorno() As Integer
        Get
            Return Me._rip_giorno
        End Get
        Set
            If (Me._rip_giorno <> value) Then
                Me.ReportPropertyChanging("rip_giorno")
                Me._rip_giorno = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("rip_giorno")
            End If
        End Set
    End Property
    Private _rip_giorno As Integer
    
    '''<summary>
    '''Proprietà scalare rip_exacta
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property rip_exacta() As String
        Get
            Return Me._rip_exacta
        End Get
        Set
            If Not String.Equals(Me._rip_exacta, value) Then
                Me.ReportPropertyChanging("rip_exacta")
                Me._rip_exacta = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("rip_exacta")
            End If
        End Set
    End Property
    Private _rip_exacta As String
    
    '''<summary>
    '''Proprietà scalare filler
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

End Class

<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR",Name:="altrEse")>  _
Public Class altrEse
    Inherits EntityObject
    
    '''<summary>
    '''inizializzazione del nuovo oggetto altrEse.
    '''</summary>
    Public Shared Function CreatealtrEse(codcli As Integer) As altrEse
        Dim altrEse As New altrEse()
        altrEse.codcli = codcli
        Return altrEse
    End Function
    
    '''<summary>
    '''Proprietà scalare codcli
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=true,IsNullable:=false),  _
     DataMember()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    '''<summary>
    '''Proprietà scalare codEse0
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property codEse0() As String
        Get
            Return Me._codEse0
        End Get
        Set
            Me.ReportPropertyChanging("codEse0")
            Me._codEse0 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codEse0")
        End Set
    End Property
    Private _codEse0 As String
    
    '''<summary>
    '''Proprietà scalare dataSc0
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property dataSc0() As Nullable(Of Double)
        Get
            Return Me._dataSc0
        End Get
        Set
            Me.ReportPropertyChanging("dataSc0")
            Me._dataSc0 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataSc0")
        End Set
    End Property
    Private _dataSc0 As Nullable(Of Double)
    
    '''<summary>
    '''Proprietà scalare NesTicket0
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property NesTicket0() As String
        Get
            Return Me._NesTicket0
        End Get
        Set
            Me.ReportPropertyChanging("NesTicket0")
            Me._NesTicket0 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("NesTicket0")
        End Set
    End Property
    Private _NesTicket0 As String
    
    '''<summary>
    '''Proprietà scalare codEse1
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property codEse1() As String
        Get
            Return Me._codEse1
        End Get
        Set
            Me.ReportPropertyChanging("codEse1")
            Me._codEse1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codEse1")
        End Set
    End Property
    Private _codEse1 As String
    
    '''<summary>
    '''Proprietà scalare dataSc1
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property dataSc1() As Nullable(Of Double)
        Get
            Return Me._dataSc1
        End Get
        Set
            Me.ReportPropertyChanging("dataSc1")
            Me._dataSc1 = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataSc1")
        End Set
    End Property
    Private _dataSc1 As Nullable(Of Double)
    
    '''<summary>
    '''Proprietà scalare NesTicket1
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property NesTicket1() As String
        Get
            Return Me._NesTicket1
        End Get
        Set
            Me.ReportPropertyChanging("NesTicket1")
            Me._NesTicket1 = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("NesTicket1")
        End Set
    End Property
    Private _NesTicket1 As String
    
    '''<summary>
    '''Proprietà scalare cnrocrtrddcssi
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property cnrocrtrddcssi() As String
        Get
            Return Me._cnrocrtrddcssi
        End Get
        Set
            Me.ReportPropertyChanging("cnrocrtrddcssi")
            Me._cnrocrtrddcssi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cnrocrtrddcssi")
        End Set
    End Property
    Private _cnrocrtrddcssi As String
    
    '''<summary>
    '''Proprietà scalare ldatscardtcssi
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property ldatscardtcssi() As Nullable(Of Integer)
        Get
            Return Me._ldatscardtcssi
        End Get
        Set
            Me.ReportPropertyChanging("ldatscardtcssi")
            Me._ldatscardtcssi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ldatscardtcssi")
        End Set
    End Property
    Private _ldatscardtcssi As Nullable(Of Integer)
    
    '''<summary>
    '''Proprietà scalare filler
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=false,IsNullable:=true),  _
     DataMember()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

End Class
