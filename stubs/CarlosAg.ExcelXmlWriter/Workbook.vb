' Stand-in for CarlosAg.ExcelXmlWriter (the library is not served by NuGet): the workbook, its
' document properties and window options, written as an Excel 2003 XML workbook (SpreadsheetML).
Imports System.Xml

Public Class Workbook
    Friend Const NsSS As String = "urn:schemas-microsoft-com:office:spreadsheet"
    Private Const NsO As String = "urn:schemas-microsoft-com:office:office"
    Private Const NsX As String = "urn:schemas-microsoft-com:office:excel"

    Public ReadOnly Property Worksheets As New WorksheetCollection
    Public ReadOnly Property Styles As New WorksheetStyleCollection
    Public ReadOnly Property ExcelWorkbook As New ExcelWorkbookOptions
    Public ReadOnly Property Properties As New DocumentProperties

    Public Sub Save(ByVal path As String)
        Dim settings As New XmlWriterSettings With {.Indent = True, .Encoding = New System.Text.UTF8Encoding(False)}
        Using w As XmlWriter = XmlWriter.Create(path, settings)
            w.WriteStartDocument()
            w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
            w.WriteStartElement("Workbook", NsSS)
            w.WriteAttributeString("xmlns", "o", Nothing, NsO)
            w.WriteAttributeString("xmlns", "x", Nothing, NsX)
            w.WriteAttributeString("xmlns", "ss", Nothing, NsSS)

            w.WriteStartElement("DocumentProperties", NsO)
            If Properties.Author IsNot Nothing Then w.WriteElementString("Author", NsO, Properties.Author)
            If Properties.Title IsNot Nothing Then w.WriteElementString("Title", NsO, Properties.Title)
            If Properties.Created <> Date.MinValue Then w.WriteElementString("Created", NsO, Properties.Created.ToUniversalTime.ToString("yyyy-MM-ddTHH:mm:ssZ"))
            w.WriteEndElement()

            w.WriteStartElement("ExcelWorkbook", NsX)
            w.WriteElementString("WindowHeight", NsX, ExcelWorkbook.WindowHeight.ToString)
            w.WriteElementString("WindowWidth", NsX, ExcelWorkbook.WindowWidth.ToString)
            w.WriteElementString("WindowTopX", NsX, ExcelWorkbook.WindowTopX.ToString)
            w.WriteElementString("WindowTopY", NsX, ExcelWorkbook.WindowTopY.ToString)
            w.WriteElementString("ActiveSheet", NsX, ExcelWorkbook.ActiveSheetIndex.ToString)
            w.WriteEndElement()

            w.WriteStartElement("Styles", NsSS)
            For Each s As WorksheetStyle In Styles
                s.Write(w)
            Next
            w.WriteEndElement()

            For Each sheet As Worksheet In Worksheets
                sheet.Write(w)
            Next
            w.WriteEndElement()
            w.WriteEndDocument()
        End Using
    End Sub
End Class

Public Class ExcelWorkbookOptions
    Public Property ActiveSheetIndex As Integer
    Public Property WindowTopX As Integer
    Public Property WindowTopY As Integer
    Public Property WindowHeight As Integer
    Public Property WindowWidth As Integer
End Class

Public Class DocumentProperties
    Public Property Author As String
    Public Property Title As String
    Public Property Created As DateTime
End Class

Public Class WorksheetCollection
    Inherits List(Of Worksheet)

    Public Overloads Function Add(ByVal name As String) As Worksheet
        Dim sheet As New Worksheet(name)
        MyBase.Add(sheet)
        Return sheet
    End Function
End Class

Public Class WorksheetStyleCollection
    Inherits List(Of WorksheetStyle)

    Public Overloads Function Add(ByVal id As String) As WorksheetStyle
        Dim style As New WorksheetStyle(id)
        MyBase.Add(style)
        Return style
    End Function
End Class
