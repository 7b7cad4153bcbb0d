' Stand-in for the Btrieve engine and its BtLib .NET wrapper: extended reads of chosen fields
' into a DataSet.

''' <summary>
''' Reads chosen fields of many records at a time. Read(36), Get Next Extended, goes on in the
''' order of the Record's index: the first Read after a Get (GetFirst, GetEqual...) starts at the
''' record that Get found, later ones after the last record returned. It returns status 9 when the
''' end of the file was reached (with the records read up to it in ResultCount).
''' </summary>
Public Class Extended

    Private ReadOnly record As Record
    Private ReadOnly fields As New List(Of String)
    Private ReadOnly rows As New List(Of String())

    Friend Sub New(ByVal record As Record)
        Me.record = record
    End Sub

    Public Property MaxRecords As Integer = Short.MaxValue

    Public Sub AddField(ByVal name As String)
        record.Table.Field(name)
        fields.Add(name)
    End Sub

    ''' <summary>A new DataSet with one empty table of the added fields, as text columns.</summary>
    Public ReadOnly Property GetDataSet As DataSet
        Get
            Dim ds As New DataSet
            Dim table As DataTable = ds.Tables.Add(record.Table.Name)
            For Each f As String In fields
                table.Columns.Add(f, GetType(String))
            Next
            Return ds
        End Get
    End Property

    Public Function Read(ByVal operation As Integer) As Integer
        rows.Clear()
        If operation <> BtLib.Operation.GetNextExtended Then Return StatusCode.InvalidOperation
        Dim found As New List(Of Byte())
        Dim status As Short = Engine.NextExtended(record.PosBlock, MaxRecords, found)
        For Each rec As Byte() In found
            rows.Add(fields.Select(Function(f) record.Table.Field(f).GetText(rec)).ToArray())
        Next
        Return status
    End Function

    ''' <summary>How many records the last Read returned.</summary>
    Public ReadOnly Property ResultCount As Integer
        Get
            Return rows.Count
        End Get
    End Property

    ''' <summary>Appends the last Read's records to the first table of ds, by column name.</summary>
    Public Sub Fill(ByVal ds As DataSet)
        Dim table As DataTable = ds.Tables(0)
        For Each values As String() In rows
            Dim row As DataRow = table.NewRow()
            For i As Integer = 0 To fields.Count - 1
                row(fields(i)) = values(i)
            Next
            table.Rows.Add(row)
        Next
    End Sub

End Class
