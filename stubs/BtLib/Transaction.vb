' Stand-in for the Btrieve engine and its BtLib .NET wrapper: transactions.

''' <summary>
''' Begin and End mark a transaction. The stand-in engine writes every Insert, Update and Delete
''' through to the file at once, and 001 never aborts, so there is nothing for them to hold.
''' </summary>
Public NotInheritable Class Transaction

    Private Sub New()
    End Sub

    Public Shared Sub Begin()
    End Sub

    Public Shared Sub [End]()
    End Sub

End Class
