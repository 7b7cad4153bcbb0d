''' <summary>
''' Holds one exam result: code, unit, decimal value and date.
''' </summary>
Public Class EsitoEsame
    Public Property codiceEsame As String
    Public Property um As String
    Public Property valore As Decimal
    Public Property dataEsame As Date
End Class
