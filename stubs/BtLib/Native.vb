' Stand-in for the Btrieve engine and its BtLib .NET wrapper (no Btrieve engine exists on this
' machine). Native.BtrCall runs the Btrieve operations 001 uses on record files of this
' stand-in's own format:
'
' Data file: one header line of Latin-1 text, "BTSTANDIN " followed by the Create buffer text
' (below) and a line feed (byte 10); then the records, each exactly the record length, back to
' back, in the order they were inserted. Every Insert, Update and Delete rewrites the file.
'
' Create buffer (data buffer of Operation.Create; the key buffer holds the path): ASCII text,
' items separated by ";": first the record length in bytes, then one item per key segment,
' "keyNumber:offset:length:type", with offset counted from 0 and type "string", "integer"
' (signed little-endian, length 1, 2, 4 or 8) or "float" (length 4 or 8). Segments with the same
' key number make one key, in the order given. Example: a 26-byte record with key 0 = the Int32
' at offset 0, and key 1 = the 14 characters at offset 4 followed by the Double at offset 18:
'     "26;0:0:4:integer;1:4:14:string;1:18:8:float"
' Keys may hold equal values (duplicates keep insertion order). Strings compare byte by byte with
' NUL counted as a space, so NUL- and space-padded values are equal.
'
' Statuses: 0; 3 position block not open; 4 GetEqual found no key; 6 key not defined; 8 Update,
' Delete or GetNext with no current record; 9 end of file; 12 file not found; 22 data buffer
' shorter than the record (the record is cut to it); 27/28 bad Create buffer (segment / record
' length); 30 not a file of this format.
'
' Owner names are accepted as given and not stored. The cursor of each open file is kept against
' the position block array itself (the same Byte array object from Open to Close).

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' The Btrieve call in the three forms 001 uses. The data length is written back: the record
''' length after a read (or the cut length with status 22).
''' </summary>
Public NotInheritable Class Native

    Private Sub New()
    End Sub

    Public Shared Function BtrCall(ByVal operation As Operation, ByVal posBlock As Byte(), ByVal data As Byte(), ByRef dataLength As Short,
                                   ByVal key As Byte(), ByVal keyLength As Short, ByVal keyNumber As Short) As Short
        Dim size As Integer = If(data Is Nothing, 0, Math.Min(Math.Max(CInt(dataLength), 0), data.Length))
        Return Engine.Run(operation, posBlock, New Buffer(data, size), dataLength, New Buffer(key, If(key Is Nothing, 0, key.Length)), keyNumber)
    End Function

    Public Shared Function BtrCall(ByVal operation As Operation, ByVal posBlock As Byte(), ByVal data As IntPtr, ByRef dataLength As Short,
                                   ByVal key As Byte(), ByVal keyLength As Short, ByVal keyNumber As Short) As Short
        Return Engine.Run(operation, posBlock, New Buffer(data, Math.Max(CInt(dataLength), 0)), dataLength, New Buffer(key, If(key Is Nothing, 0, key.Length)), keyNumber)
    End Function

    Public Shared Function BtrCall(ByVal operation As Operation, ByVal posBlock As Byte(), ByVal data As IntPtr, ByRef dataLength As Short,
                                   ByVal key As IntPtr, ByVal keyLength As Short, ByVal keyNumber As Short) As Short
        Return Engine.Run(operation, posBlock, New Buffer(data, Math.Max(CInt(dataLength), 0)), dataLength, New Buffer(key, Math.Max(CInt(keyLength), 0)), keyNumber)
    End Function

End Class

