' Stand-in for the Btrieve engine and its BtLib .NET wrapper: the data dictionary (DDF).
'
' The dictionary is the one file named *.ddf (any case) in the folder given to New Ddf (the
' first by name if there are several). It is plain text, one item per line, words separated by
' blanks; blank lines and lines starting with # are skipped:
'     table <name> [<data file>]              starts a table; the data file (relative to the
'                                             dictionary's folder) is the Record's first
'                                             DataFileName
'     field <name> <offset> <length> <type>   a field of the last table; offset counted from 0;
'                                             type string (or char: space padded on write, cut
'                                             at NUL and trimmed of trailing blanks on read),
'                                             integer (signed little-endian, 1, 2, 4 or 8 bytes)
'                                             or float (4 or 8 bytes)
'     index <name> <key number>               a named index of the last table (Record.Index)
' Example:
'     table esenz ESENZ.BTR
'     field codcli 0 4 integer
'     field codst1 4 2 integer
'     field datascst1 6 8 float
'     index Index__0 0
' Values are written as text: integer and float fields take a number (invariant or current
' culture) or a date (stored as its OLE Automation day count); empty text is 0.

Imports System.Globalization
Imports System.IO

''' <summary>The tables of a dictionary folder.</summary>
Public Class Ddf
    Implements IDisposable

    Private ReadOnly tables As New List(Of TableDef)

    Public Sub New(ByVal directory As String)
        Dim folder As String = Engine.Resolve(directory)
        Dim dictionary As String = Nothing
        If IO.Directory.Exists(folder) Then
            dictionary = IO.Directory.GetFiles(folder).Where(Function(f) f.EndsWith(".ddf", StringComparison.OrdinalIgnoreCase)).OrderBy(Function(f) f, StringComparer.Ordinal).FirstOrDefault()
        End If
        If dictionary Is Nothing Then
            Throw New Exception("DDF non trovato in " & directory, -1, StatusCode.FileNotFound)
        End If

        For Each line As String In File.ReadAllLines(dictionary, Engine.Latin1)
            Dim w As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If w.Length = 0 OrElse w(0).StartsWith("#") Then Continue For
            Dim ok As Boolean
            Select Case w(0).ToLowerInvariant()
                Case "table"
                    ok = w.Length <= 3 AndAlso w.Length >= 2
                    If ok Then tables.Add(New TableDef With {.Name = w(1), .DataFile = If(w.Length = 3, Path.Combine(folder, w(2)), "")})
                Case "field"
                    Dim fd As FieldDef = If(w.Length = 5 AndAlso tables.Count > 0, FieldDef.Parse(w), Nothing)
                    ok = fd IsNot Nothing
                    If ok Then tables.Last().Fields.Add(fd)
                Case "index"
                    Dim k As Integer
                    ok = w.Length = 3 AndAlso tables.Count > 0 AndAlso Integer.TryParse(w(2), k)
                    If ok Then tables.Last().Indexes(w(1)) = k
            End Select
            If Not ok Then Throw New Exception("DDF " & dictionary & ": riga non valida: " & line, -1, 0)
        Next
    End Sub

    Public ReadOnly Property TableCount As Integer
        Get
            Return tables.Count
        End Get
    End Property

    Public ReadOnly Property TableNames As String()
        Get
            Return tables.Select(Function(t) t.Name).ToArray()
        End Get
    End Property

    ''' <summary>A new, closed Record over the named table (name matched case-insensitively).</summary>
    Public Function GetRecord(ByVal name As String) As Record
        Dim table As TableDef = tables.FirstOrDefault(Function(t) String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase))
        If table Is Nothing Then Throw New Exception("Tabella non presente nel DDF: " & name, -1, 0)
        Return New Record(table)
    End Function

    ''' <summary>The dictionary is read whole by New, so only the table list is let go.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        tables.Clear()
    End Sub

End Class

Friend Class TableDef
    Public Name As String
    Public DataFile As String
    Public ReadOnly Fields As New List(Of FieldDef)
    Public ReadOnly Indexes As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The field of that name (case-insensitive), or Nothing.</summary>
    Public Function FindField(ByVal name As String) As FieldDef
        Return Fields.FirstOrDefault(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function Field(ByVal name As String) As FieldDef
        Dim f As FieldDef = FindField(name)
        If f Is Nothing Then Throw New Exception("Campo non presente nella tabella " & Me.Name & ": " & name, -1, 0)
        Return f
    End Function
End Class

''' <summary>A field of a record, read and written as text.</summary>
Friend Class FieldDef
    Public Name As String
    Public Offset As Integer
    Public Length As Integer
    Public Type As KeyType

    ''' <summary>From the words of a "field" line, or Nothing if they do not make a field.</summary>
    Public Shared Function Parse(ByVal w As String()) As FieldDef
        Dim f As New FieldDef With {.Name = w(1)}
        Dim type As String = w(4).ToLowerInvariant()
        If type = "char" Then type = "string"
        If Not Integer.TryParse(w(2), f.Offset) OrElse Not Integer.TryParse(w(3), f.Length) OrElse f.Offset < 0 OrElse f.Length <= 0 _
            OrElse IsNumeric(type) OrElse Not [Enum].TryParse(type, True, f.Type) _
            OrElse (f.Type = KeyType.Integer AndAlso Not {1, 2, 4, 8}.Contains(f.Length)) _
            OrElse (f.Type = KeyType.Float AndAlso f.Length <> 4 AndAlso f.Length <> 8) Then
            Return Nothing
        End If
        Return f
    End Function

    Public Function GetText(ByVal rec As Byte()) As String
        Select Case Type
            Case KeyType.Integer
                Return KeyComparer.ToInt64(rec, Offset, Length).ToString(CultureInfo.InvariantCulture)
            Case KeyType.Float
                If Length = 4 Then Return BitConverter.ToSingle(rec, Offset).ToString(CultureInfo.InvariantCulture)
                Return BitConverter.ToDouble(rec, Offset).ToString(CultureInfo.InvariantCulture)
            Case Else
                Dim s As String = Engine.Latin1.GetString(rec, Offset, Length)
                Dim nul As Integer = s.IndexOf(Chr(0))
                If nul >= 0 Then s = s.Substring(0, nul)
                Return s.TrimEnd(" "c)
        End Select
    End Function

    Public Sub SetText(ByVal rec As Byte(), ByVal value As Object)
        Dim bytes As Byte()
        Select Case Type
            Case KeyType.Integer
                bytes = BitConverter.GetBytes(CLng(ToNumber(value)))
            Case KeyType.Float
                bytes = If(Length = 4, BitConverter.GetBytes(CSng(ToNumber(value))), BitConverter.GetBytes(ToNumber(value)))
            Case Else
                ' Cut to the field, or padded with blanks.
                Dim text As Byte() = Engine.Latin1.GetBytes(If(Convert.ToString(value), ""))
                bytes = Enumerable.Repeat(CByte(32), Length).ToArray()
                Array.Copy(text, bytes, Math.Min(text.Length, Length))
        End Select
        Array.Copy(bytes, 0, rec, Offset, Length)
    End Sub

    Private Function ToNumber(ByVal value As Object) As Double
        If value Is Nothing Then Return 0
        If TypeOf value Is Date Then Return CDate(value).ToOADate()
        If Not TypeOf value Is String Then Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
        Dim text As String = CStr(value).Trim()
        Dim d As Double
        Dim dt As Date
        If text = "" Then Return 0
        If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        If Double.TryParse(text, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
        If Date.TryParse(text, dt) Then Return dt.ToOADate()
        Throw New Exception("Valore non valido per il campo " & Name & ": " & text, -1, 0)
    End Function
End Class
