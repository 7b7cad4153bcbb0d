' Stand-in for CarlosAg.ExcelXmlWriter (the library is not served by NuGet): cell styles (font,
' alignment, interior) of the Excel 2003 XML workbook.
Imports System.Xml

Public Enum StyleHorizontalAlignment
    Automatic
    Center
End Enum

Public Enum StyleInteriorPattern
    None
    Solid
    ThinHorzCross
End Enum

Public Class WorksheetStyle
    Public Property ID As String
    Public ReadOnly Property Font As New WorksheetStyleFont
    Public ReadOnly Property Alignment As New WorksheetStyleAlignment
    Public ReadOnly Property Interior As New WorksheetStyleInterior

    Public Sub New(ByVal id As String)
        Me.ID = id
    End Sub

    Friend Sub Write(ByVal w As XmlWriter)
        Const ss As String = Workbook.NsSS
        w.WriteStartElement("Style", ss)
        w.WriteAttributeString("ID", ss, ID)
        If Alignment.Horizontal <> StyleHorizontalAlignment.Automatic OrElse Alignment.WrapText Then
            w.WriteStartElement("Alignment", ss)
            If Alignment.Horizontal <> StyleHorizontalAlignment.Automatic Then w.WriteAttributeString("Horizontal", ss, Alignment.Horizontal.ToString)
            If Alignment.WrapText Then w.WriteAttributeString("WrapText", ss, "1")
            w.WriteEndElement()
        End If
        w.WriteStartElement("Font", ss)
        If Font.FontName IsNot Nothing Then w.WriteAttributeString("FontName", ss, Font.FontName)
        If Font.Size > 0 Then w.WriteAttributeString("Size", ss, Font.Size.ToString(Globalization.CultureInfo.InvariantCulture))
        If Font.Color IsNot Nothing Then w.WriteAttributeString("Color", ss, Font.Color)
        If Font.Bold Then w.WriteAttributeString("Bold", ss, "1")
        w.WriteEndElement()
        If Interior.Color IsNot Nothing OrElse Interior.Pattern <> StyleInteriorPattern.None Then
            w.WriteStartElement("Interior", ss)
            If Interior.Color IsNot Nothing Then w.WriteAttributeString("Color", ss, Interior.Color)
            If Interior.Pattern <> StyleInteriorPattern.None Then w.WriteAttributeString("Pattern", ss, Interior.Pattern.ToString)
            w.WriteEndElement()
        End If
        w.WriteEndElement()
    End Sub
End Class

Public Class WorksheetStyleFont
    Public Property Bold As Boolean
    Public Property FontName As String
    Public Property Size As Double
    Public Property Color As String
End Class

Public Class WorksheetStyleAlignment
    Public Property Horizontal As StyleHorizontalAlignment
    Public Property WrapText As Boolean
End Class

Public Class WorksheetStyleInterior
    Public Property Color As String
    Public Property Pattern As StyleInteriorPattern
End Class
