Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''No Metadoc Comments available for Entity farmcont
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="farmcont"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class farmcont
    Inherits EntityObject
    
    '''<summary>
    '''Create a new farmcont object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="datareg">Initial value of datareg.</param>
    '''<param name="keyfarm">Initial value of keyfarm.</param>
    Public Shared Function Createfarmcont(ByVal codcli As Integer, ByVal datareg As Double, ByVal keyfarm As Integer) As farmcont
        Dim farmcont As New farmcont()
        farmcont.codcli = codcli
        farmcont.datareg = datareg
        farmcont.keyfarm = keyfarm
        Return farmcont
    End Function
    
    '''<summary>
    '''No Metadoc Comments available for codcli
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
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
    '''No Metadoc Comments available for datareg
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property datareg() As Double
        Get
            Return Me._datareg
        End Get
        Set
            If (Me._datareg <> value) Then
                Me.ReportPropertyChanging("datareg")
                Me._datareg = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("datareg")
            End If
        End Set
    End Property
    Private _datareg As Double
    
    '''<summary>
    '''No Metadoc Comments available for keyfarm
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property keyfarm() As Integer
        Get
            Return Me._keyfarm
        End Get
        Set
            If (Me._keyfarm <> value) Then
                Me.ReportPropertyChanging("keyfarm")
                Me._keyfarm = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    Private _keyfarm As Integer
    
    '''<summary>
    '''No Metadoc Comments available for codfarm
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codfarm() As String
        Get
            Return Me._codfarm
        End Get
        Set
            Me.ReportPropertyChanging("codfarm")
            Me._codfarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codfarm")
        End Set
    End Property
    Private _codfarm As String
    
    '''<summary>
    '''No Metadoc Comments available for codspe
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codspe() As Nullable(Of Integer)
        Get
            Return Me._codspe
        End Get
        Set
            Me.ReportPropertyChanging("codspe")
            Me._codspe = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc Comments available for posologia
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property posologia() As String
        Get
            Return Me._posologia
        End Get
        Set
            Me.ReportPropertyChanging("posologia")
            Me._posologia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("posologia")
        End Set
    End Property
    Private _posologia As String
    
    '''<summary>
    '''No Metadoc Comments available for diagnosi
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property diagnosi() As String
        Get
            Return Me._diagnosi
        End Get
        Set
            Me.ReportPropertyChanging("diagnosi")
            Me._diagnosi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("diagnosi")
        End Set
    End Property
    Private _diagnosi As String
    
    '''<summary>
    '''No Metadoc Comments available for cregremota
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cregremota() As String
        Get
            Return Me._cregremota
        End Get
        Set
            Me.ReportPropertyChanging("cregremota")
            Me._cregremota = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cregremota")
        End Set
    End Property
    Private _cregremota As String
    
    '''<summary>
    '''No Metadoc Comments available for filler
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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

'''<summary>
'''No Metadoc Comments available for Entity farmSosp
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="farmSosp"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class farmSosp
    Inherits EntityObject
    
    '''<summary>
    '''Create a new farmSosp object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="datareg">Initial value of datareg.</param>
    '''<param name="keyfarm">Initial value of keyfarm.</param>
    Public Shared Function CreatefarmSosp(ByVal codcli As Integer, ByVal datareg As Double, ByVal keyfarm As Integer) As farmSosp
        Dim farmSosp As New farmSosp()
        farmSosp.codcli = codcli
        farmSosp.datareg = datareg
        farmSosp.keyfarm = keyfarm
        Return farmSosp
    End Function
    
    '''<summary>
    '''No Metadoc Comments available for codcli
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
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
    '''No Metadoc Comments available for datareg
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property datareg() As Double
        Get
            Return Me._datareg
        End Get
        Set
            If (Me._datareg <> value) Then
                Me.ReportPropertyChanging("datareg")
                Me._datareg = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("datareg")
            End If
        End Set
    End Property
    Private _datareg As Double
    
    '''<summary>
    '''No Metadoc Comments available for keyfarm
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property keyfarm() As Integer
        Get
            Return Me._keyfarm
        End Get
        Set
            If (Me._keyfarm <> value) Then
                Me.ReportPropertyChanging("keyfarm")
                Me._keyfarm = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    Private _keyfarm As Integer
    
    '''<summary>
    '''No Metadoc Comments available for codfarm
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codfarm() As String
        Get
            Return Me._codfarm
        End Get
        Set
            Me.ReportPropertyChanging("codfarm")
            Me._codfarm = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codfarm")
        End Set
    End Property
    Private _codfarm As String
    
    '''<summary>
    '''No Metadoc Comments available for codspe
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property codspe() As Nullable(Of Integer)
        Get
            Return Me._codspe
        End Get
        Set
            Me.ReportPropertyChanging("codspe")
            Me._codspe = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("codspe")
        End Set
    End Property
    Private _codspe As Nullable(Of Integer)
    
    '''<summary>
    '''No Metadoc Comments available for motivo
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property motivo() As String
        Get
            Return Me._motivo
        End Get
        Set
            Me.ReportPropertyChanging("motivo")
            Me._motivo = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("motivo")
        End Set
    End Property
    Private _motivo As String
    
    '''<summary>
    '''No Metadoc Comments available for diagnosi
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property diagnosi() As String
        Get
            Return Me._diagnosi
        End Get
        Set
            Me.ReportPropertyChanging("diagnosi")
            Me._diagnosi = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("diagnosi")
        End Set
    End Property
    Private _diagnosi As String
    
    '''<summary>
    '''No Metadoc Comments available for cregremota
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cregremota() As String
        Get
            Return Me._cregremota
        End Get
        Set
            Me.ReportPropertyChanging("cregremota")
            Me._cregremota = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cregremota")
        End Set
    End Property
    Private _cregremota As String
    
    '''<summary>
    '''No Metadoc Comments available for filler
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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

