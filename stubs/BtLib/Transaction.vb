' Stand-in for the Btrieve engine and its BtLib .NET wrapper: transactions.

''' <summary>
''' Begin, End and Abort mark a transaction. The stand-in engine writes every Insert, Update and
''' Delete through to the file at once, so there is nothing for them to hold or undo.
''' </summary>
Public NotInheritable Class Transaction

    Private Sub New()
    End Sub

    Public Shared Sub Begin()
    End Sub

    Public Shared Sub [End]()
    End Sub

    Public Shared Sub Abort()
    End Sub

End Class
