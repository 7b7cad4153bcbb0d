Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixCALDELIX", Name:="DiaStru")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class DiaStru
    Inherits EntityObject
    
    Private _CoddSt As String
    Private _CodNaz As String
    Private _DexdSt As String
    Private _Prezzo As Nullable(Of Integer)
    Private _Ticket As Nullable(Of Integer)
    Private _Classe As String
    Private _Escludi As String
    Private _EsBuff As String
    Private _Nota As String
    Private _Data_Agg As Nullable(Of Double)
    Private _cValuta As String
    Private _Filler As String
    
    Public Shared Function CreateDiaStru(ByVal coddSt As String) As DiaStru
        Dim newDiaStru As New DiaStru()
        newDiaStru.CoddSt = coddSt
        Return newDiaStru
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property CoddSt() As String
        Get
            Return Me._CoddSt
        End Get
        Set
            If Not String.Equals(Me._CoddSt, Value) Then
                Me.ReportPropertyChanging("CoddSt")
                Me._CoddSt = StructuralObject.SetValidValue(Value, False)
                Me.ReportPropertyChanged("CoddSt")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CodNaz() As String
        Get
            Return Me._CodNaz
        End Get
        Set
            Me.ReportPropertyChanging("CodNaz")
            Me._CodNaz = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("CodNaz")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property DexdSt() As String
        Get
            Return Me._DexdSt
        End Get
        Set
            Me.ReportPropertyChanging("DexdSt")
            Me._DexdSt = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("DexdSt")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Prezzo() As Nullable(Of Integer)
        Get
            Return Me._Prezzo
        End Get
        Set
            Me.ReportPropertyChanging("Prezzo")
            Me._Prezzo = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Prezzo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Ticket() As Nullable(Of Integer)
        Get
            Return Me._Ticket
        End Get
        Set
            Me.ReportPropertyChanging("Ticket")
            Me._Ticket = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Ticket")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Classe() As String
        Get
            Return Me._Classe
        End Get
        Set
            Me.ReportPropertyChanging("Classe")
            Me._Classe = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Classe")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Escludi() As String
        Get
            Return Me._Escludi
        End Get
        Set
            Me.ReportPropertyChanging("Escludi")
            Me._Escludi = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Escludi")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property EsBuff() As String
        Get
            Return Me._EsBuff
        End Get
        Set
            Me.ReportPropertyChanging("EsBuff")
            Me._EsBuff = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("EsBuff")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Nota() As String
        Get
            Return Me._Nota
        End Get
        Set
            Me.ReportPropertyChanging("Nota")
            Me._Nota = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Nota")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Data_Agg() As Nullable(Of Double)
        Get
            Return Me._Data_Agg
        End Get
        Set
            Me.ReportPropertyChanging("Data_Agg")
            Me._Data_Agg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("Data_Agg")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property cValuta() As String
        Get
            Return Me._cValuta
        End Get
        Set
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set
            Me.ReportPropertyChanging("Filler")
            Me._Filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixCALDELIX", Name:="Diete")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class Diete
    Inherits EntityObject
    
    Private _codDieta As Short
    Private _NomeDieta As String
    Private _tipo As String
    Private _stampante As String
    Private _copie As Nullable(Of Short)
    Private _disattiva As String
    Private _ctg As String
    Private _font As String
    Private _fs1 As Nullable(Of Short)
    Private _solostampa As String
    Private _filler As String
    
    Public Shared Function CreateDiete(ByVal codDieta As Short) As Diete
        Dim newDiete As New Diete()
        newDiete.codDieta = codDieta
        Return newDiete
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property codDieta() As Short
        Get
            Return Me._codDieta
        End Get
        Set
            If (Me._codDieta <> Value) Then
                Me.ReportPropertyChanging("codDieta")
                Me._codDieta = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("codDieta")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NomeDieta() As String
        Get
            Return Me._NomeDieta
        End Get
        Set
            Me.ReportPropertyChanging("NomeDieta")
            Me._NomeDieta = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("NomeDieta")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set
            Me.ReportPropertyChanging("tipo")
            Me._tipo = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property stampante() As String
        Get
            Return Me._stampante
        End Get
        Set
            Me.ReportPropertyChanging("stampante")
            Me._stampante = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("stampante")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property copie() As Nullable(Of Short)
        Get
            Return Me._copie
        End Get
        Set
            Me.ReportPropertyChanging("copie")
            Me._copie = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("copie")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property disattiva() As String
        Get
            Return Me._disattiva
        End Get
        Set
            Me.ReportPropertyChanging("disattiva")
            Me._disattiva = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("disattiva")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ctg() As String
        Get
            Return Me._ctg
        End Get
        Set
            Me.ReportPropertyChanging("ctg")
            Me._ctg = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("ctg")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property font() As String
        Get
            Return Me._font
        End Get
        Set
            Me.ReportPropertyChanging("font")
            Me._font = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("font")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property fs1() As Nullable(Of Short)
        Get
            Return Me._fs1
        End Get
        Set
            Me.ReportPropertyChanging("fs1")
            Me._fs1 = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("fs1")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property solostampa() As String
        Get
            Return Me._solostampa
        End Get
        Set
            Me.ReportPropertyChanging("solostampa")
            Me._solostampa = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("solostampa")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixCALDELIX", Name:="docRelaz")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class docRelaz
    Inherits EntityObject
    
    Private _docfunz As String
    Private _docnome As String
    Private _dockcli As Integer
    Private _dockpre As Integer
    Private _dockesa As String
    Private _docpath As String
    Private _filler As String
    Private _annotazioni As String
    
    Public Shared Function CreatedocRelaz(ByVal docnome As String, ByVal dockcli As Integer, ByVal dockpre As Integer) As docRelaz
        Dim docRelaz As New docRelaz()
        docRelaz.docnome = docnome
        docRelaz.dockcli = dockcli
        docRelaz.dockpre = dockpre
        Return docRelaz
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property docfunz() As String
        Get
            Return Me._docfunz
        End Get
        Set
            Me.ReportPropertyChanging("docfunz")
            Me._docfunz = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("docfunz")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property docnome() As String
        Get
            Return Me._docnome
        End Get
        Set
            If Not String.Equals(Me._docnome, Value) Then
                Me.ReportPropertyChanging("docnome")
                Me._docnome = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("docnome")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property dockcli() As Integer
        Get
            Return Me._dockcli
        End Get
        Set
            If (Me._dockcli <> Value) Then
                Me.ReportPropertyChanging("dockcli")
                Me._dockcli = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("dockcli")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property dockpre() As Integer
        Get
            Return Me._dockpre
        End Get
        Set
            If (Me._dockpre <> Value) Then
                Me.ReportPropertyChanging("dockpre")
                Me._dockpre = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("dockpre")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property dockesa() As String
        Get
            Return Me._dockesa
        End Get
        Set
            Me.ReportPropertyChanging("dockesa")
            Me._dockesa = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("dockesa")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property docpath() As String
        Get
            Return Me._docpath
        End Get
        Set
            Me.ReportPropertyChanging("docpath")
            Me._docpath = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("docpath")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property annotazioni() As String
        Get
            Return Me._annotazioni
        End Get
        Set
            Me.ReportPropertyChanging("annotazioni")
            Me._annotazioni = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("annotazioni")
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixCALDELIX", Name:="dypl_agg")>  _
<Serializable()>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class dypl_agg
    Inherits EntityObject
    
    Private _lcodcli As Integer
    Private _lcodvis As Integer
    Private _scodbra As String
    Private _scodvoc As String
    Private _rilevaz As Nullable(Of Integer)
    Private _attivo As String
    Private _filler As String
    Private _note As String
    
    Public Shared Function Createdypl_agg(ByVal lcodcli As Integer, ByVal lcodvis As Integer, ByVal scodbra As String, ByVal scodvoc As String) As dypl_agg
        Dim dypl_agg As New dypl_agg()
        dypl_agg.lcodcli = lcodcli
        dypl_agg.lcodvis = lcodvis
        dypl_agg.scodbra = scodbra
        dypl_agg.scodvoc = scodvoc
        Return dypl_agg
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property lcodcli() As Integer
        Get
            Return Me._lcodcli
        End Get
        Set
            If (Me._lcodcli <> Value) Then
                Me.ReportPropertyChanging("lcodcli")
                Me._lcodcli = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("lcodcli")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property lcodvis() As Integer
        Get
            Return Me._lcodvis
        End Get
        Set
            If (Me._lcodvis <> Value) Then
                Me.ReportPropertyChanging("lcodvis")
                Me._lcodvis = StructuralObject.SetValidValue(Value)
                Me.ReportPropertyChanged("lcodvis")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property scodbra() As String
        Get
            Return Me._scodbra
        End Get
        Set
            If Not String.Equals(Me._scodbra, Value) Then
                Me.ReportPropertyChanging("scodbra")
                Me._scodbra = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("scodbra")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property scodvoc() As String
        Get
            Return Me._scodvoc
        End Get
        Set
            If Not String.Equals(Me._scodvoc, Value) Then
                Me.ReportPropertyChanging("scodvoc")
                Me._scodvoc = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("scodvoc")
            End If
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property rilevaz() As Nullable(Of Integer)
        Get
            Return Me._rilevaz
        End Get
        Set
            Me.ReportPropertyChanging("rilevaz")
            Me._rilevaz = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("rilevaz")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property attivo() As String
        Get
            Return Me._attivo
        End Get
        Set
            Me.ReportPropertyChanging("attivo")
            Me._attivo = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("attivo")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            Me.ReportPropertyChanging("note")
            Me._note = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    
End Class
