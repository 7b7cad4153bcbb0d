''' <summary>
''' Holds ten string properties, codsiss through data_agg, each read and written unchanged through
''' its own private backing field. There is no validation, conversion or default: the date values
''' and qtamax stay as text exactly as assigned, and an unassigned property returns Nothing. Any
''' parsing, range check or format rule for these values belongs to the code that fills or reads the
''' object.
''' </summary>
Public Class is_arc01
	Private codsissValue As String
	Public Property codsiss() As String
		Get
			Return Me.codsissValue
		End Get
		Set(ByVal value As String)
			Me.codsissValue = value
		End Set
	End Property

	Private descrizioneValue As String
	Public Property descrizione() As String
		Get
			Return Me.descrizioneValue
		End Get
		Set(ByVal value As String)
			Me.descrizioneValue = value
		End Set
	End Property

	Private nomenclatoreValue As String
	Public Property nomenclatore() As String
		Get
			Return Me.nomenclatoreValue
		End Get
		Set(ByVal value As String)
			Me.nomenclatoreValue = value
		End Set
	End Property

	Private prestazsissValue As String
	Public Property prestazsiss() As String
		Get
			Return Me.prestazsissValue
		End Get
		Set(ByVal value As String)
			Me.prestazsissValue = value
		End Set
	End Property

	Private notaValue As String
	Public Property nota() As String
		Get
			Return Me.notaValue
		End Get
		Set(ByVal value As String)
			Me.notaValue = value
		End Set
	End Property

	Private brancaValue As String
	Public Property branca() As String
		Get
			Return Me.brancaValue
		End Get
		Set(ByVal value As String)
			Me.brancaValue = value
		End Set
	End Property

	Private qtamaxValue As String
	Public Property qtamax() As String
		Get
			Return Me.qtamaxValue
		End Get
		Set(ByVal value As String)
			Me.qtamaxValue = value
		End Set
	End Property

	Private data_inizioValue As String
	Public Property data_inizio() As String
		Get
			Return Me.data_inizioValue
		End Get
		Set(ByVal value As String)
			Me.data_inizioValue = value
		End Set
	End Property

	Private data_fineValue As String
	Public Property data_fine() As String
		Get
			Return Me.data_fineValue
		End Get
		Set(ByVal value As String)
			Me.data_fineValue = value
		End Set
	End Property

	Private data_aggValue As String
	Public Property data_agg() As String
		Get
			Return Me.data_aggValue
		End Get
		Set(ByVal value As String)
			Me.data_aggValue = value
		End Set
	End Property

End Class