'''<summary>
'''No Metadoc Comments available for Entity FattRisc
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="FattRisc"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class FattRisc
    Inherits EntityObject
    
    '''<summary>
    '''Create a new FattRisc object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="rischio">Initial value of rischio.</param>
    Public Shared Function CreateFattRisc(ByVal codcli As Integer, ByVal rischio As String) As FattRisc
        Dim FattRisc As New FattRisc()
        FattRisc.codcli = codcli
        FattRisc.rischio = rischio
        Return FattRisc
    End Function
    
    '''<summary>
    '''No Metadoc Comments available for codcli
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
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
    '''No Metadoc Comments available for rischio
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property rischio() As String
        Get
            Return Me._rischio
        End Get
        Set
            If Not String.Equals(Me._rischio, value) Then
                Me.ReportPropertyChanging("rischio")
                Me._rischio = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("rischio")
            End If
        End Set
    End Property
    Private _rischio As String
    
    '''<summary>
    '''No Metadoc Comments available for filler
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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

'''<summary>
'''No Metadoc Comments available for Entity FMisure
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="FMisure"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class FMisure
    Inherits EntityObject
    
    '''<summary>
    '''Create a new FMisure object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="datam">Initial value of datam.</param>
    '''<param name="keyfarm">Initial value of keyfarm.</param>
    Public Shared Function CreateFMisure(ByVal codcli As Integer, ByVal datam As Double, ByVal keyfarm As Integer) As FMisure
        Dim FMisure As New FMisure()
        FMisure.codcli = codcli
        FMisure.datam = datam
        FMisure.keyfarm = keyfarm
        Return FMisure
    End Function
    
    '''<summary>
    '''No Metadoc Comments available for codcli
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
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
    '''No Metadoc Comments available for datam
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property datam() As Double
        Get
            Return Me._datam
        End Get
        Set
            If (Me._datam <> value) Then
                Me.ReportPropertyChanging("datam")
                Me._datam = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("datam")
            End If
        End Set
    End Property
    Private _datam As Double
    
    '''<summary>
    '''No Metadoc Comments available for keyfarm
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property keyfarm() As Integer
        Get
            Return Me._keyfarm
        End Get
        Set
            If (Me._keyfarm <> value) Then
                Me.ReportPropertyChanging("keyfarm")
                Me._keyfarm = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("keyfarm")
            End If
        End Set
    End Property
    Private _keyfarm As Integer
    
    '''<summary>
    '''No Metadoc Comments available for datap
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property datap() As Nullable(Of Double)
        Get
            Return Me._datap
        End Get
        Set
            Me.ReportPropertyChanging("datap")
            Me._datap = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("datap")
        End Set
    End Property
    Private _datap As Nullable(Of Double)
    
    '''<summary>
    '''No Metadoc Comments available for posologia
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property posologia() As String
        Get
            Return Me._posologia
        End Get
        Set
            Me.ReportPropertyChanging("posologia")
            Me._posologia = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("posologia")
        End Set
    End Property
    Private _posologia As String
    
    '''<summary>
    '''No Metadoc Comments available for filler
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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