''' <summary>
''' A caller's buffer, managed or unmanaged, with the number of bytes it may be read or written.
''' Key buffers given as arrays count their whole array, since callers pass wrong key lengths.
''' </summary>
Friend Class Buffer
    Private ReadOnly bytes As Byte()
    Private ReadOnly ptr As IntPtr
    Public ReadOnly Size As Integer

    Public Sub New(ByVal bytes As Byte(), ByVal size As Integer)
        Me.bytes = bytes
        Me.Size = size
    End Sub

    Public Sub New(ByVal ptr As IntPtr, ByVal size As Integer)
        Me.ptr = ptr
        Me.Size = If(ptr = IntPtr.Zero, 0, size)
    End Sub

    ''' <summary>Up to count bytes from the start of the buffer (fewer if it is smaller).</summary>
    Public Function Read(ByVal count As Integer) As Byte()
        Dim n As Integer = Math.Min(count, Size)
        Dim result(n - 1) As Byte
        If bytes IsNot Nothing Then
            Array.Copy(bytes, result, n)
        ElseIf n > 0 Then
            Marshal.Copy(ptr, result, 0, n)
        End If
        Return result
    End Function

    Public Sub Write(ByVal source As Byte(), ByVal count As Integer)
        If bytes IsNot Nothing Then
            Array.Copy(source, bytes, count)
        ElseIf count > 0 Then
            Marshal.Copy(source, 0, ptr, count)
        End If
    End Sub

    ''' <summary>The buffer as text: cut at the first NUL and trimmed (paths, Create specs).</summary>
    Public Function Text() As String
        Dim s As String = Engine.Latin1.GetString(Read(Size))
        Dim nul As Integer = s.IndexOf(Chr(0))
        If nul >= 0 Then s = s.Substring(0, nul)
        Return s.Trim()
    End Function
End Class

Friend Enum KeyType
    [String] = 0
    [Integer] = 1
    Float = 2
End Enum

Friend Class Segment
    Public Offset As Integer
    Public Length As Integer
    Public Type As KeyType
End Class

''' <summary>The position block's state: its open file, key in use and current record.</summary>
Friend Class Cursor
    Public File As DataFile
    Public KeyNumber As Integer
    Public Current As Byte()
    Public Index As Integer
    ' True after a Get positioned the cursor: the next Get Next Extended starts at Current.
    Public Fresh As Boolean
End Class

''' <summary>
''' One data file in memory: its key definitions and records, shared by every position block
''' that has it open, and dropped when the last one closes it.
''' </summary>
Friend Class DataFile
    Private Const Magic As String = "BTSTANDIN "
    Public Path As String
    Public Spec As String
    Public RecordLength As Integer
    Public ReadOnly Keys As New Dictionary(Of Integer, List(Of Segment))
    Public ReadOnly Records As New List(Of Byte())
    Public Users As Integer
    Private ReadOnly orders As New Dictionary(Of Integer, List(Of Byte()))

    ''' <summary>Reads a Create buffer text; status 28 for a bad record length, 27 for a bad segment.</summary>
    Public Shared Function FromSpec(ByVal path As String, ByVal spec As String, ByRef status As Short) As DataFile
        Dim parts As String() = spec.Split(";"c)
        Dim f As New DataFile With {.Path = path, .Spec = spec}
        If Not Integer.TryParse(parts(0).Trim(), f.RecordLength) OrElse f.RecordLength <= 0 Then
            status = 28
            Return Nothing
        End If
        For Each part As String In parts.Skip(1)
            If part.Trim() = "" Then Continue For
            Dim p As String() = part.Split(":"c)
            Dim k, offset, length As Integer
            Dim type As KeyType
            If p.Length <> 4 OrElse Not Integer.TryParse(p(0).Trim(), k) OrElse Not Integer.TryParse(p(1).Trim(), offset) _
                OrElse Not Integer.TryParse(p(2).Trim(), length) OrElse Not [Enum].TryParse(p(3).Trim(), True, type) _
                OrElse IsNumeric(p(3)) OrElse offset < 0 OrElse length <= 0 OrElse offset + length > f.RecordLength _
                OrElse (type = KeyType.Integer AndAlso Not {1, 2, 4, 8}.Contains(length)) _
                OrElse (type = KeyType.Float AndAlso length <> 4 AndAlso length <> 8) Then
                status = 27
                Return Nothing
            End If
            If Not f.Keys.ContainsKey(k) Then f.Keys(k) = New List(Of Segment)
            f.Keys(k).Add(New Segment With {.Offset = offset, .Length = length, .Type = type})
        Next
        status = 0
        Return f
    End Function

    ''' <summary>Loads a file of this format, or Nothing when it is not one.</summary>
    Public Shared Function Load(ByVal path As String) As DataFile
        Dim all As Byte() = File.ReadAllBytes(path)
        Dim lf As Integer = Array.IndexOf(all, CByte(10))
        If lf < Magic.Length Then Return Nothing
        Dim header As String = Engine.Latin1.GetString(all, 0, lf)
        If Not header.StartsWith(Magic) Then Return Nothing
        Dim status As Short
        Dim f As DataFile = FromSpec(path, header.Substring(Magic.Length), status)
        If f Is Nothing OrElse (all.Length - lf - 1) Mod f.RecordLength <> 0 Then Return Nothing
        For start As Integer = lf + 1 To all.Length - 1 Step f.RecordLength
            Dim rec(f.RecordLength - 1) As Byte
            Array.Copy(all, start, rec, 0, f.RecordLength)
            f.Records.Add(rec)
        Next
        Return f
    End Function

    ''' <summary>Writes the whole file and forgets the cached key orders.</summary>
    Public Sub Save()
        orders.Clear()
        Using fs As New FileStream(Path, FileMode.Create, FileAccess.Write)
            Dim header As Byte() = Engine.Latin1.GetBytes(Magic & Spec & vbLf)
            fs.Write(header, 0, header.Length)
            For Each rec As Byte() In Records
                fs.Write(rec, 0, rec.Length)
            Next
        End Using
    End Sub

    Public Function KeyLength(ByVal k As Integer) As Integer
        Return Keys(k).Sum(Function(s) s.Length)
    End Function

    ''' <summary>The key's bytes taken out of a record, segment after segment.</summary>
    Public Function KeyOf(ByVal k As Integer, ByVal rec As Byte()) As Byte()
        Dim result(KeyLength(k) - 1) As Byte
        Dim at As Integer = 0
        For Each s As Segment In Keys(k)
            Array.Copy(rec, s.Offset, result, at, s.Length)
            at += s.Length
        Next
        Return result
    End Function

    ''' <summary>The records in the order of key k (equal keys in insertion order).</summary>
    Public Function Order(ByVal k As Integer) As List(Of Byte())
        If Not orders.ContainsKey(k) Then
            orders(k) = Records.OrderBy(Function(r) KeyOf(k, r), New KeyComparer(Keys(k))).ToList()
        End If
        Return orders(k)
    End Function
