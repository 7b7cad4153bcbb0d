' Entity Framework entity for apfrighe in the ModelGarrinixBTR model, keyed by the Integer codcli
' together with the Short codPat, with four nullable text columns. Setters use the same notify,
' write, notify sequence, and only the two key setters skip unchanged values.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
<EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="apfrighe"),  _
 Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class apfrighe
	Inherits EntityObject
	''' <summary>
	''' Fills both key halves of a detached entity. Under Option Strict Off an Integer pattern code
	''' such as 40000 converts implicitly at the call and throws OverflowException because it does
	''' not fit Short.
	''' </summary>
	Public Shared Function Createapfrighe(ByVal codcli As Integer, ByVal codPat As Short ) As apfrighe
		Dim entity As New apfrighe
		entity.codcli = codcli
		entity.codPat = codPat
		Return entity
	End Function

	Private _codcli As Integer
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property codcli() As Integer
		Get
			Return _codcli
		End Get
		Set (ByVal value As Integer)
			If (_codcli <> value) Then
				ReportPropertyChanging("codcli")
				_codcli = StructuralObject.SetValidValue(value)
				ReportPropertyChanged("codcli")
			End If
		End Set
	End Property

	''' <summary>
	''' Short half of the key: rows are distinct when either codcli or codPat differs, for example
	''' (7, 1) and (7, 2).
	''' </summary>
	Private _codPat As Short
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property codPat() As Short
		Get
			Return _codPat
		End Get
		Set (ByVal value As Short)
			If (_codPat <> value) Then
				ReportPropertyChanging("codPat")
				_codPat = StructuralObject.SetValidValue(value)
				ReportPropertyChanged("codPat")
			End If
		End Set
	End Property

	Private _stringa As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property stringa() As System.String
		Get
			Return _stringa
		End Get
		Set (ByVal value As System.String)
			' No equality guard here, so each assignment is reported to the change tracker even if
			' the text is the same.
			ReportPropertyChanging("stringa")
			_stringa = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("stringa")
		End Set
	End Property

	Private _ICD As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property ICD() As System.String
		Get
			Return _ICD
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("ICD")
			_ICD = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("ICD")
		End Set
	End Property

	Private _Filler As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Filler() As System.String
		Get
			Return _Filler
		End Get
		Set (ByVal value As System.String)
			' The notification name must match the property's exact casing, Filler, for the change
			' tracker to find the member.
			ReportPropertyChanging("Filler")
			_Filler = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("Filler")
		End Set
	End Property

	Private _Commento As System.String
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Commento() As System.String
		Get
			Return _Commento
		End Get
		Set (ByVal value As System.String)
			ReportPropertyChanging("Commento")
			_Commento = StructuralObject.SetValidValue(value, true)
			ReportPropertyChanged("Commento")
		End Set
	End Property

End Class
