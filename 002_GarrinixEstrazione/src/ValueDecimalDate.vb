''' <summary>
''' A Decimal value paired with a date; without arguments, the date is the OLE Automation zero date.
''' </summary>
Public Class ValueDecimalDate
  Property Value As Decimal
  Sub New()
    Me.Value = Nothing
    Me.data = Date.FromOADate(0)

  End Sub

  Sub New(ByVal Valore As Decimal, ByVal data As Date)
    Me.Value = Valore
    Me.data = data
  End Sub

  Property data As Date
End Class