End Class

''' <summary>Compares two key values segment by segment, each by its type.</summary>
Friend Class KeyComparer
    Implements IComparer(Of Byte())

    Private ReadOnly segments As List(Of Segment)

    Public Sub New(ByVal segments As List(Of Segment))
        Me.segments = segments
    End Sub

    Public Function Compare(ByVal a As Byte(), ByVal b As Byte()) As Integer Implements IComparer(Of Byte()).Compare
        Dim at As Integer = 0
        For Each s As Segment In segments
            Dim c As Integer
            Select Case s.Type
                Case KeyType.Integer
                    c = ToInt64(a, at, s.Length).CompareTo(ToInt64(b, at, s.Length))
                Case KeyType.Float
                    If s.Length = 4 Then
                        c = BitConverter.ToSingle(a, at).CompareTo(BitConverter.ToSingle(b, at))
                    Else
                        c = BitConverter.ToDouble(a, at).CompareTo(BitConverter.ToDouble(b, at))
                    End If
                Case Else
                    For i As Integer = at To at + s.Length - 1
                        c = If(a(i) = 0, 32, CInt(a(i))).CompareTo(If(b(i) = 0, 32, CInt(b(i))))
                        If c <> 0 Then Exit For
                    Next
            End Select
            If c <> 0 Then Return c
            at += s.Length
        Next
        Return 0
    End Function

    ''' <summary>A signed little-endian integer of 1, 2, 4 or 8 bytes.</summary>
    Friend Shared Function ToInt64(ByVal b As Byte(), ByVal at As Integer, ByVal length As Integer) As Long
        Dim v As Long = 0
        For i As Integer = at + length - 1 To at Step -1
            v = (v << 8) Or b(i)
        Next
        Dim shift As Integer = 64 - 8 * length
        Return If(shift = 0, v, (v << shift) >> shift)
    End Function
End Class

