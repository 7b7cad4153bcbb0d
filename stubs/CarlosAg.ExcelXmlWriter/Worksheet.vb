' Stand-in for CarlosAg.ExcelXmlWriter (the library is not served by NuGet): worksheet, table,
' columns, rows and text cells of the Excel 2003 XML workbook.
Imports System.Xml

Public Class Worksheet
    Public Property Name As String
    Public ReadOnly Property Table As New WorksheetTable

    Public Sub New(ByVal name As String)
        Me.Name = name
    End Sub

    Friend Sub Write(ByVal w As XmlWriter)
        w.WriteStartElement("Worksheet", Workbook.NsSS)
        w.WriteAttributeString("Name", Workbook.NsSS, Name)
        w.WriteStartElement("Table", Workbook.NsSS)
        For Each c As WorksheetColumn In Table.Columns
            w.WriteStartElement("Column", Workbook.NsSS)
            w.WriteAttributeString("Width", Workbook.NsSS, c.Width.ToString)
            w.WriteEndElement()
        Next
        For Each r As WorksheetRow In Table.Rows
            w.WriteStartElement("Row", Workbook.NsSS)
            For Each cell As WorksheetCell In r.Cells
                w.WriteStartElement("Cell", Workbook.NsSS)
                If Not String.IsNullOrEmpty(cell.StyleID) Then w.WriteAttributeString("StyleID", Workbook.NsSS, cell.StyleID)
                If cell.MergeAcross > 0 Then w.WriteAttributeString("MergeAcross", Workbook.NsSS, cell.MergeAcross.ToString)
                w.WriteStartElement("Data", Workbook.NsSS)
                w.WriteAttributeString("Type", Workbook.NsSS, "String")
                w.WriteString(If(cell.Data, ""))
                w.WriteEndElement()
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        Next
        w.WriteEndElement()
        w.WriteEndElement()
    End Sub
End Class

Public Class WorksheetTable
    Public ReadOnly Property Columns As New List(Of WorksheetColumn)
    Public ReadOnly Property Rows As New WorksheetRowCollection
End Class

Public Class WorksheetColumn
    Public Property Width As Integer

    Public Sub New(ByVal Width As Integer)
        Me.Width = Width
    End Sub
End Class

Public Class WorksheetRowCollection
    Inherits List(Of WorksheetRow)

    Public Overloads Function Add() As WorksheetRow
        Dim row As New WorksheetRow
        MyBase.Add(row)
        Return row
    End Function
End Class

Public Class WorksheetRow
    Public ReadOnly Property Cells As New List(Of WorksheetCell)
End Class

Public Class WorksheetCell
    Public Property Data As String
    Public Property StyleID As String
    Public Property MergeAcross As Integer

    Public Sub New(ByVal text As String)
        Data = text
    End Sub

    Public Sub New(ByVal text As String, ByVal styleID As String)
        Data = text
        Me.StyleID = styleID
    End Sub
End Class
