Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''There are no comments for ioarc03 in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc03"),  _
 DataContractAttribute(IsReference:=true),  _
 Serializable()>  _
Public Class ioarc03
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ioarc03 object.
    '''</summary>
    '''<param name="idpaziente">Initial value of the idpaziente property.</param>
    '''<param name="idprescriz">Initial value of the idprescriz property.</param>
    Public Shared Function Createioarc03(ByVal idpaziente As Int32, ByVal idprescriz As Int32) As ioarc03
        Dim ioarc03 As New ioarc03()
        ioarc03.idpaziente = idpaziente
        ioarc03.idprescriz = idprescriz
        Return ioarc03
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''There are no comments for idpaziente in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idpaziente() As Int32
        Get
            Return Me._idpaziente
        End Get
        Set
            If (Not (Me._idpaziente = value)) Then
                Me.ReportPropertyChanging("idpaziente")
                Me._idpaziente = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("idpaziente")
            End If
        End Set
    End Property
    Private _idpaziente As Int32
    
    '''<summary>
    '''There are no comments for idprescriz in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idprescriz() As Int32
        Get
            Return Me._idprescriz
        End Get
        Set
            If (Not (Me._idprescriz = value)) Then
                Me.ReportPropertyChanging("idprescriz")
                Me._idprescriz = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("idprescriz")
            End If
        End Set
    End Property
    Private _idprescriz As Int32
    
    '''<summary>
    '''There are no comments for idpressole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idpressole() As String
        Get
            Return Me._idpressole
        End Get
        Set
            Me.ReportPropertyChanging("idpressole")
            Me._idpressole = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("idpressole")
        End Set
    End Property
    Private _idpressole As String
    
    '''<summary>
    '''There are no comments for idrefesole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idrefesole() As String
        Get
            Return Me._idrefesole
        End Get
        Set
            Me.ReportPropertyChanging("idrefesole")
            Me._idrefesole = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("idrefesole")
        End Set
    End Property
    Private _idrefesole As String
    
    '''<summary>
    '''There are no comments for idnotifica in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idnotifica() As String
        Get
            Return Me._idnotifica
        End Get
        Set
            Me.ReportPropertyChanging("idnotifica")
            Me._idnotifica = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("idnotifica")
        End Set
    End Property
    Private _idnotifica As String
    
    '''<summary>
    '''There are no comments for dtultrichi in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dtultrichi() As Global.System.Nullable(Of Int32)
        Get
            Return Me._dtultrichi
        End Get
        Set
            Me.ReportPropertyChanging("dtultrichi")
            Me._dtultrichi = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dtultrichi")
        End Set
    End Property
    Private _dtultrichi As Global.System.Nullable(Of Int32)
    
    '''<summary>
    '''There are no comments for ststatuspr in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ststatuspr() As String
        Get
            Return Me._ststatuspr
        End Get
        Set
            Me.ReportPropertyChanging("ststatuspr")
            Me._ststatuspr = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ststatuspr")
        End Set
    End Property
    Private _ststatuspr As String
    
    '''<summary>
    '''There are no comments for stinvioeff in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stinvioeff() As String
        Get
            Return Me._stinvioeff
        End Get
        Set
            Me.ReportPropertyChanging("stinvioeff")
            Me._stinvioeff = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stinvioeff")
        End Set
    End Property
    Private _stinvioeff As String
    
    '''<summary>
    '''There are no comments for stdistrett in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stdistrett() As String
        Get
            Return Me._stdistrett
        End Get
        Set
            Me.ReportPropertyChanging("stdistrett")
            Me._stdistrett = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stdistrett")
        End Set
    End Property
    Private _stdistrett As String
    
    '''<summary>
    '''There are no comments for stprescriz in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stprescriz() As String
        Get
            Return Me._stprescriz
        End Get
        Set
            Me.ReportPropertyChanging("stprescriz")
            Me._stprescriz = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stprescriz")
        End Set
    End Property
    Private _stprescriz As String
    
    '''<summary>
    '''There are no comments for stdocument in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property stdocument() As String
        Get
            Return Me._stdocument
        End Get
        Set
            Me.ReportPropertyChanging("stdocument")
            Me._stdocument = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("stdocument")
        End Set
    End Property
    Private _stdocument As String
    
    '''<summary>
    '''There are no comments for tiporeferto in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tiporeferto() As String
        Get
            Return Me._tiporeferto
        End Get
        Set
            Me.ReportPropertyChanging("tiporeferto")
            Me._tiporeferto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("tiporeferto")
        End Set
    End Property
    Private _tiporeferto As String
    
    '''<summary>
    '''There are no comments for filler in the schema.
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
    
    '''<summary>
    '''There are no comments for streferto in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property streferto() As String
        Get
            Return Me._streferto
        End Get
        Set
            Me.ReportPropertyChanging("streferto")
            Me._streferto = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("streferto")
        End Set
    End Property
    Private _streferto As String
    
    #End Region
    
End Class

'''<summary>
'''There are no comments for ioarc04 in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc04"),  _
 DataContractAttribute(IsReference:=true),  _
 Serializable()>  _
Public Class ioarc04
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ioarc04 object.
    '''</summary>
    '''<param name="idpaziente">Initial value of the idpaziente property.</param>
    Public Shared Function Createioarc04(ByVal idpaziente As Int32) As ioarc04
        Dim ioarc04 As New ioarc04()
        ioarc04.idpaziente = idpaziente
        Return ioarc04
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''There are no comments for idpaziente in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idpaziente() As Int32
        Get
            Return Me._idpaziente
        End Get
        Set
            If (Not (Me._idpaziente = value)) Then
                Me.ReportPropertyChanging("idpaziente")
                Me._idpaziente = StructuralObject.SetValidValue(value)
                Me.ReportPropertyChanged("idpaziente")
            End If
        End Set
    End Property
    Private _idpaziente As Int32
    
    '''<summary>
    '''There are no comments for cconsesole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cconsesole() As String
        Get
            Return Me._cconsesole
        End Get
        Set
            Me.ReportPropertyChanging("cconsesole")
            Me._cconsesole = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cconsesole")
        End Set
    End Property
    Private _cconsesole As String
    
    '''<summary>
    '''There are no comments for dtconssole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dtconssole() As Global.System.Nullable(Of Double)
        Get
            Return Me._dtconssole
        End Get
        Set
            Me.ReportPropertyChanging("dtconssole")
            Me._dtconssole = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dtconssole")
        End Set
    End Property
    Private _dtconssole As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ctpaggsole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ctpaggsole() As String
        Get
            Return Me._ctpaggsole
        End Get
        Set
            Me.ReportPropertyChanging("ctpaggsole")
            Me._ctpaggsole = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ctpaggsole")
        End Set
    End Property
    Private _ctpaggsole As String
    
    '''<summary>
    '''There are no comments for dtdtagsole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property dtdtagsole() As Global.System.Nullable(Of Double)
        Get
            Return Me._dtdtagsole
        End Get
        Set
            Me.ReportPropertyChanging("dtdtagsole")
            Me._dtdtagsole = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("dtdtagsole")
        End Set
    End Property
    Private _dtdtagsole As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for inropresIN in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property inropresIN() As Global.System.Nullable(Of Short)
        Get
            Return Me._inropresIN
        End Get
        Set
            Me.ReportPropertyChanging("inropresIN")
            Me._inropresIN = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("inropresIN")
        End Set
    End Property
    Private _inropresIN As Global.System.Nullable(Of Short)
    
    '''<summary>
    '''There are no comments for cAllEsSOLE in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property cAllEsSOLE() As String
        Get
            Return Me._cAllEsSOLE
        End Get
        Set
            Me.ReportPropertyChanging("cAllEsSOLE")
            Me._cAllEsSOLE = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("cAllEsSOLE")
        End Set
    End Property
    Private _cAllEsSOLE As String
    
    '''<summary>
    '''There are no comments for sidtrksole in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property sidtrksole() As String
        Get
            Return Me._sidtrksole
        End Get
        Set
            Me.ReportPropertyChanging("sidtrksole")
            Me._sidtrksole = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("sidtrksole")
        End Set
    End Property
    Private _sidtrksole As String
    
    '''<summary>
    '''There are no comments for filler in the schema.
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
    
    #End Region
    
End Class

'''<summary>
'''There are no comments for ioarc05 in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc05"),  _
 DataContractAttribute(IsReference:=true),  _
 Serializable()>  _
Public Class ioarc05
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ioarc05 object.
    '''</summary>
    '''<param name="codice_branca">Initial value of the codice_branca property.</param>
    Public Shared Function Createioarc05(ByVal codice_branca As String) As ioarc05
        Dim ioarc05 As New ioarc05()
        ioarc05.codice_branca = codice_branca
        Return ioarc05
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''There are no comments for codice_branca in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property codice_branca() As String
        Get
            Return Me._codice_branca
        End Get
        Set
            If Not String.Equals(Me._codice_branca, value) Then
                Me.ReportPropertyChanging("codice_branca")
                Me._codice_branca = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("codice_branca")
            End If
        End Set
    End Property
    Private _codice_branca As String
    
    '''<summary>
    '''There are no comments for descrizione_branca in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property descrizione_branca() As String
        Get
            Return Me._descrizione_branca
        End Get
        Set
            Me.ReportPropertyChanging("descrizione_branca")
            Me._descrizione_branca = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("descrizione_branca")
        End Set
    End Property
    Private _descrizione_branca As String
    
    '''<summary>
    '''There are no comments for filler in the schema.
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
    
    #End Region
    
End Class

'''<summary>
'''There are no comments for ioarc06 in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="ioarc06"),  _
 DataContractAttribute(IsReference:=true),  _
 Serializable()>  _
Public Class ioarc06
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new ioarc06 object.
    '''</summary>
    '''<param name="cod_esenz">Initial value of the cod_esenz property.</param>
    '''<param name="cod_esame">Initial value of the cod_esame property.</param>
    Public Shared Function Createioarc06(ByVal cod_esenz As String, ByVal cod_esame As String) As ioarc06
        Dim ioarc06 As New ioarc06()
        ioarc06.cod_esenz = cod_esenz
        ioarc06.cod_esame = cod_esame
        Return ioarc06
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''There are no comments for cod_esenz in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property cod_esenz() As String
        Get
            Return Me._cod_esenz
        End Get
        Set
            If Not String.Equals(Me._cod_esenz, value) Then
                Me.ReportPropertyChanging("cod_esenz")
                Me._cod_esenz = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("cod_esenz")
            End If
        End Set
    End Property
    Private _cod_esenz As String
    
    '''<summary>
    '''There are no comments for cod_esame in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property cod_esame() As String
        Get
            Return Me._cod_esame
        End Get
        Set
            If Not String.Equals(Me._cod_esame, value) Then
                Me.ReportPropertyChanging("cod_esame")
                Me._cod_esame = StructuralObject.SetValidValue(value, false)
                Me.ReportPropertyChanged("cod_esame")
            End If
        End Set
    End Property
    Private _cod_esame As String
    
    '''<summary>
    '''There are no comments for filler in the schema.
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
    
    #End Region
    
End Class
