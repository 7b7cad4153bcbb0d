Public Class misura
    Public Property dataMisura As Date
    Public Property bmi As Single
    Public Property altezza As Decimal
    ''' <summary>
    ''' Peso del paziente su kg
    ''' </summary>
    Public Property peso As Decimal
    ''' <summary>
    ''' Pressione in millimetri di mercurio min e max, con un massimo di 3 cifre ciascuna
    ''' </summary>
    Public Property pressioneMax As Decimal
    Public Property pressioneMin As Decimal
    Public Property addome As Decimal
    Public Property vita As Decimal

    ''' <summary>
    ''' bmi is stored as given, not derived from peso and altezza; the other constructor leaves it
    ''' 0. There is no parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal data As Date, ByVal bmiValue As Single)
        dataMisura = data
        bmi = bmiValue
    End Sub

    Public Sub New(ByVal data As Date)
        dataMisura = data
    End Sub
End Class
