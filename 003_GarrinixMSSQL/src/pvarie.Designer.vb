Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''Nessun oggetto documentazione è disponibile per pvarie.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="pvarie"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class pvarie
    Inherits EntityObject
    
    '''<summary>
    '''Crea un nuovo oggetto pvarie.
    '''</summary>
    '''<param name="nome">Valore iniziale della proprietà di nome.</param>
    Public Shared Function Createpvarie(ByVal nome As String) As pvarie
        Dim pvarie As pvarie = New pvarie()
        pvarie.nome = nome
        Return pvarie
    End Function
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nome.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set
            If Not String.Equals(Me._nome, Value) Then
                Me.ReportPropertyChanging("nome")
                Me._nome = StructuralObject.SetValidValue(Value, false)
                Me.ReportPropertyChanged("nome")
            End If
        End Set
    End Property
    Private _nome As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo1.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo1() As String
        Get
            Return Me._tipo1
        End Get
        Set
            Me.ReportPropertyChanging("tipo1")
            Me._tipo1 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo1")
        End Set
    End Property
    Private _tipo1 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes1.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes1() As String
        Get
            Return Me._nomes1
        End Get
        Set
            Me.ReportPropertyChanging("nomes1")
            Me._nomes1 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes1")
        End Set
    End Property
    Private _nomes1 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo2.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo2() As String
        Get
            Return Me._tipo2
        End Get
        Set
            Me.ReportPropertyChanging("tipo2")
            Me._tipo2 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo2")
        End Set
    End Property
    Private _tipo2 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes2.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes2() As String
        Get
            Return Me._nomes2
        End Get
        Set
            Me.ReportPropertyChanging("nomes2")
            Me._nomes2 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes2")
        End Set
    End Property
    Private _nomes2 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo3.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo3() As String
        Get
            Return Me._tipo3
        End Get
        Set
            Me.ReportPropertyChanging("tipo3")
            Me._tipo3 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo3")
        End Set
    End Property
    Private _tipo3 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes3.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes3() As String
        Get
            Return Me._nomes3
        End Get
        Set
            Me.ReportPropertyChanging("nomes3")
            Me._nomes3 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes3")
        End Set
    End Property
    Private _nomes3 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo4.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo4() As String
        Get
            Return Me._tipo4
        End Get
        Set
            Me.ReportPropertyChanging("tipo4")
            Me._tipo4 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo4")
        End Set
    End Property
    Private _tipo4 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes4.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes4() As String
        Get
            Return Me._nomes4
        End Get
        Set
            Me.ReportPropertyChanging("nomes4")
            Me._nomes4 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes4")
        End Set
    End Property
    Private _nomes4 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo5.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo5() As String
        Get
            Return Me._tipo5
        End Get
        Set
            Me.ReportPropertyChanging("tipo5")
            Me._tipo5 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo5")
        End Set
    End Property
    Private _tipo5 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes5.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes5() As String
        Get
            Return Me._nomes5
        End Get
        Set
            Me.ReportPropertyChanging("nomes5")
            Me._nomes5 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes5")
        End Set
    End Property
    Private _nomes5 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo6.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo6() As String
        Get
            Return Me._tipo6
        End Get
        Set
            Me.ReportPropertyChanging("tipo6")
            Me._tipo6 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo6")
        End Set
    End Property
    Private _tipo6 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes6.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes6() As String
        Get
            Return Me._nomes6
        End Get
        Set
            Me.ReportPropertyChanging("nomes6")
            Me._nomes6 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes6")
        End Set
    End Property
    Private _nomes6 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo7.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo7() As String
        Get
            Return Me._tipo7
        End Get
        Set
            Me.ReportPropertyChanging("tipo7")
            Me._tipo7 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo7")
        End Set
    End Property
    Private _tipo7 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes7.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes7() As String
        Get
            Return Me._nomes7
        End Get
        Set
            Me.ReportPropertyChanging("nomes7")
            Me._nomes7 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes7")
        End Set
    End Property
    Private _nomes7 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo8.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo8() As String
        Get
            Return Me._tipo8
        End Get
        Set
            Me.ReportPropertyChanging("tipo8")
            Me._tipo8 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo8")
        End Set
    End Property
    Private _tipo8 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes8.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes8() As String
        Get
            Return Me._nomes8
        End Get
        Set
            Me.ReportPropertyChanging("nomes8")
            Me._nomes8 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes8")
        End Set
    End Property
    Private _nomes8 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo9.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo9() As String
        Get
            Return Me._tipo9
        End Get
        Set
            Me.ReportPropertyChanging("tipo9")
            Me._tipo9 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo9")
        End Set
    End Property
    Private _tipo9 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes9.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes9() As String
        Get
            Return Me._nomes9
        End Get
        Set
            Me.ReportPropertyChanging("nomes9")
            Me._nomes9 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes9")
        End Set
    End Property
    Private _nomes9 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo10.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo10() As String
        Get
            Return Me._tipo10
        End Get
        Set
            Me.ReportPropertyChanging("tipo10")
            Me._tipo10 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo10")
        End Set
    End Property
    Private _tipo10 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes10.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes10() As String
        Get
            Return Me._nomes10
        End Get
        Set
            Me.ReportPropertyChanging("nomes10")
            Me._nomes10 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes10")
        End Set
    End Property
    Private _nomes10 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo11.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo11() As String
        Get
            Return Me._tipo11
        End Get
        Set
            Me.ReportPropertyChanging("tipo11")
            Me._tipo11 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo11")
        End Set
    End Property
    Private _tipo11 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes11.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes11() As String
        Get
            Return Me._nomes11
        End Get
        Set
            Me.ReportPropertyChanging("nomes11")
            Me._nomes11 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes11")
        End Set
    End Property
    Private _nomes11 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo12.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo12() As String
        Get
            Return Me._tipo12
        End Get
        Set
            Me.ReportPropertyChanging("tipo12")
            Me._tipo12 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo12")
        End Set
    End Property
    Private _tipo12 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes12.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes12() As String
        Get
            Return Me._nomes12
        End Get
        Set
            Me.ReportPropertyChanging("nomes12")
            Me._nomes12 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes12")
        End Set
    End Property
    Private _nomes12 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo13.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo13() As String
        Get
            Return Me._tipo13
        End Get
        Set
            Me.ReportPropertyChanging("tipo13")
            Me._tipo13 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo13")
        End Set
    End Property
    Private _tipo13 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes13.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes13() As String
        Get
            Return Me._nomes13
        End Get
        Set
            Me.ReportPropertyChanging("nomes13")
            Me._nomes13 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes13")
        End Set
    End Property
    Private _nomes13 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo14.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo14() As String
        Get
            Return Me._tipo14
        End Get
        Set
            Me.ReportPropertyChanging("tipo14")
            Me._tipo14 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo14")
        End Set
    End Property
    Private _tipo14 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes14.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes14() As String
        Get
            Return Me._nomes14
        End Get
        Set
            Me.ReportPropertyChanging("nomes14")
            Me._nomes14 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes14")
        End Set
    End Property
    Private _nomes14 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo15.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo15() As String
        Get
            Return Me._tipo15
        End Get
        Set
            Me.ReportPropertyChanging("tipo15")
            Me._tipo15 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo15")
        End Set
    End Property
    Private _tipo15 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes15.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes15() As String
        Get
            Return Me._nomes15
        End Get
        Set
            Me.ReportPropertyChanging("nomes15")
            Me._nomes15 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes15")
        End Set
    End Property
    Private _nomes15 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo16.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo16() As String
        Get
            Return Me._tipo16
        End Get
        Set
            Me.ReportPropertyChanging("tipo16")
            Me._tipo16 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo16")
        End Set
    End Property
    Private _tipo16 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes16.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes16() As String
        Get
            Return Me._nomes16
        End Get
        Set
            Me.ReportPropertyChanging("nomes16")
            Me._nomes16 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes16")
        End Set
    End Property
    Private _nomes16 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo17.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo17() As String
        Get
            Return Me._tipo17
        End Get
        Set
            Me.ReportPropertyChanging("tipo17")
            Me._tipo17 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo17")
        End Set
    End Property
    Private _tipo17 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes17.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes17() As String
        Get
            Return Me._nomes17
        End Get
        Set
            Me.ReportPropertyChanging("nomes17")
            Me._nomes17 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes17")
        End Set
    End Property
    Private _nomes17 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo18.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo18() As String
        Get
            Return Me._tipo18
        End Get
        Set
            Me.ReportPropertyChanging("tipo18")
            Me._tipo18 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo18")
        End Set
    End Property
    Private _tipo18 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes18.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes18() As String
        Get
            Return Me._nomes18
        End Get
        Set
            Me.ReportPropertyChanging("nomes18")
            Me._nomes18 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes18")
        End Set
    End Property
    Private _nomes18 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo19.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo19() As String
        Get
            Return Me._tipo19
        End Get
        Set
            Me.ReportPropertyChanging("tipo19")
            Me._tipo19 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo19")
        End Set
    End Property
    Private _tipo19 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes19.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes19() As String
        Get
            Return Me._nomes19
        End Get
        Set
            Me.ReportPropertyChanging("nomes19")
            Me._nomes19 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes19")
        End Set
    End Property
    Private _nomes19 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo20.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo20() As String
        Get
            Return Me._tipo20
        End Get
        Set
            Me.ReportPropertyChanging("tipo20")
            Me._tipo20 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo20")
        End Set
    End Property
    Private _tipo20 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes20.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes20() As String
        Get
            Return Me._nomes20
        End Get
        Set
            Me.ReportPropertyChanging("nomes20")
            Me._nomes20 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes20")
        End Set
    End Property
    Private _nomes20 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo21.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo21() As String
        Get
            Return Me._tipo21
        End Get
        Set
            Me.ReportPropertyChanging("tipo21")
            Me._tipo21 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo21")
        End Set
    End Property
    Private _tipo21 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes21.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes21() As String
        Get
            Return Me._nomes21
        End Get
        Set
            Me.ReportPropertyChanging("nomes21")
            Me._nomes21 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes21")
        End Set
    End Property
    Private _nomes21 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo22.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo22() As String
        Get
            Return Me._tipo22
        End Get
        Set
            Me.ReportPropertyChanging("tipo22")
            Me._tipo22 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo22")
        End Set
    End Property
    Private _tipo22 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes22.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes22() As String
        Get
            Return Me._nomes22
        End Get
        Set
            Me.ReportPropertyChanging("nomes22")
            Me._nomes22 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes22")
        End Set
    End Property
    Private _nomes22 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo23.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo23() As String
        Get
            Return Me._tipo23
        End Get
        Set
            Me.ReportPropertyChanging("tipo23")
            Me._tipo23 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo23")
        End Set
    End Property
    Private _tipo23 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes23.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes23() As String
        Get
            Return Me._nomes23
        End Get
        Set
            Me.ReportPropertyChanging("nomes23")
            Me._nomes23 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes23")
        End Set
    End Property
    Private _nomes23 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo24.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo24() As String
        Get
            Return Me._tipo24
        End Get
        Set
            Me.ReportPropertyChanging("tipo24")
            Me._tipo24 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo24")
        End Set
    End Property
    Private _tipo24 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes24.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes24() As String
        Get
            Return Me._nomes24
        End Get
        Set
            Me.ReportPropertyChanging("nomes24")
            Me._nomes24 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes24")
        End Set
    End Property
    Private _nomes24 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo25.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo25() As String
        Get
            Return Me._tipo25
        End Get
        Set
            Me.ReportPropertyChanging("tipo25")
            Me._tipo25 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo25")
        End Set
    End Property
    Private _tipo25 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes25.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes25() As String
        Get
            Return Me._nomes25
        End Get
        Set
            Me.ReportPropertyChanging("nomes25")
            Me._nomes25 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes25")
        End Set
    End Property
    Private _nomes25 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo26.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo26() As String
        Get
            Return Me._tipo26
        End Get
        Set
            Me.ReportPropertyChanging("tipo26")
            Me._tipo26 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo26")
        End Set
    End Property
    Private _tipo26 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes26.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes26() As String
        Get
            Return Me._nomes26
        End Get
        Set
            Me.ReportPropertyChanging("nomes26")
            Me._nomes26 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes26")
        End Set
    End Property
    Private _nomes26 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo27.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo27() As String
        Get
            Return Me._tipo27
        End Get
        Set
            Me.ReportPropertyChanging("tipo27")
            Me._tipo27 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo27")
        End Set
    End Property
    Private _tipo27 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes27.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes27() As String
        Get
            Return Me._nomes27
        End Get
        Set
            Me.ReportPropertyChanging("nomes27")
            Me._nomes27 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes27")
        End Set
    End Property
    Private _nomes27 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo28.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo28() As String
        Get
            Return Me._tipo28
        End Get
        Set
            Me.ReportPropertyChanging("tipo28")
            Me._tipo28 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo28")
        End Set
    End Property
    Private _tipo28 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes28.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes28() As String
        Get
            Return Me._nomes28
        End Get
        Set
            Me.ReportPropertyChanging("nomes28")
            Me._nomes28 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes28")
        End Set
    End Property
    Private _nomes28 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo29.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo29() As String
        Get
            Return Me._tipo29
        End Get
        Set
            Me.ReportPropertyChanging("tipo29")
            Me._tipo29 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo29")
        End Set
    End Property
    Private _tipo29 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes29.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes29() As String
        Get
            Return Me._nomes29
        End Get
        Set
            Me.ReportPropertyChanging("nomes29")
            Me._nomes29 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes29")
        End Set
    End Property
    Private _nomes29 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo30.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo30() As String
        Get
            Return Me._tipo30
        End Get
        Set
            Me.ReportPropertyChanging("tipo30")
            Me._tipo30 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo30")
        End Set
    End Property
    Private _tipo30 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes30.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes30() As String
        Get
            Return Me._nomes30
        End Get
        Set
            Me.ReportPropertyChanging("nomes30")
            Me._nomes30 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes30")
        End Set
    End Property
    Private _nomes30 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo31.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo31() As String
        Get
            Return Me._tipo31
        End Get
        Set
            Me.ReportPropertyChanging("tipo31")
            Me._tipo31 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo31")
        End Set
    End Property
    Private _tipo31 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes31.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes31() As String
        Get
            Return Me._nomes31
        End Get
        Set
            Me.ReportPropertyChanging("nomes31")
            Me._nomes31 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes31")
        End Set
    End Property
    Private _nomes31 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo32.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo32() As String
        Get
            Return Me._tipo32
        End Get
        Set
            Me.ReportPropertyChanging("tipo32")
            Me._tipo32 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo32")
        End Set
    End Property
    Private _tipo32 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes32.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes32() As String
        Get
            Return Me._nomes32
        End Get
        Set
            Me.ReportPropertyChanging("nomes32")
            Me._nomes32 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes32")
        End Set
    End Property
    Private _nomes32 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo33.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo33() As String
        Get
            Return Me._tipo33
        End Get
        Set
            Me.ReportPropertyChanging("tipo33")
            Me._tipo33 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo33")
        End Set
    End Property
    Private _tipo33 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes33.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes33() As String
        Get
            Return Me._nomes33
        End Get
        Set
            Me.ReportPropertyChanging("nomes33")
            Me._nomes33 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes33")
        End Set
    End Property
    Private _nomes33 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo34.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo34() As String
        Get
            Return Me._tipo34
        End Get
        Set
            Me.ReportPropertyChanging("tipo34")
            Me._tipo34 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo34")
        End Set
    End Property
    Private _tipo34 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes34.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes34() As String
        Get
            Return Me._nomes34
        End Get
        Set
            Me.ReportPropertyChanging("nomes34")
            Me._nomes34 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes34")
        End Set
    End Property
    Private _nomes34 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo35.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo35() As String
        Get
            Return Me._tipo35
        End Get
        Set
            Me.ReportPropertyChanging("tipo35")
            Me._tipo35 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo35")
        End Set
    End Property
    Private _tipo35 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes35.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes35() As String
        Get
            Return Me._nomes35
        End Get
        Set
            Me.ReportPropertyChanging("nomes35")
            Me._nomes35 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes35")
        End Set
    End Property
    Private _nomes35 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo36.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo36() As String
        Get
            Return Me._tipo36
        End Get
        Set
            Me.ReportPropertyChanging("tipo36")
            Me._tipo36 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo36")
        End Set
    End Property
    Private _tipo36 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes36.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes36() As String
        Get
            Return Me._nomes36
        End Get
        Set
            Me.ReportPropertyChanging("nomes36")
            Me._nomes36 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes36")
        End Set
    End Property
    Private _nomes36 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo37.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo37() As String
        Get
            Return Me._tipo37
        End Get
        Set
            Me.ReportPropertyChanging("tipo37")
            Me._tipo37 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo37")
        End Set
    End Property
    Private _tipo37 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes37.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes37() As String
        Get
            Return Me._nomes37
        End Get
        Set
            Me.ReportPropertyChanging("nomes37")
            Me._nomes37 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes37")
        End Set
    End Property
    Private _nomes37 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo38.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo38() As String
        Get
            Return Me._tipo38
        End Get
        Set
            Me.ReportPropertyChanging("tipo38")
            Me._tipo38 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo38")
        End Set
    End Property
    Private _tipo38 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes38.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes38() As String
        Get
            Return Me._nomes38
        End Get
        Set
            Me.ReportPropertyChanging("nomes38")
            Me._nomes38 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes38")
        End Set
    End Property
    Private _nomes38 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo39.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo39() As String
        Get
            Return Me._tipo39
        End Get
        Set
            Me.ReportPropertyChanging("tipo39")
            Me._tipo39 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo39")
        End Set
    End Property
    Private _tipo39 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes39.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes39() As String
        Get
            Return Me._nomes39
        End Get
        Set
            Me.ReportPropertyChanging("nomes39")
            Me._nomes39 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes39")
        End Set
    End Property
    Private _nomes39 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per tipo40.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property tipo40() As String
        Get
            Return Me._tipo40
        End Get
        Set
            Me.ReportPropertyChanging("tipo40")
            Me._tipo40 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("tipo40")
        End Set
    End Property
    Private _tipo40 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per nomes40.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property nomes40() As String
        Get
            Return Me._nomes40
        End Get
        Set
            Me.ReportPropertyChanging("nomes40")
            Me._nomes40 = StructuralObject.SetValidValue(Value, true)
            Me.ReportPropertyChanged("nomes40")
        End Set
    End Property
    Private _nomes40 As String
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per data_agg.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property data_agg() As System.Nullable(Of Double)
        Get
            Return Me._data_agg
        End Get
        Set
            Me.ReportPropertyChanging("data_agg")
            Me._data_agg = StructuralObject.SetValidValue(Value)
            Me.ReportPropertyChanged("data_agg")
        End Set
    End Property
    Private _data_agg As System.Nullable(Of Double)
    
    '''<summary>
    '''Nessun oggetto documentazione è disponibile per filler.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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
    Private _filler As String
    
End Class
