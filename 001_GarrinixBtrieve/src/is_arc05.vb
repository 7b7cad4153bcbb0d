''' <summary>
''' Holds five string properties, tpoiatros, codiatros, codsiss, multipresc and disabilita, each
''' stored as-is in a private backing field with no validation or conversion. Every value stays
''' plain text, and an unassigned one returns Nothing.
''' </summary>
Public Class is_arc05
	Private tpoiatrosValue As String
	Public Property tpoiatros() As String
		Get
			Return Me.tpoiatrosValue
		End Get
		Set(ByVal value As String)
			Me.tpoiatrosValue = value
		End Set
	End Property

	Private codiatrosValue As String
	Public Property codiatros() As String
		Get
			Return Me.codiatrosValue
		End Get
		Set(ByVal value As String)
			Me.codiatrosValue = value
		End Set
	End Property

	Private codsissValue As String
	Public Property codsiss() As String
		Get
			Return Me.codsissValue
		End Get
		Set(ByVal value As String)
			Me.codsissValue = value
		End Set
	End Property

	Private multiprescValue As String
	Public Property multipresc() As String
		Get
			Return Me.multiprescValue
		End Get
		Set(ByVal value As String)
			Me.multiprescValue = value
		End Set
	End Property

	Private disabilitaValue As String
	Public Property disabilita() As String
		Get
			Return Me.disabilitaValue
		End Get
		Set(ByVal value As String)
			Me.disabilitaValue = value
		End Set
	End Property

End Class
