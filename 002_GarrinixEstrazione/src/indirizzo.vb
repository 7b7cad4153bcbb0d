''' <summary>
''' Plain address holder: country, province, city, house number, street.
''' </summary>
Public Class indirizzo
    Public Property stato As String
    Public Property provincia As String
    Public Property città As String
    Public Property civico As String
    Public Property via As String
End Class
