''' <summary>
''' A String value paired with a date; without arguments, the date is the OLE Automation zero date.
''' </summary>
Public Class ValueStringDate
  Property Value As String

  Sub New()
    Me.Value = Nothing
    Me.data = Date.FromOADate(0)
  End Sub

  Sub New(ByVal Valore As String, ByVal data As Date)
    Me.Value = Valore
    Me.data = data
  End Sub

  Property data As Date
End Class
