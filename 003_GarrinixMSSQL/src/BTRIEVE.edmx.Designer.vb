Option Strict On
Option Explicit On


'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabmal"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tabmal
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tabmal object.
    '''</summary>
    '''<param name="codmal">Initial value of codmal.</param>
    Public Shared Function Createtabmal(ByVal codmal As String) As tabmal
        Dim tabmal As tabmal = New tabmal()
        tabmal.codmal = codmal
        Return tabmal
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codmal() As String
        Get
            Return Me._codmal
        End Get
        Set
            If Not String.Equals(Me._codmal, value) Then
                Me.ReportPropertyChanging("codmal")
                Me._codmal = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codmal")
            End If
        End Set
    End Property
    Private _codmal As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property apparato() As Global.System.Nullable(Of Short)
        Get
            Return Me._apparato
        End Get
        Set
            Me.ReportPropertyChanging("apparato")
            Me._apparato = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("apparato")
        End Set
    End Property
    Private _apparato As Global.System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dexmal() As String
        Get
            Return Me._dexmal
        End Get
        Set
            Me.ReportPropertyChanging("dexmal")
            Me._dexmal = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dexmal")
        End Set
    End Property
    Private _dexmal As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property escludi() As Global.System.Nullable(Of Short)
        Get
            Return Me._escludi
        End Get
        Set
            Me.ReportPropertyChanging("escludi")
            Me._escludi = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("escludi")
        End Set
    End Property
    Private _escludi As Global.System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property data_Agg() As Global.System.Nullable(Of Double)
        Get
            Return Me._data_Agg
        End Get
        Set
            Me.ReportPropertyChanging("data_Agg")
            Me._data_Agg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_Agg")
        End Set
    End Property
    Private _data_Agg As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabMRare"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tabMRare
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tabMRare object.
    '''</summary>
    '''<param name="codreg">Initial value of codreg.</param>
    Public Shared Function CreatetabMRare(ByVal codreg As String) As tabMRare
        Dim tabMRare As tabMRare = New tabMRare()
        tabMRare.codreg = codreg
        Return tabMRare
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codreg() As String
        Get
            Return Me._codreg
        End Get
        Set
            If Not String.Equals(Me._codreg, value) Then
                Me.ReportPropertyChanging("codreg")
                Me._codreg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codreg")
            End If
        End Set
    End Property
    Private _codreg As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property descrizione() As String
        Get
            Return Me._descrizione
        End Get
        Set
            Me.ReportPropertyChanging("descrizione")
            Me._descrizione = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizione")
        End Set
    End Property
    Private _descrizione As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property note() As String
        Get
            Return Me._note
        End Get
        Set
            Me.ReportPropertyChanging("note")
            Me._note = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="TabPos"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class TabPos
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new TabPos object.
    '''</summary>
    '''<param name="dex">Initial value of Dex.</param>
    Public Shared Function CreateTabPos(ByVal dex As String) As TabPos
        Dim newTabPos As TabPos = New TabPos()
        newTabPos.Dex = dex
        Return newTabPos
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Dex() As String
        Get
            Return Me._Dex
        End Get
        Set
            If Not String.Equals(Me._Dex, value) Then
                Me.ReportPropertyChanging("Dex")
                Me._Dex = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("Dex")
            End If
        End Set
    End Property
    Private _Dex As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property pos() As Global.System.Nullable(Of Short)
        Get
            Return Me._pos
        End Get
        Set
            Me.ReportPropertyChanging("pos")
            Me._pos = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pos")
        End Set
    End Property
    Private _pos As Global.System.Nullable(Of Short)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set
            Me.ReportPropertyChanging("Filler")
            Me._Filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabriabil"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tabriabil
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tabriabil object.
    '''</summary>
    '''<param name="cod">Initial value of cod.</param>
    Public Shared Function Createtabriabil(ByVal cod As String) As tabriabil
        Dim tabriabil As tabriabil = New tabriabil()
        tabriabil.cod = cod
        Return tabriabil
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cod() As String
        Get
            Return Me._cod
        End Get
        Set
            If Not String.Equals(Me._cod, value) Then
                Me.ReportPropertyChanging("cod")
                Me._cod = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("cod")
            End If
        End Set
    End Property
    Private _cod As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex() As String
        Get
            Return Me._dex
        End Get
        Set
            Me.ReportPropertyChanging("dex")
            Me._dex = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex")
        End Set
    End Property
    Private _dex As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codnaz() As String
        Get
            Return Me._codnaz
        End Get
        Set
            Me.ReportPropertyChanging("codnaz")
            Me._codnaz = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("codnaz")
        End Set
    End Property
    Private _codnaz As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo
        End Get
        Set
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property esbuff() As String
        Get
            Return Me._esbuff
        End Get
        Set
            Me.ReportPropertyChanging("esbuff")
            Me._esbuff = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("esbuff")
        End Set
    End Property
    Private _esbuff As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property nota() As String
        Get
            Return Me._nota
        End Get
        Set
            Me.ReportPropertyChanging("nota")
            Me._nota = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("nota")
        End Set
    End Property
    Private _nota As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ticket() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ticket
        End Get
        Set
            Me.ReportPropertyChanging("ticket")
            Me._ticket = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property data_agg() As Global.System.Nullable(Of Double)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cValuta() As String
        Get
            Return Me._cValuta
        End Get
        Set
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tabterm"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tabterm
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tabterm object.
    '''</summary>
    '''<param name="tipo">Initial value of tipo.</param>
    '''<param name="malattia">Initial value of malattia.</param>
    Public Shared Function Createtabterm(ByVal tipo As String, ByVal malattia As String) As tabterm
        Dim tabterm As tabterm = New tabterm()
        tabterm.tipo = tipo
        tabterm.malattia = malattia
        Return tabterm
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set
            If Not String.Equals(Me._tipo, value) Then
                Me.ReportPropertyChanging("tipo")
                Me._tipo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("tipo")
            End If
        End Set
    End Property
    Private _tipo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property malattia() As String
        Get
            Return Me._malattia
        End Get
        Set
            If Not String.Equals(Me._malattia, value) Then
                Me.ReportPropertyChanging("malattia")
                Me._malattia = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("malattia")
            End If
        End Set
    End Property
    Private _malattia As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex1() As String
        Get
            Return Me._dex1
        End Get
        Set
            Me.ReportPropertyChanging("dex1")
            Me._dex1 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex1")
        End Set
    End Property
    Private _dex1 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo1() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo1
        End Get
        Set
            Me.ReportPropertyChanging("prezzo1")
            Me._prezzo1 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo1")
        End Set
    End Property
    Private _prezzo1 As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex2() As String
        Get
            Return Me._dex2
        End Get
        Set
            Me.ReportPropertyChanging("dex2")
            Me._dex2 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex2")
        End Set
    End Property
    Private _dex2 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo2() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo2
        End Get
        Set
            Me.ReportPropertyChanging("prezzo2")
            Me._prezzo2 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo2")
        End Set
    End Property
    Private _prezzo2 As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex3() As String
        Get
            Return Me._dex3
        End Get
        Set
            Me.ReportPropertyChanging("dex3")
            Me._dex3 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex3")
        End Set
    End Property
    Private _dex3 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo3() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo3
        End Get
        Set
            Me.ReportPropertyChanging("prezzo3")
            Me._prezzo3 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo3")
        End Set
    End Property
    Private _prezzo3 As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex4() As String
        Get
            Return Me._dex4
        End Get
        Set
            Me.ReportPropertyChanging("dex4")
            Me._dex4 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex4")
        End Set
    End Property
    Private _dex4 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo
        End Get
        Set
            Me.ReportPropertyChanging("prezzo")
            Me._prezzo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dex5() As String
        Get
            Return Me._dex5
        End Get
        Set
            Me.ReportPropertyChanging("dex5")
            Me._dex5 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dex5")
        End Set
    End Property
    Private _dex5 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prezzo5() As Global.System.Nullable(Of Integer)
        Get
            Return Me._prezzo5
        End Get
        Set
            Me.ReportPropertyChanging("prezzo5")
            Me._prezzo5 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("prezzo5")
        End Set
    End Property
    Private _prezzo5 As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cValuta() As String
        Get
            Return Me._cValuta
        End Get
        Set
            Me.ReportPropertyChanging("cValuta")
            Me._cValuta = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tao"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tao
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tao object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="data">Initial value of data.</param>
    Public Shared Function Createtao(ByVal codcli As Integer, ByVal data As Double) As tao
        Dim tao As tao = New tao()
        tao.codcli = codcli
        tao.data = data
        Return tao
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property data() As Double
        Get
            Return Me._data
        End Get
        Set
            If (Me._data <> value) Then
                Me.ReportPropertyChanging("data")
                Me._data = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("data")
            End If
        End Set
    End Property
    Private _data As Double
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tipodose() As String
        Get
            Return Me._tipodose
        End Get
        Set
            Me.ReportPropertyChanging("tipodose")
            Me._tipodose = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tipodose")
        End Set
    End Property
    Private _tipodose As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property dose() As String
        Get
            Return Me._dose
        End Get
        Set
            Me.ReportPropertyChanging("dose")
            Me._dose = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("dose")
        End Set
    End Property
    Private _dose As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property prelievo() As String
        Get
            Return Me._prelievo
        End Get
        Set
            Me.ReportPropertyChanging("prelievo")
            Me._prelievo = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("prelievo")
        End Set
    End Property
    Private _prelievo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property um() As String
        Get
            Return Me._um
        End Get
        Set
            Me.ReportPropertyChanging("um")
            Me._um = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("um")
        End Set
    End Property
    Private _um As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property min() As Global.System.Nullable(Of Single)
        Get
            Return Me._min
        End Get
        Set
            Me.ReportPropertyChanging("min")
            Me._min = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("min")
        End Set
    End Property
    Private _min As Global.System.Nullable(Of Single)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property max() As Global.System.Nullable(Of Single)
        Get
            Return Me._max
        End Get
        Set
            Me.ReportPropertyChanging("max")
            Me._max = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("max")
        End Set
    End Property
    Private _max As Global.System.Nullable(Of Single)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property valore() As Global.System.Nullable(Of Single)
        Get
            Return Me._valore
        End Get
        Set
            Me.ReportPropertyChanging("valore")
            Me._valore = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("valore")
        End Set
    End Property
    Private _valore As Global.System.Nullable(Of Single)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property valutazione() As String
        Get
            Return Me._valutazione
        End Get
        Set
            Me.ReportPropertyChanging("valutazione")
            Me._valutazione = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("valutazione")
        End Set
    End Property
    Private _valutazione As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property filler() As String
        Get
            Return Me._filler
        End Get
        Set
            Me.ReportPropertyChanging("filler")
            Me._filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="tcontrcv"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class tcontrcv
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new tcontrcv object.
    '''</summary>
    '''<param name="codcli">Initial value of codcli.</param>
    '''<param name="dataCalc">Initial value of DataCalc.</param>
    '''<param name="keyFarm">Initial value of keyFarm.</param>
    Public Shared Function Createtcontrcv(ByVal codcli As Integer, ByVal dataCalc As Double, ByVal keyFarm As Integer) As tcontrcv
        Dim tcontrcv As tcontrcv = New tcontrcv()
        tcontrcv.codcli = codcli
        tcontrcv.DataCalc = dataCalc
        tcontrcv.keyFarm = keyFarm
        Return tcontrcv
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codcli() As Integer
        Get
            Return Me._codcli
        End Get
        Set
            If (Me._codcli <> value) Then
                Me.ReportPropertyChanging("codcli")
                Me._codcli = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("codcli")
            End If
        End Set
    End Property
    Private _codcli As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DataCalc() As Double
        Get
            Return Me._DataCalc
        End Get
        Set
            If (Me._DataCalc <> value) Then
                Me.ReportPropertyChanging("DataCalc")
                Me._DataCalc = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("DataCalc")
            End If
        End Set
    End Property
    Private _DataCalc As Double
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property keyFarm() As Integer
        Get
            Return Me._keyFarm
        End Get
        Set
            If (Me._keyFarm <> value) Then
                Me.ReportPropertyChanging("keyFarm")
                Me._keyFarm = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("keyFarm")
            End If
        End Set
    End Property
    Private _keyFarm As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DataP() As Global.System.Nullable(Of Double)
        Get
            Return Me._DataP
        End Get
        Set
            Me.ReportPropertyChanging("DataP")
            Me._DataP = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DataP")
        End Set
    End Property
    Private _DataP As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Posologia() As String
        Get
            Return Me._Posologia
        End Get
        Set
            Me.ReportPropertyChanging("Posologia")
            Me._Posologia = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Posologia")
        End Set
    End Property
    Private _Posologia As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Filler() As String
        Get
            Return Me._Filler
        End Get
        Set
            Me.ReportPropertyChanging("Filler")
            Me._Filler = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String
End Class
