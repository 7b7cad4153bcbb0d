' Builds a workbook of chronic-pain extraction data with the CarlosAg Excel XML writer, saves it
' to disk and opens it. AggiungiStyleDolore must run first, because the styles that
' CreaExcelDoloreCronico names only exist once they are registered in the workbook.
' CreaExcelDoloreCronico writes one header row from getHeaderNominale, then one row per patient by
' splitting that patient's CSV line, and picks each cell's style from its column index. Saving
' offers one retry when the file is locked and wraps other failures in the module's error
' messages.
Imports System.IO
Imports CarlosAg.ExcelXmlWriter

Module ExcelHelper
    ''' <summary>
    ''' Each message wraps the caught exception as InnerException, so the real cause stays
    ''' reachable. The three constants mark the setup, fill and save stages.
    ''' </summary>
    Public Const k_err_InitExcel As String = "Errore inizializzando il file Excel"
    Public Const k_err_InitExcel2 As String = "Errore riempiendo il file Excel"
    Public Const k_err_InitExcel3 As String = "Errore salvando i dati del file Excel"

    ''' <summary>
    ''' Sets the window layout, the document properties and the named styles. Any failure is
    ''' rethrown as k_err_InitExcel.
    ''' </summary>
    Public Sub AggiungiStyleDolore(ByRef book As Workbook)
        Try
            book.ExcelWorkbook.ActiveSheetIndex = 1
            book.ExcelWorkbook.WindowTopX = 100
            book.ExcelWorkbook.WindowTopY = 200
            book.ExcelWorkbook.WindowHeight = 7000
            book.ExcelWorkbook.WindowWidth = 8000

            ' Set some document properties
            book.Properties.Author = "Garrinix - ALVATRO S.r.l."
            book.Properties.Title = "Estrazione dati Dolore Cronico"
            book.Properties.Created = DateTime.Now

            'style Header
            Dim headerStyle As WorksheetStyle = book.Styles.Add("HeaderStyle")
            headerStyle.Font.Bold = True
            headerStyle.Font.FontName = "Tahoma"
            headerStyle.Font.Size = 8
            headerStyle.Font.Color = "White"
            headerStyle.Alignment.Horizontal = StyleHorizontalAlignment.Center
            headerStyle.Alignment.WrapText = True
            headerStyle.Interior.Color = "#0F243E"
            headerStyle.Interior.Pattern = StyleInteriorPattern.ThinHorzCross
            'style base
            Dim defaultStyle As WorksheetStyle = book.Styles.Add("Default")
            defaultStyle.Font.FontName = "Tahoma"
            defaultStyle.Font.Size = 10

            Dim rosaStyle As WorksheetStyle = book.Styles.Add("RosaStyle")
            rosaStyle.Font.Bold = False
            rosaStyle.Interior.Color = "#EBF1DE"
            rosaStyle.Interior.Pattern = StyleInteriorPattern.Solid

            Dim rosaLiteStyle As WorksheetStyle = book.Styles.Add("RosaLiteStyle")
            rosaLiteStyle.Font.Bold = False
            rosaLiteStyle.Interior.Color = "#D8E4BC"
            rosaLiteStyle.Interior.Pattern = StyleInteriorPattern.Solid

            Dim greenStyle As WorksheetStyle = book.Styles.Add("GreenStyle")
            greenStyle.Font.Bold = False
            greenStyle.Interior.Color = "#FDE9D9"
            greenStyle.Interior.Pattern = StyleInteriorPattern.Solid

            Dim greenLiteStyle As WorksheetStyle = book.Styles.Add("GreenLiteStyle")
            greenLiteStyle.Font.Bold = False
            greenLiteStyle.Interior.Color = "#FCD5B4"
            greenLiteStyle.Interior.Pattern = StyleInteriorPattern.Solid

            Dim celesteStyle As WorksheetStyle = book.Styles.Add("CelesteStyle")
            celesteStyle.Font.Bold = False
            celesteStyle.Interior.Color = "#DCE6F1"
            celesteStyle.Interior.Pattern = StyleInteriorPattern.Solid

            Dim boldStyle As WorksheetStyle = book.Styles.Add("BoldStyle")
            boldStyle.Font.Bold = True
            boldStyle.Font.Size = 9



        Catch ex As Exception
            Throw New Exception(k_err_InitExcel, ex)
        End Try
    End Sub

  
    ''' <summary>
    ''' Save is tried once. On an IOException (file in use) it is tried once more if the user
    ''' chooses Retry, and a second IOException leaves through the outer handler. A failure from the
    ''' inner catch is wrapped twice, both times with k_err_InitExcel3. The file is opened only when
    ''' ApriDopoSalvataggio is True.
    ''' </summary>
    Public Sub SalvaFileExcel(ByRef book As Workbook, fullFileName As String, ApriDopoSalvataggio As Boolean)
        Try
            'salvataggio file Excel
            Try
                book.Save(fullFileName)
            Catch ex As IOException
                If MsgBox("File occupato. Chiudere il file e riprovare.", MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                    book.Save(fullFileName)
                End If
            Catch ex2 As Exception
                Throw New Exception(k_err_InitExcel3, ex2)
            End Try

            If ApriDopoSalvataggio Then
                'apro il file
                Process.Start(fullFileName)
            End If
        Catch ex As Exception
            Throw New Exception(k_err_InitExcel3, ex)
        End Try
    End Sub

    Private Sub CreaExcelDoloreCronico(ByRef estrazioneDolo As estrazioneDolore, exportPath As String)
        Dim book As New Workbook()

        ' The output name comes from the DoloreNomeFileAnonimo setting, with ".xls" appended here.
        ' The content is the XML spreadsheet that the library writes.
        Dim fullFileName As String = System.IO.Path.Combine(exportPath, My.Settings.DoloreNomeFileAnonimo + ".xls")
        Dim sheet As Worksheet = book.Worksheets.Add("EstrazioneDoloreGarrinix")

        Dim head1 As String
        Dim head2 As String

        ' Utility per settare lo style dei dati importati
        ' e per generare i default style
        AggiungiStyleDolore(book)
        'aggiungo l'intestazione

        Try
            ' Fixed widths apply to the first five columns only. Later columns keep the default
            ' width.
            sheet.Table.Columns.Add(New WorksheetColumn(16))
            sheet.Table.Columns.Add(New WorksheetColumn(105))
            sheet.Table.Columns.Add(New WorksheetColumn(55))
            sheet.Table.Columns.Add(New WorksheetColumn(98))
            sheet.Table.Columns.Add(New WorksheetColumn(30))

            'HEADER
            Dim header As String() = estrazioneDolo.getHeaderNominale()
            Dim row As WorksheetRow
            Dim c1, c2 As Integer
            Dim pz As String()

            ' The header row is added before any patient row, so it stays row 1. Its cell count
            ' comes from getHeaderNominale and does not depend on each patient's field count.
            row = sheet.Table.Rows.Add()

            For c1 = 0 To header.Length - 1
                row.Cells.Add(New WorksheetCell(header(c1), "HeaderStyle"))
            Next

            'DATI PAZIENTI
            For c1 = 0 To estrazioneDolo.pazienti.Count - 1
                row = sheet.Table.Rows.Add()
                ' Each patient row is that patient's CSV line split on its own SeparatoreCSV, one
                ' cell per field. A field that contains the separator would shift every later cell
                ' one column to the right.
                pz = Split(estrazioneDolo.pazienti(c1).rigaEstrazioneDolore.getCSVNominale(), estrazioneDolo.pazienti(c1).rigaEstrazioneDolore.SeparatoreCSV)

                For c2 = 0 To pz.Length - 1
                    'individuo style
                    Select Case c2
                        Case 1
                            head1 = "BoldStyle"
                            head2 = "BoldStyle"
                        Case Is < 6
                            head1 = "Default"
                            head2 = "Default"
                        Case 6 To 9
                            head1 = "CelesteStyle"
                            head2 = "CelesteStyle"
                        Case 10 To 33
                            head1 = "RosaStyle"
                            head2 = "RosaLiteStyle"
                        Case Is > 33
                            head1 = "GreenStyle"
                            head2 = "GreenLiteStyle"
                    End Select
                    ' Odd indexes take head1 and even indexes take head2, so from index 10 up the
                    ' columns alternate shades. For example, index 10 gets RosaLiteStyle, 11
                    ' RosaStyle, 34 GreenLiteStyle and 35 GreenStyle. Below 10 both names are
                    ' equal.
                    If c2 Mod 2 <> 0 Then
                        row.Cells.Add(New WorksheetCell(pz(c2), head1))
                    Else
                        row.Cells.Add(New WorksheetCell(pz(c2), head2))
                    End If
                Next
            Next

        Catch ex As Exception
            ' A failure while filling is rethrown before the save step, so no file is written.
            Throw New Exception(k_err_InitExcel2, ex)
        End Try

        'salvataggio file Excel
        Try
            Try
                book.Save(fullFileName)
            Catch ex As IOException
                ' Only one retry is offered. A second IOException escapes to the outer handler. On
                ' Cancel, nothing is saved and the file is not opened.
                If MsgBox("File occupato. Chiudere il file e riprovare.", MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                    book.Save(fullFileName)
                Else
                    Exit Sub
                End If
            Catch ex2 As Exception
                Throw New Exception(k_err_InitExcel3, ex2)
            End Try
            'apro il file
            Process.Start(fullFileName)
        Catch ex As Exception
            ' A failure from the inner catch arrives here already wrapped, and it is wrapped again
            ' with the same message.
            Throw New Exception(k_err_InitExcel3, ex)
        End Try
    End Sub
End Module