''' <summary>
''' The engine: open files, the cursor of each position block, and the operations.
''' </summary>
Friend NotInheritable Class Engine

    Friend Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    Private Shared ReadOnly Gate As New Object
    Private Shared ReadOnly Cursors As New Dictionary(Of Byte(), Cursor)
    Private Shared ReadOnly Files As New Dictionary(Of String, DataFile)

    Friend Shared Function Run(ByVal op As Operation, ByVal pos As Byte(), ByVal data As Buffer, ByRef dataLength As Short,
                               ByVal key As Buffer, ByVal keyNumber As Short) As Short
        SyncLock Gate
            If op = Operation.Create Then Return Create(data, key)
            If pos Is Nothing Then Return StatusCode.FileNotOpen
            If op = Operation.Open Then Return Open(pos, key)

            Dim c As Cursor = Nothing
            If Not Cursors.TryGetValue(pos, c) Then Return StatusCode.FileNotOpen
            Dim f As DataFile = c.File
            Select Case op
                Case Operation.Close
                    Release(pos, c)
                    Return StatusCode.Success

                Case Operation.Insert, Operation.Update
                    Dim rec As Byte() = data.Read(f.RecordLength)
                    If rec.Length < f.RecordLength Then Return StatusCode.DataBufferLengthOverrun
                    If op = Operation.Insert Then
                        f.Records.Add(rec)
                        c.Current = rec
                        If f.Keys.ContainsKey(keyNumber) Then c.KeyNumber = keyNumber
                    Else
                        If c.Current Is Nothing Then Return StatusCode.InvalidPositioning
                        ' Copied into the same array, so the cursors on it keep their place.
                        Array.Copy(rec, c.Current, f.RecordLength)
                    End If
                    f.Save()
                    Return StatusCode.Success

                Case Operation.Delete
                    If c.Current Is Nothing Then Return StatusCode.InvalidPositioning
                    f.Records.Remove(c.Current)
                    c.Current = Nothing
                    f.Save()
                    Return StatusCode.Success

                Case Operation.GetFirst, Operation.GetNext, Operation.GetEqual, Operation.GetGreaterOrEqual
                    If Not f.Keys.ContainsKey(keyNumber) Then Return StatusCode.InvalidKeyNumber
                    Dim order As List(Of Byte()) = f.Order(keyNumber)
                    Dim found As Integer = -1
                    Select Case op
                        Case Operation.GetFirst
                            found = 0
                        Case Operation.GetNext
                            Dim i As Integer = IndexOf(c, order)
                            If i < 0 Then Return StatusCode.InvalidPositioning
                            found = i + 1
                        Case Else
                            ' Only the key's own length of the key buffer counts; a shorter
                            ' buffer is filled out with NULs.
                            Dim wanted As Byte() = key.Read(f.KeyLength(keyNumber))
                            ReDim Preserve wanted(f.KeyLength(keyNumber) - 1)
                            Dim comparer As New KeyComparer(f.Keys(keyNumber))
                            found = order.FindIndex(Function(r) comparer.Compare(f.KeyOf(keyNumber, r), wanted) >= 0)
                            If op = Operation.GetEqual AndAlso (found < 0 OrElse comparer.Compare(f.KeyOf(keyNumber, order(found)), wanted) <> 0) Then
                                Return StatusCode.KeyValueNotFound
                            End If
                            If found < 0 Then found = order.Count
                    End Select
                    If found >= order.Count Then Return StatusCode.EndOfFile
                    c.Current = order(found)
                    c.Index = found
                    c.KeyNumber = keyNumber
                    c.Fresh = True
                    ' The record is cut to the caller's buffer when that is shorter (status 22).
                    Dim n As Integer = Math.Min(f.RecordLength, data.Size)
                    data.Write(c.Current, n)
                    dataLength = CShort(n)
                    Return If(n < f.RecordLength, StatusCode.DataBufferLengthOverrun, StatusCode.Success)

                Case Else
                    Return StatusCode.InvalidOperation
            End Select
        End SyncLock
    End Function

    Private Shared Function Create(ByVal data As Buffer, ByVal key As Buffer) As Short
        Dim status As Short
        Dim f As DataFile = DataFile.FromSpec(Resolve(key.Text()), data.Text(), status)
        If f IsNot Nothing Then f.Save()
        Return status
    End Function

    Private Shared Function Open(ByVal pos As Byte(), ByVal key As Buffer) As Short
        Dim previous As Cursor = Nothing
        If Cursors.TryGetValue(pos, previous) Then Release(pos, previous)
        Dim path As String = Resolve(key.Text())
        If Not File.Exists(path) Then Return StatusCode.FileNotFound
        Dim f As DataFile = Nothing
        If Not Files.TryGetValue(path, f) Then
            f = DataFile.Load(path)
            If f Is Nothing Then Return StatusCode.NotABtrieveFile
            Files(path) = f
        End If
        f.Users += 1
        Cursors(pos) = New Cursor With {.File = f}
        Return StatusCode.Success
    End Function

    ''' <summary>Closes the position block; the file leaves memory with its last user.</summary>
    Private Shared Sub Release(ByVal pos As Byte(), ByVal c As Cursor)
        Cursors.Remove(pos)
        c.File.Users -= 1
        If c.File.Users = 0 Then Files.Remove(c.File.Path)
    End Sub

    ''' <summary>Where the cursor's current record stands in the given order, or -1.</summary>
    Private Shared Function IndexOf(ByVal c As Cursor, ByVal order As List(Of Byte())) As Integer
        If c.Current Is Nothing Then Return -1
        If c.Index < order.Count AndAlso order(c.Index) Is c.Current Then Return c.Index
        Return order.IndexOf(c.Current)
    End Function

    ''' <summary>
    ''' Get Next Extended for the record layer: up to max records in the order of the key in use,
    ''' starting at the current record when a Get has just positioned the cursor, else after the
    ''' last one returned. Status 9 when the end of the file was reached.
    ''' </summary>
    Friend Shared Function NextExtended(ByVal pos As Byte(), ByVal max As Integer, ByVal result As List(Of Byte())) As Short
        SyncLock Gate
            Dim c As Cursor = Nothing
            If Not Cursors.TryGetValue(pos, c) Then Return StatusCode.FileNotOpen
            Dim order As List(Of Byte()) = c.File.Order(c.KeyNumber)
            Dim i As Integer = IndexOf(c, order)
            If i < 0 Then Return StatusCode.InvalidPositioning
            If Not c.Fresh Then i += 1
            While result.Count < max AndAlso i < order.Count
                result.Add(order(i))
                c.Current = order(i)
                c.Index = i
                i += 1
            End While
            c.Fresh = False
            Return If(i >= order.Count, StatusCode.EndOfFile, StatusCode.Success)
        End SyncLock
    End Function

    ''' <summary>The record length of the file open on the position block (0 if none).</summary>
    Friend Shared Function RecordLength(ByVal pos As Byte()) As Integer
        SyncLock Gate
            Dim c As Cursor = Nothing
            Return If(Cursors.TryGetValue(pos, c), c.File.RecordLength, 0)
        End SyncLock
    End Function

    ''' <summary>Key k's bytes out of a record of the file open on the position block.</summary>
    Friend Shared Function KeyFromRecord(ByVal pos As Byte(), ByVal k As Integer, ByVal rec As Byte()) As Byte()
        SyncLock Gate
            Dim c As Cursor = Nothing
            If Not Cursors.TryGetValue(pos, c) OrElse Not c.File.Keys.ContainsKey(k) Then Return New Byte() {}
            Return c.File.KeyOf(k, rec)
        End SyncLock
    End Function

    ''' <summary>
    ''' A caller's path made usable here: backslashes become the system separator and each part
    ''' is matched case-insensitively in its folder (callers upper-case names).
    ''' </summary>
    Friend Shared Function Resolve(ByVal path As String) As String
        If IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Dim full As String = IO.Path.GetFullPath(path)
        Dim parent As String = IO.Path.GetDirectoryName(full)
        If parent Is Nothing Then Return full
        parent = Resolve(parent)
        Dim name As String = IO.Path.GetFileName(full)
        If Directory.Exists(parent) Then
            Dim entries As String() = Directory.GetFileSystemEntries(parent)
            Dim same As String = entries.FirstOrDefault(Function(e) IO.Path.GetFileName(e) = name)
            If same Is Nothing Then same = entries.FirstOrDefault(Function(e) String.Equals(IO.Path.GetFileName(e), name, StringComparison.OrdinalIgnoreCase))
            If same IsNot Nothing Then Return same
        End If
        Return IO.Path.Combine(parent, name)
    End Function

End Class
