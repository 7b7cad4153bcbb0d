''' <summary>
''' One &lt;el&gt; of Garrinix.config (section, pass, key, value, descr), as General reads and
''' writes it in LeggiElementiFileConfig / ScriviElementiFileConfig.
''' </summary>
Public Class GarrinixConfigRow
    Public Property section As String
    Public Property pass As String
    Public Property key As String
    Public Property value As String
    Public Property descr As String
End Class
