''' <summary>
''' Holds one dst row with every column, including Prezzo and Data_Agg, stored as a string; QueryDSt
''' returns its rows as instances of this class.
''' </summary>
Public Class DSt
    Public Property CoddSt As String
    Public Property CodNaz As String
    Public Property DexdSt As String
    Public Property Prezzo As String
    Public Property Ticket As String
    Public Property Classe As String
    Public Property Escludi As String
    Public Property EsBuff As String
    Public Property Nota As String
    Public Property Data_Agg As String
    Public Property cValuta As String
    Public Property Filler As String
End Class
