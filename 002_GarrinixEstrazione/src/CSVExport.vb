Imports System.IO
Imports System.Text
Imports System.Reflection

Public Class CSVExport


    ''' <summary>
    ''' The generic function that will take any List of T and export to CSV
    ''' </summary>
    ''' <typeparam name="T">Any object</typeparam>
    ''' <param name="list">List of objects</param>
    ''' <param name="filename">File name should you wish to keep the .csv extention please include it here</param>
    Public Shared Sub ExportCSV(Of T)(ByVal list As List(Of T), ByVal filename As String)

        Dim Csv As String = GetCsv(list)
        ' Encoding.UTF8 writes a byte-order mark, and an existing file is overwritten.
        File.WriteAllText(filename, Csv, Encoding.UTF8)
    End Sub


    '''<summary>
    ''' Creates a Csv
    ''' </summary>
    ''' <typeparam name="T">Takes an object</typeparam>
    ''' <param name="list">A list of objects</param>
    ''' <returns>Returns a string in CVS format</returns>
    Private Shared Function GetCsv(Of T)(ByVal list As List(Of T)) As String

        Dim Csv As New StringBuilder()

        'Get the properties for type T for the headers
        Dim propertyInfos As PropertyInfo() = GetType(T).GetProperties()
        ' Header names follow GetProperties order, which need not match declaration order; rows
        ' reuse the same array, so columns stay aligned.
        For i As Integer = 0 To propertyInfos.Length - 1
            Csv.Append(propertyInfos(i).Name)

            'append comma if its not the last item
            If i < propertyInfos.Length - 1 Then
                Csv.Append(",")

            End If

        Next
        Csv.AppendLine()

        'Now loop through the list
        For j As Integer = 0 To list.Count - 1
            ' An empty list yields only the header line; a Nothing element makes the property
            ' lookup below throw.
            Dim o As T = list(j)
            For k As Integer = 0 To propertyInfos.Length - 1
                Dim v = o.GetType.GetProperty(propertyInfos(k).Name).GetValue(o, Nothing)

                ' A Nothing value leaves the field empty, but the separator is still written,
                ' keeping the column count.
                If (Not v Is Nothing) Then
                    Dim p As String = v.ToString()
                    If p.Contains(",") OrElse p.Contains("""") Then
                        p = """" + p.Replace("""", """""") + """"
                    End If

                    If p.Contains(vbCr) Then
                        p = p.Replace(vbCr, " ")
                    End If

                    If p.Contains(vbLf) Then
                        p = p.Replace(vbLf, " ")
                    End If

                    Csv.Append(p)
                End If
                'append comma if it's not the last
                If k < propertyInfos.Length - 1 Then
                    Csv.Append(",")
                End If
            Next
            Csv.AppendLine()
        Next

        Return Csv.ToString()
    End Function

End Class
