Imports System.Data.Objects.DataClasses

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="anmp"),
 Global.System.Serializable(),
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),
 ComClass(anmp.ClassId, anmp.InterfaceId, anmp.EventsId)>
Partial Public Class anmp
    Inherits EntityObject

#Region " COM related stuff"

    Public Const ClassId As String = "b27e41fe-a4b2-4f14-bd4c-711ddfee4721"
    Public Const InterfaceId As String = "9e8e01f0-5d8a-4301-84cb-c6c3db2dde58"
    Public Const EventsId As String = "4038dac8-2723-4514-ac97-caa275c3baad"

    Shared Shadows Function Createanmp(ByVal codcli As Int32) As anmp
        Dim entity As New anmp
        With entity
            .codcli = codcli
        End With
        Return entity
    End Function

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    Public Shadows Property codcli() As Int32
        Get
            Return Me._codcli
        End Get
        Set(ByVal value As Int32)
            If (Me._codcli <> value) Then
                Me.OnCodcliChanging(value)
                Me.ReportPropertyChanging("codcli")
                Me._codcli = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
                Me.OnCodcliChanged()
            End If
        End Set
    End Property
    Private _codcli As Int32
    Partial Private Sub OnCodcliChanging(ByVal value As Int32)
    End Sub
    Partial Private Sub OnCodcliChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property flags() As Nullable(Of Int16)
        Get
            Return Me._flags
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.OnFlagsChanging(value)
            Me.ReportPropertyChanging("flags")
            Me._flags = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("flags")
            Me.OnFlagsChanged()
        End Set
    End Property
    Private _flags As Nullable(Of Int16)
    Partial Private Sub OnFlagsChanging(ByVal value As Nullable(Of Int16))
    End Sub
    Partial Private Sub OnFlagsChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property annotazgen() As String
        Get
            Return Me._annotazgen
        End Get
        Set(ByVal value As String)
            Me.OnannotazgenChanging(value)
            Me.ReportPropertyChanging("annotazgen")
            Me._annotazgen = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("annotazgen")
            Me.OnannotazgenChanged()
        End Set
    End Property
    Private _annotazgen As String
    Partial Private Sub OnannotazgenChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnannotazgenChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property scheletro() As String
        Get
            Return Me._scheletro
        End Get
        Set(ByVal value As String)
            Me.OnscheletroChanging(value)
            Me.ReportPropertyChanging("scheletro")
            Me._scheletro = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("scheletro")
            Me.OnscheletroChanged()
        End Set
    End Property
    Private _scheletro As String
    Partial Private Sub OnscheletroChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnscheletroChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property appetito() As String
        Get
            Return Me._appetito
        End Get
        Set(ByVal value As String)
            Me.OnappetitoChanging(value)
            Me.ReportPropertyChanging("appetito")
            Me._appetito = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("appetito")
            Me.OnappetitoChanged()
        End Set
    End Property
    Private _appetito As String
    Partial Private Sub OnappetitoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnappetitoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property appetito_comm() As String
        Get
            Return Me._appetito_comm
        End Get
        Set(ByVal value As String)
            Me.Onappetito_commChanging(value)
            Me.ReportPropertyChanging("appetito_comm")
            Me._appetito_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("appetito_comm")
            Me.Onappetito_commChanged()
        End Set
    End Property
    Private _appetito_comm As String
    Partial Private Sub Onappetito_commChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onappetito_commChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property diuresi() As String
        Get
            Return Me._diuresi
        End Get
        Set(ByVal value As String)
            Me.OndiuresiChanging(value)
            Me.ReportPropertyChanging("diuresi")
            Me._diuresi = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diuresi")
            Me.OndiuresiChanged()
        End Set
    End Property
    Private _diuresi As String
    Partial Private Sub OndiuresiChanging(ByVal value As String)
    End Sub
    Partial Private Sub OndiuresiChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property diuresi_Comm() As String
        Get
            Return Me._diuresi_Comm
        End Get
        Set(ByVal value As String)
            Me.Ondiuresi_CommChanging(value)
            Me.ReportPropertyChanging("diuresi_Comm")
            Me._diuresi_Comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("diuresi_Comm")
            Me.Ondiuresi_CommChanged()
        End Set
    End Property
    Private _diuresi_Comm As String
    Partial Private Sub Ondiuresi_CommChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondiuresi_CommChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property alvo() As String
        Get
            Return Me._alvo
        End Get
        Set(ByVal value As String)
            Me.OnalvoChanging(value)
            Me.ReportPropertyChanging("alvo")
            Me._alvo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alvo")
            Me.OnalvoChanged()
        End Set
    End Property
    Private _alvo As String
    Partial Private Sub OnalvoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnalvoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property alvo_comm() As String
        Get
            Return Me._alvo_comm
        End Get
        Set(ByVal value As String)
            Me.Onalvo_commChanging(value)
            Me.ReportPropertyChanging("alvo_comm")
            Me._alvo_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alvo_comm")
            Me.Onalvo_commChanged()
        End Set
    End Property
    Private _alvo_comm As String
    Partial Private Sub Onalvo_commChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onalvo_commChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property digestione() As String
        Get
            Return Me._digestione
        End Get
        Set(ByVal value As String)
            Me.OndigestioneChanging(value)
            Me.ReportPropertyChanging("digestione")
            Me._digestione = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("digestione")
            Me.OndigestioneChanged()
        End Set
    End Property
    Private _digestione As String
    Partial Private Sub OndigestioneChanging(ByVal value As String)
    End Sub
    Partial Private Sub OndigestioneChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property digestione_comm() As String
        Get
            Return Me._digestione_comm
        End Get
        Set(ByVal value As String)
            Me.Ondigestione_CommChanging(value)
            Me.ReportPropertyChanging("digestione_comm")
            Me._digestione_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("digestione_comm")
            Me.Ondigestione_CommChanged()
        End Set
    End Property
    Private _digestione_comm As String
    Partial Private Sub Ondigestione_CommChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondigestione_CommChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property sonno() As String
        Get
            Return Me._sonno
        End Get
        Set(ByVal value As String)
            Me.OnsonnoChanging(value)
            Me.ReportPropertyChanging("sonno")
            Me._sonno = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sonno")
            Me.OnsonnoChanged()
        End Set
    End Property
    Private _sonno As String
    Partial Private Sub OnsonnoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnsonnoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property sonno_comm() As String
        Get
            Return Me._sonno_comm
        End Get
        Set(ByVal value As String)
            Me.Onsonno_commChanging(value)
            Me.ReportPropertyChanging("sonno_comm")
            Me._sonno_comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("sonno_comm")
            Me.Onsonno_commChanged()
        End Set
    End Property
    Private _sonno_comm As String
    Partial Private Sub Onsonno_commChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onsonno_commChanged()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property peso_Comm() As String
        Get
            Return Me._peso_Comm
        End Get
        Set(ByVal value As String)
            Me.Onpeso_CommChanging(value)
            Me.ReportPropertyChanging("peso_Comm")
            Me._peso_Comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("peso_Comm")
            Me.Onpeso_CommChanged()
        End Set
    End Property
    Private _peso_Comm As String
    Partial Private Sub Onpeso_CommChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onpeso_CommChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fumo() As String
        Get
            Return Me._fumo
        End Get
        Set(ByVal value As String)
            Me.OnfumoChanging(value)
            Me.ReportPropertyChanging("fumo")
            Me._fumo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fumo")
            Me.OnfumoChanged()
        End Set
    End Property
    Private _fumo As String
    Partial Private Sub OnfumoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnfumoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Property etaInFumo() As Nullable(Of Int16)
        Get
            Return Me._etaInFumo
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.OnetaInFumoChanging(value)
            Me.ReportPropertyChanging("etaInFumo")
            Me._etaInFumo = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("etaInFumo")
            Me.OnetaInFumoChanged()
        End Set
    End Property
    Private _etaInFumo As Nullable(Of Int16)
    Partial Private Sub OnetaInFumoChanging(ByVal value As Nullable(Of Int16))
    End Sub
    Partial Private Sub OnetaInFumoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property finefumo() As String
        Get
            Return Me._finefumo
        End Get
        Set(ByVal value As String)
            Me.OnfinefumoChanging(value)
            Me.ReportPropertyChanging("finefumo")
            Me._finefumo = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("finefumo")
            Me.OnfinefumoChanged()
        End Set
    End Property
    Private _finefumo As String
    Partial Private Sub OnfinefumoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnfinefumoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Nsigarette() As String
        Get
            Return Me._Nsigarette
        End Get
        Set(ByVal value As String)
            Me.OnNsigaretteChanging(value)
            Me.ReportPropertyChanging("Nsigarette")
            Me._Nsigarette = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nsigarette")
            Me.OnNsigaretteChanged()
        End Set
    End Property
    Private _Nsigarette As String
    Partial Private Sub OnNsigaretteChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNsigaretteChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Nsigari() As String
        Get
            Return Me._Nsigari
        End Get
        Set(ByVal value As String)
            Me.OnNsigariChanging(value)
            Me.ReportPropertyChanging("Nsigari")
            Me._Nsigari = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Nsigari")
            Me.OnNsigariChanged()
        End Set
    End Property
    Private _Nsigari As String
    Partial Private Sub OnNsigariChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNsigariChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property pipa() As String
        Get
            Return Me._pipa
        End Get
        Set(ByVal value As String)
            Me.OnpipaChanging(value)
            Me.ReportPropertyChanging("pipa")
            Me._pipa = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pipa")
            Me.OnpipaChanged()
        End Set
    End Property
    Private _pipa As String
    Partial Private Sub OnpipaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnpipaChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property haSmesso() As String
        Get
            Return Me._haSmesso
        End Get
        Set(ByVal value As String)
            Me.OnhaSmessoChanging(value)
            Me.ReportPropertyChanging("haSmesso")
            Me._haSmesso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("haSmesso")
            Me.OnhaSmessoChanged()
        End Set
    End Property
    Private _haSmesso As String
    Partial Private Sub OnhaSmessoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnhaSmessoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property haRidotto() As String
        Get
            Return Me._haRidotto
        End Get
        Set(ByVal value As String)
            Me.OnhaRidottoChanging(value)
            Me.ReportPropertyChanging("haRidotto")
            Me._haRidotto = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("haRidotto")
            Me.OnhaRidottoChanged()
        End Set
    End Property
    Private _haRidotto As String
    Partial Private Sub OnhaRidottoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnhaRidottoChanged()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property alcool() As String
        Get
            Return Me._alcool
        End Get
        Set(ByVal value As String)
            Me.OnalcoolChanging(value)
            Me.ReportPropertyChanging("alcool")
            Me._alcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("alcool")
            Me.OnalcoolChanged()
        End Set
    End Property
    Private _alcool As String
    Partial Private Sub OnalcoolChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnalcoolChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property quantoVino() As String
        Get
            Return Me._quantoVino
        End Get
        Set(ByVal value As String)
            Me.OnquantoVinoChanging(value)
            Me.ReportPropertyChanging("quantoVino")
            Me._quantoVino = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("quantoVino")
            Me.OnquantoVinoChanged()
        End Set
    End Property
    Private _quantoVino As String
    Partial Private Sub OnquantoVinoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnquantoVinoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property etaInVino() As String
        Get
            Return Me._etaInVino
        End Get
        Set(ByVal value As String)
            Me.OnetaInVinoChanging(value)
            Me.ReportPropertyChanging("etaInVino")
            Me._etaInVino = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("etaInVino")
            Me.OnetaInVinoChanged()
        End Set
    End Property
    Private _etaInVino As String
    Partial Private Sub OnetaInVinoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnetaInVinoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property FineVino() As String
        Get
            Return Me._FineVino
        End Get
        Set(ByVal value As String)
            Me.OnFineVinoChanging(value)
            Me.ReportPropertyChanging("FineVino")
            Me._FineVino = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("FineVino")
            Me.OnFineVinoChanged()
        End Set
    End Property
    Private _FineVino As String
    Partial Private Sub OnFineVinoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnFineVinoChanged()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property quantoAlcool() As String
        Get
            Return Me._quantoAlcool
        End Get
        Set(ByVal value As String)
            Me.OnquantoAlcoolChanging(value)
            Me.ReportPropertyChanging("quantoAlcool")
            Me._quantoAlcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("quantoAlcool")
            Me.OnquantoAlcoolChanged()
        End Set
    End Property
    Private _quantoAlcool As String
    Partial Private Sub OnquantoAlcoolChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnquantoAlcoolChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property etaInAlcool() As String
        Get
            Return Me._etaInAlcool
        End Get
        Set(ByVal value As String)
            Me.OnetaInAlcoolChanging(value)
            Me.ReportPropertyChanging("etaInAlcool")
            Me._etaInAlcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("etaInAlcool")
            Me.OnetaInAlcoolChanged()
        End Set
    End Property
    Private _etaInAlcool As String
    Partial Private Sub OnetaInAlcoolChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnetaInAlcoolChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fineAlcool() As String
        Get
            Return Me._fineAlcool
        End Get
        Set(ByVal value As String)
            Me.OnfineAlcoolChanging(value)
            Me.ReportPropertyChanging("fineAlcool")
            Me._fineAlcool = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fineAlcool")
            Me.OnfineAlcoolChanged()
        End Set
    End Property
    Private _fineAlcool As String
    Partial Private Sub OnfineAlcoolChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnfineAlcoolChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property quantaBirra() As String
        Get
            Return Me._quantaBirra
        End Get
        Set(ByVal value As String)
            Me.OnquantaBirraChanging(value)
            Me.ReportPropertyChanging("quantaBirra")
            Me._quantaBirra = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("quantaBirra")
            Me.OnquantaBirraChanged()
        End Set
    End Property
    Private _quantaBirra As String
    Partial Private Sub OnquantaBirraChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnquantaBirraChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property etaInBirra() As String
        Get
            Return Me._etaInBirra
        End Get
        Set(ByVal value As String)
            Me.OnetaInBirraChanging(value)
            Me.ReportPropertyChanging("etaInBirra")
            Me._etaInBirra = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("etaInBirra")
            Me.OnetaInBirraChanged()
        End Set
    End Property
    Private _etaInBirra As String
    Partial Private Sub OnetaInBirraChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnetaInBirraChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property FineBirra() As String
        Get
            Return Me._FineBirra
        End Get
        Set(ByVal value As String)
            Me.OnFineBirraChanging(value)
            Me.ReportPropertyChanging("FineBirra")
            Me._FineBirra = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("FineBirra")
            Me.OnFineBirraChanged()
        End Set
    End Property
    Private _FineBirra As String
    Partial Private Sub OnFineBirraChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnFineBirraChanged()
    End Sub
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Pasti() As String
        Get
            Return Me._Pasti
        End Get
        Set(ByVal value As String)
            Me.OnPastiChanging(value)
            Me.ReportPropertyChanging("Pasti")
            Me._Pasti = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Pasti")
            Me.OnPastiChanged()
        End Set
    End Property
    Private _Pasti As String
    Partial Private Sub OnPastiChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPastiChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property pasti_Comm() As String
        Get
            Return Me._pasti_Comm
        End Get
        Set(ByVal value As String)
            Me.Onpasti_CommChanging(value)
            Me.ReportPropertyChanging("pasti_Comm")
            Me._pasti_Comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("pasti_Comm")
            Me.Onpasti_CommChanged()
        End Set
    End Property
    Private _pasti_Comm As String
    Partial Private Sub Onpasti_CommChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onpasti_CommChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property caffe() As String
        Get
            Return Me._caffe
        End Get
        Set(ByVal value As String)
            Me.OncaffeChanging(value)
            Me.ReportPropertyChanging("caffe")
            Me._caffe = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("caffe")
            Me.OncaffeChanged()
        End Set
    End Property
    Private _caffe As String
    Partial Private Sub OncaffeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OncaffeChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property caffeNormali() As String
        Get
            Return Me._caffeNormali
        End Get
        Set(ByVal value As String)
            Me.OncaffeNormaliChanging(value)
            Me.ReportPropertyChanging("caffeNormali")
            Me._caffeNormali = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("caffeNormali")
            Me.OncaffeNormaliChanged()
        End Set
    End Property
    Private _caffeNormali As String
    Partial Private Sub OncaffeNormaliChanging(ByVal value As String)
    End Sub
    Partial Private Sub OncaffeNormaliChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property caffeCorretti() As String
        Get
            Return Me._caffeCorretti
        End Get
        Set(ByVal value As String)
            Me.OncaffeCorrettiChanging(value)
            Me.ReportPropertyChanging("caffeCorretti")
            Me._caffeCorretti = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("caffeCorretti")
            Me.OncaffeCorrettiChanged()
        End Set
    End Property
    Private _caffeCorretti As String
    Partial Private Sub OncaffeCorrettiChanging(ByVal value As String)
    End Sub
    Partial Private Sub OncaffeCorrettiChanged()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property attMotoria() As String
        Get
            Return Me._attMotoria
        End Get
        Set(ByVal value As String)
            Me.OnattMotoriaChanging(value)
            Me.ReportPropertyChanging("attMotoria")
            Me._attMotoria = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("attMotoria")
            Me.OnattMotoriaChanged()
        End Set
    End Property
    Private _attMotoria As String
    Partial Private Sub OnattMotoriaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnattMotoriaChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property attMotoria_Comm() As String
        Get
            Return Me._attMotoria_Comm
        End Get
        Set(ByVal value As String)
            Me.Onatt_MotoriaCommChanging(value)
            Me.ReportPropertyChanging("attMotoria_Comm")
            Me._attMotoria_Comm = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("attMotoria_Comm")
            Me.Onatt_MotoriaCommChanged()
        End Set
    End Property
    Private _attMotoria_Comm As String
    Partial Private Sub Onatt_MotoriaCommChanging(ByVal value As String)
    End Sub
    Partial Private Sub Onatt_MotoriaCommChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Sport() As String
        Get
            Return Me._Sport
        End Get
        Set(ByVal value As String)
            Me.OnSportChanging(value)
            Me.ReportPropertyChanging("Sport")
            Me._Sport = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Sport")
            Me.OnSportChanged()
        End Set
    End Property
    Private _Sport As String
    Partial Private Sub OnSportChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnSportChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Animali() As String
        Get
            Return Me._Animali
        End Get
        Set(ByVal value As String)
            Me.OnAnimaliChanging(value)
            Me.ReportPropertyChanging("Animali")
            Me._Animali = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Animali")
            Me.OnAnimaliChanged()
        End Set
    End Property
    Private _Animali As String
    Partial Private Sub OnAnimaliChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAnimaliChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property invLavoro() As String
        Get
            Return Me._invLavoro
        End Get
        Set(ByVal value As String)
            Me.OninvLavoroChanging(value)
            Me.ReportPropertyChanging("invLavoro")
            Me._invLavoro = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("invLavoro")
            Me.OninvLavoroChanged()
        End Set
    End Property
    Private _invLavoro As String
    Partial Private Sub OninvLavoroChanging(ByVal value As String)
    End Sub
    Partial Private Sub OninvLavoroChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property InvGuerra() As String
        Get
            Return Me._InvGuerra
        End Get
        Set(ByVal value As String)
            Me.OnInvGuerraChanging(value)
            Me.ReportPropertyChanging("InvGuerra")
            Me._InvGuerra = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("InvGuerra")
            Me.OnInvGuerraChanged()
        End Set
    End Property
    Private _InvGuerra As String
    Partial Private Sub OnInvGuerraChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnInvGuerraChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property InvvCivile() As String
        Get
            Return Me._InvvCivile
        End Get
        Set(ByVal value As String)
            Me.OnInvvCivileChanging(value)
            Me.ReportPropertyChanging("InvvCivile")
            Me._InvvCivile = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("InvvCivile")
            Me.OnInvvCivileChanged()
        End Set
    End Property
    Private _InvvCivile As String
    Partial Private Sub OnInvvCivileChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnInvvCivileChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property MalattieProf() As String
        Get
            Return Me._MalattieProf
        End Get
        Set(ByVal value As String)
            Me.OnMalattieProfChanging(value)
            Me.ReportPropertyChanging("MalattieProf")
            Me._MalattieProf = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MalattieProf")
            Me.OnMalattieProfChanged()
        End Set
    End Property
    Private _MalattieProf As String
    Partial Private Sub OnMalattieProfChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnMalattieProfChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property PatolProf() As String
        Get
            Return Me._PatolProf
        End Get
        Set(ByVal value As String)
            Me.OnPatolProfChanging(value)
            Me.ReportPropertyChanging("PatolProf")
            Me._PatolProf = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PatolProf")
            Me.OnPatolProfChanged()
        End Set
    End Property
    Private _PatolProf As String
    Partial Private Sub OnPatolProfChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPatolProfChanged()
    End Sub
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property TipoInvCivile() As String
        Get
            Return Me._TipoInvCivile
        End Get
        Set(ByVal value As String)
            Me.OnTipoInvCivileChanging(value)
            Me.ReportPropertyChanging("TipoInvCivile")
            Me._TipoInvCivile = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("TipoInvCivile")
            Me.OnTipoInvCivileChanged()
        End Set
    End Property
    Private _TipoInvCivile As String
    Partial Private Sub OnTipoInvCivileChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTipoInvCivileChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property AltraInv() As String
        Get
            Return Me._AltraInv
        End Get
        Set(ByVal value As String)
            Me.OnAltraInvChanging(value)
            Me.ReportPropertyChanging("AltraInv")
            Me._AltraInv = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("AltraInv")
            Me.OnAltraInvChanged()
        End Set
    End Property
    Private _AltraInv As String
    Partial Private Sub OnAltraInvChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAltraInvChanged()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property Stupefacenti() As String
        Get
            Return Me._Stupefacenti
        End Get
        Set(ByVal value As String)
            Me.OnStupefacentiChanging(value)
            Me.ReportPropertyChanging("Stupefacenti")
            Me._Stupefacenti = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Stupefacenti")
            Me.OnStupefacentiChanged()
        End Set
    End Property
    Private _Stupefacenti As String
    Partial Private Sub OnStupefacentiChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnStupefacentiChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_uno() As String
        Get
            Return Me._droga_uno
        End Get
        Set(ByVal value As String)
            Me.Ondroga_unoChanging(value)
            Me.ReportPropertyChanging("droga_uno")
            Me._droga_uno = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_uno")
            Me.Ondroga_unoChanged()
        End Set
    End Property
    Private _droga_uno As String
    Partial Private Sub Ondroga_unoChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_unoChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_1Inizio() As String
        Get
            Return Me._droga_1Inizio
        End Get
        Set(ByVal value As String)
            Me.Ondroga_1InizioChanging(value)
            Me.ReportPropertyChanging("droga_1Inizio")
            Me._droga_1Inizio = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_1Inizio")
            Me.Ondroga_1InizioChanged()
        End Set
    End Property
    Private _droga_1Inizio As String
    Partial Private Sub Ondroga_1InizioChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_1InizioChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_1Fine() As String
        Get
            Return Me._droga_1Fine
        End Get
        Set(ByVal value As String)
            Me.Ondroga_1FineChanging(value)
            Me.ReportPropertyChanging("droga_1Fine")
            Me._droga_1Fine = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_1Fine")
            Me.Ondroga_1FineChanged()
        End Set
    End Property
    Private _droga_1Fine As String
    Partial Private Sub Ondroga_1FineChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_1FineChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_due() As String
        Get
            Return Me._droga_due
        End Get
        Set(ByVal value As String)
            Me.Ondroga_dueChanging(value)
            Me.ReportPropertyChanging("droga_due")
            Me._droga_due = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_due")
            Me.Ondroga_dueChanged()
        End Set
    End Property
    Private _droga_due As String
    Partial Private Sub Ondroga_dueChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_dueChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_2inizio() As String
        Get
            Return Me._droga_2inizio
        End Get
        Set(ByVal value As String)
            Me.Ondroga_2inizioChanging(value)
            Me.ReportPropertyChanging("droga_2inizio")
            Me._droga_2inizio = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_2inizio")
            Me.Ondroga_2inizioChanged()
        End Set
    End Property
    Private _droga_2inizio As String
    Partial Private Sub Ondroga_2inizioChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_2inizioChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property droga_2fine() As String
        Get
            Return Me._droga_2fine
        End Get
        Set(ByVal value As String)
            Me.Ondroga_2fineChanging(value)
            Me.ReportPropertyChanging("droga_2fine")
            Me._droga_2fine = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("droga_2fine")
            Me.Ondroga_2fineChanged()
        End Set
    End Property
    Private _droga_2fine As String
    Partial Private Sub Ondroga_2fineChanging(ByVal value As String)
    End Sub
    Partial Private Sub Ondroga_2fineChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property notaDroghe() As String
        Get
            Return Me._notaDroghe
        End Get
        Set(ByVal value As String)
            Me.OnnotaDroghe(value)
            Me.ReportPropertyChanging("notaDroghe")
            Me._notaDroghe = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("notaDroghe")
            Me.OnnotaDroga()
        End Set
    End Property
    Private _notaDroghe As String
    Partial Private Sub OnnotaDroghe(ByVal value As String)
    End Sub
    Partial Private Sub OnnotaDroga()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property etaInizioLavoro() As Nullable(Of Int16)
        Get
            Return Me._etaInizioLavoro
        End Get
        Set(ByVal value As Nullable(Of Int16))
            Me.OnetaInizioLavoroChanging(value)
            Me.ReportPropertyChanging("etaInizioLavoro")
            Me._etaInizioLavoro = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("etaInizioLavoro")
            Me.OnetaInizioLavoroChanged()
        End Set
    End Property
    Private _etaInizioLavoro As Nullable(Of Int16)
    Partial Private Sub OnetaInizioLavoroChanging(ByVal value As Nullable(Of Int16))
    End Sub
    Partial Private Sub OnetaInizioLavoroChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal1() As String
        Get
            Return Me._dalal1
        End Get
        Set(ByVal value As String)
            Me.Ondal_al1Changing(value)
            Me.ReportPropertyChanging("dalal1")
            Me._dalal1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal1")
            Me.Ondal_al1Changed()
        End Set
    End Property
    Private _dalal1 As String
    Partial Private Sub Ondal_al1Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al1Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione1() As String
        Get
            Return Me._mansione1
        End Get
        Set(ByVal value As String)
            Me.Onmansione1Changing(value)
            Me.ReportPropertyChanging("mansione1")
            Me._mansione1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione1")
            Me.Onmansione1Changed()
        End Set
    End Property
    Private _mansione1 As String
    Partial Private Sub Onmansione1Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione1Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione1() As String
        Get
            Return Me._lavorazione1
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione1Changing(value)
            Me.ReportPropertyChanging("lavorazione1")
            Me._lavorazione1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione1")
            Me.Onlavorazione1Changed()
        End Set
    End Property
    Private _lavorazione1 As String
    Partial Private Sub Onlavorazione1Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione1Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo1() As String
        Get
            Return Me._luogo1
        End Get
        Set(ByVal value As String)
            Me.Onluogo1Changing(value)
            Me.ReportPropertyChanging("luogo1")
            Me._luogo1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo1")
            Me.Onluogo1Changed()
        End Set
    End Property
    Private _luogo1 As String
    Partial Private Sub Onluogo1Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo1Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoriRischio1() As String
        Get
            Return Me._fattoriRischio1
        End Get
        Set(ByVal value As String)
            Me.OnfattoriRischio1Changing(value)
            Me.ReportPropertyChanging("fattoriRischio1")
            Me._fattoriRischio1 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoriRischio1")
            Me.OnfattoriRischio1Changed()
        End Set
    End Property
    Private _fattoriRischio1 As String
    Partial Private Sub OnfattoriRischio1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnfattoriRischio1Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal2() As String
        Get
            Return Me._dalal2
        End Get
        Set(ByVal value As String)
            Me.Ondal_al2Changing(value)
            Me.ReportPropertyChanging("dalal2")
            Me._dalal2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal2")
            Me.Ondal_al2Changed()
        End Set
    End Property
    Private _dalal2 As String
    Partial Private Sub Ondal_al2Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al2Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione2() As String
        Get
            Return Me._mansione2
        End Get
        Set(ByVal value As String)
            Me.Onmansione2Changing(value)
            Me.ReportPropertyChanging("mansione2")
            Me._mansione2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione2")
            Me.Onmansione2Changed()
        End Set
    End Property
    Private _mansione2 As String
    Partial Private Sub Onmansione2Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione2Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione2() As String
        Get
            Return Me._lavorazione2
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione2Changing(value)
            Me.ReportPropertyChanging("lavorazione2")
            Me._lavorazione2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione2")
            Me.Onlavorazione2Changed()
        End Set
    End Property
    Private _lavorazione2 As String
    Partial Private Sub Onlavorazione2Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione2Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo2() As String
        Get
            Return Me._luogo2
        End Get
        Set(ByVal value As String)
            Me.Onluogo2Changing(value)
            Me.ReportPropertyChanging("luogo2")
            Me._luogo2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo2")
            Me.Onluogo2Changed()
        End Set
    End Property
    Private _luogo2 As String
    Partial Private Sub Onluogo2Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo2Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoririschio2() As String
        Get
            Return Me._fattoririschio2
        End Get
        Set(ByVal value As String)
            Me.Onfattoririschio2Changing(value)
            Me.ReportPropertyChanging("fattoririschio2")
            Me._fattoririschio2 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoririschio2")
            Me.Onfattoririschio2Changed()
        End Set
    End Property
    Private _fattoririschio2 As String
    Partial Private Sub Onfattoririschio2Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfattoririschio2Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal3() As String
        Get
            Return Me._dalal3
        End Get
        Set(ByVal value As String)
            Me.Ondal_al3Changing(value)
            Me.ReportPropertyChanging("dalal3")
            Me._dalal3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal3")
            Me.Ondal_al3Changed()
        End Set
    End Property
    Private _dalal3 As String
    Partial Private Sub Ondal_al3Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al3Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione3() As String
        Get
            Return Me._mansione3
        End Get
        Set(ByVal value As String)
            Me.Onmansione3Changing(value)
            Me.ReportPropertyChanging("mansione3")
            Me._mansione3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione3")
            Me.Onmansione3Changed()
        End Set
    End Property
    Private _mansione3 As String
    Partial Private Sub Onmansione3Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione3Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione3() As String
        Get
            Return Me._lavorazione3
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione3Changing(value)
            Me.ReportPropertyChanging("lavorazione3")
            Me._lavorazione3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione3")
            Me.Onlavorazione3Changed()
        End Set
    End Property
    Private _lavorazione3 As String
    Partial Private Sub Onlavorazione3Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione3Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo3() As String
        Get
            Return Me._luogo3
        End Get
        Set(ByVal value As String)
            Me.Onluogo3Changing(value)
            Me.ReportPropertyChanging("luogo3")
            Me._luogo3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo3")
            Me.Onluogo3Changed()
        End Set
    End Property
    Private _luogo3 As String
    Partial Private Sub Onluogo3Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo3Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoririschio3() As String
        Get
            Return Me._fattoririschio3
        End Get
        Set(ByVal value As String)
            Me.Onfattoririschio3Changing(value)
            Me.ReportPropertyChanging("fattoririschio3")
            Me._fattoririschio3 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoririschio3")
            Me.Onfattoririschio3Changed()
        End Set
    End Property
    Private _fattoririschio3 As String
    Partial Private Sub Onfattoririschio3Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfattoririschio3Changed()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
  EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal4() As String
        Get
            Return Me._dalal4
        End Get
        Set(ByVal value As String)
            Me.Ondal_al4Changing(value)
            Me.ReportPropertyChanging("dalal4")
            Me._dalal4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal4")
            Me.Ondal_al4Changed()
        End Set
    End Property
    Private _dalal4 As String
    Partial Private Sub Ondal_al4Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al4Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione4() As String
        Get
            Return Me._mansione4
        End Get
        Set(ByVal value As String)
            Me.Onmansione4Changing(value)
            Me.ReportPropertyChanging("mansione4")
            Me._mansione4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione4")
            Me.Onmansione4Changed()
        End Set
    End Property
    Private _mansione4 As String
    Partial Private Sub Onmansione4Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione4Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione4() As String
        Get
            Return Me._lavorazione4
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione4Changing(value)
            Me.ReportPropertyChanging("lavorazione4")
            Me._lavorazione4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione4")
            Me.Onlavorazione4Changed()
        End Set
    End Property
    Private _lavorazione4 As String
    Partial Private Sub Onlavorazione4Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione4Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo4() As String
        Get
            Return Me._luogo4
        End Get
        Set(ByVal value As String)
            Me.Onluogo4Changing(value)
            Me.ReportPropertyChanging("luogo4")
            Me._luogo4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo4")
            Me.Onluogo4Changed()
        End Set
    End Property
    Private _luogo4 As String
    Partial Private Sub Onluogo4Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo4Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoririschio4() As String
        Get
            Return Me._fattoririschio4
        End Get
        Set(ByVal value As String)
            Me.Onfattoririschio4Changing(value)
            Me.ReportPropertyChanging("fattoririschio4")
            Me._fattoririschio4 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoririschio4")
            Me.Onfattoririschio4Changed()
        End Set
    End Property
    Private _fattoririschio4 As String
    Partial Private Sub Onfattoririschio4Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfattoririschio4Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal5() As String
        Get
            Return Me._dalal5
        End Get
        Set(ByVal value As String)
            Me.Ondal_al5Changing(value)
            Me.ReportPropertyChanging("dalal5")
            Me._dalal5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal5")
            Me.Ondal_al5Changed()
        End Set
    End Property
    Private _dalal5 As String
    Partial Private Sub Ondal_al5Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al5Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione5() As String
        Get
            Return Me._mansione5
        End Get
        Set(ByVal value As String)
            Me.Onmansione5Changing(value)
            Me.ReportPropertyChanging("mansione5")
            Me._mansione5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione5")
            Me.Onmansione5Changed()
        End Set
    End Property
    Private _mansione5 As String
    Partial Private Sub Onmansione5Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione5Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione5() As String
        Get
            Return Me._lavorazione5
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione5Changing(value)
            Me.ReportPropertyChanging("lavorazione5")
            Me._lavorazione5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione5")
            Me.Onlavorazione5Changed()
        End Set
    End Property
    Private _lavorazione5 As String
    Partial Private Sub Onlavorazione5Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione5Changed()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo5() As String
        Get
            Return Me._luogo5
        End Get
        Set(ByVal value As String)
            Me.Onluogo5Changing(value)
            Me.ReportPropertyChanging("luogo5")
            Me._luogo5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo5")
            Me.Onluogo5Changed()
        End Set
    End Property
    Private _luogo5 As String
    Partial Private Sub Onluogo5Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo5Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoririschio5() As String
        Get
            Return Me._fattoririschio5
        End Get
        Set(ByVal value As String)
            Me.Onfattoririschio5Changing(value)
            Me.ReportPropertyChanging("fattoririschio5")
            Me._fattoririschio5 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoririschio5")
            Me.Onfattoririschio5Changed()
        End Set
    End Property
    Private _fattoririschio5 As String
    Partial Private Sub Onfattoririschio5Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfattoririschio5Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property dalal6() As String
        Get
            Return Me._dalal6
        End Get
        Set(ByVal value As String)
            Me.Ondal_al6Changing(value)
            Me.ReportPropertyChanging("dalal6")
            Me._dalal6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("dalal6")
            Me.Ondal_al6Changed()
        End Set
    End Property
    Private _dalal6 As String
    Partial Private Sub Ondal_al6Changing(ByVal value As String)
    End Sub
    Partial Private Sub Ondal_al6Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property mansione6() As String
        Get
            Return Me._mansione6
        End Get
        Set(ByVal value As String)
            Me.Onmansione6Changing(value)
            Me.ReportPropertyChanging("mansione6")
            Me._mansione6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("mansione6")
            Me.Onmansione6Changed()
        End Set
    End Property
    Private _mansione6 As String
    Partial Private Sub Onmansione6Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onmansione6Changed()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property lavorazione6() As String
        Get
            Return Me._lavorazione6
        End Get
        Set(ByVal value As String)
            Me.Onlavorazione6Changing(value)
            Me.ReportPropertyChanging("lavorazione6")
            Me._lavorazione6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("lavorazione6")
            Me.Onlavorazione6Changed()
        End Set
    End Property
    Private _lavorazione6 As String
    Partial Private Sub Onlavorazione6Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onlavorazione6Changed()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property luogo6() As String
        Get
            Return Me._luogo6
        End Get
        Set(ByVal value As String)
            Me.Onluogo6Changing(value)
            Me.ReportPropertyChanging("luogo6")
            Me._luogo6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("luogo6")
            Me.Onluogo6Changed()
        End Set
    End Property
    Private _luogo6 As String
    Partial Private Sub Onluogo6Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onluogo6Changed()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property fattoririschio6() As String
        Get
            Return Me._fattoririschio6
        End Get
        Set(ByVal value As String)
            Me.Onfattoririschio6Changing(value)
            Me.ReportPropertyChanging("fattoririschio6")
            Me._fattoririschio6 = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("fattoririschio6")
            Me.Onfattoririschio6Changed()
        End Set
    End Property
    Private _fattoririschio6 As String
    Partial Private Sub Onfattoririschio6Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfattoririschio6Changed()
    End Sub


    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property notelavoro() As String
        Get
            Return Me._notelavoro
        End Get
        Set(ByVal value As String)
            Me.OnnotelavoroChanging(value)
            Me.ReportPropertyChanging("notelavoro")
            Me._notelavoro = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("notelavoro")
            Me.OnnotelavoroChanged()
        End Set
    End Property
    Private _notelavoro As String
    Partial Private Sub OnnotelavoroChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnnotelavoroChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
    EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property terapieincorso() As String
        Get
            Return Me._terapieincorso
        End Get
        Set(ByVal value As String)
            Me.OnterapieincorsoChanging(value)
            Me.ReportPropertyChanging("terapieincorso")
            Me._terapieincorso = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("terapieincorso")
            Me.OnterapieincorsoChanged()
        End Set
    End Property
    Private _terapieincorso As String
    Partial Private Sub OnterapieincorsoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnterapieincorsoChanged()
    End Sub
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
   EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    Public Shadows Property nonbevepiuda() As String
        Get
            Return Me._nonbevepiuda
        End Get
        Set(ByVal value As String)
            Me.OnnonbevepiudaChanging(value)
            Me.ReportPropertyChanging("nonbevepiuda")
            Me._nonbevepiuda = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nonbevepiuda")
            Me.OnnonbevepiudaChanged()
        End Set
    End Property
    Private _nonbevepiuda As String
    Partial Private Sub OnnonbevepiudaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnnonbevepiudaChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(),
       EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    Public Shadows Property dalaultmod() As Nullable(Of Double)
        Get
            Return Me._dalaultmod
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.OnDalaultmodChanging(value)
            ReportPropertyChanging("dalaultmod")
            Me._dalaultmod = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("dalaultmod")
            Me.OnDalaultmodChanged()
        End Set
    End Property

    Private _dalaultmod As Nullable(Of Double)
    Partial Private Sub OnDalaultmodChanging(ByVal value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDalaultmodChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(),
   EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    Public Shadows Property dataultMRm() As Nullable(Of Double)
        Get
            Return Me._dataultMRm
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ondataultMRmChanging(value)
            Me.ReportPropertyChanging("dataultMRm")
            Me._dataultMRm = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dataultMRm")
            Me.ondataultMRmChanged()
        End Set
    End Property
    Private _dataultMRm As Nullable(Of Double)
    Partial Private Sub ondataultMRmChanging(ByVal value As Nullable(Of Double))
    End Sub
    Partial Private Sub ondataultMRmChanged()
    End Sub

    <Global.System.Runtime.Serialization.DataMemberAttribute(),
  EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    Public Shadows Property filler1() As String
        Get
            Return Me._filler1
        End Get
        Set(ByVal value As String)
            Me.Onfiller1Changing(value)
            ReportPropertyChanging("filler1")
            Me._filler1 = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler1")
            Me.Onfiller1Changed()
        End Set
    End Property
    Private _filler1 As String
    Partial Private Sub Onfiller1Changing(ByVal value As String)
    End Sub
    Partial Private Sub Onfiller1Changed()
    End Sub

#End Region

End Class
