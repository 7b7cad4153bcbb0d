' A stand-in for the Files.VersionResource / Files.StringFileInfo library that
' General.LeggiVersioneFileGarrinixExe uses to read a PE file's version resource.
' Only the members General calls: LoadFrom, FileVersion, the "StringFileInfo" item and
' StringFileInfo.Default.Strings (Key, StringValue). The reading is done by
' System.Diagnostics.FileVersionInfo, which parses the file's VS_VERSIONINFO resource.

''' <summary>
''' The version resource of one file: the fixed file version and its StringFileInfo strings.
''' </summary>
Public Class VersionResource

    Private info As FileVersionInfo
    Private stringhe As StringFileInfo

    Public Sub LoadFrom(ByVal filename As String)
        info = FileVersionInfo.GetVersionInfo(filename)
        stringhe = New StringFileInfo(info)
    End Sub

    ''' <summary>
    ''' The fixed file version (VS_FIXEDFILEINFO), "major.minor.build.private".
    ''' </summary>
    Public ReadOnly Property FileVersion As String
        Get
            Return String.Format("{0}.{1}.{2}.{3}", info.FileMajorPart, info.FileMinorPart, info.FileBuildPart, info.FilePrivatePart)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal key As String) As StringFileInfo
        Get
            If key <> "StringFileInfo" Then Throw New KeyNotFoundException(key)
            Return stringhe
        End Get
    End Property

End Class

''' <summary>
''' The StringFileInfo block: Default is its string table.
''' </summary>
Public Class StringFileInfo

    Public ReadOnly Property [Default] As StringTable

    Friend Sub New(ByVal info As FileVersionInfo)
        [Default] = New StringTable
        Dim valori As New List(Of KeyValuePair(Of String, String)) From {
            New KeyValuePair(Of String, String)("Comments", info.Comments),
            New KeyValuePair(Of String, String)("CompanyName", info.CompanyName),
            New KeyValuePair(Of String, String)("FileDescription", info.FileDescription),
            New KeyValuePair(Of String, String)("FileVersion", info.FileVersion),
            New KeyValuePair(Of String, String)("InternalName", info.InternalName),
            New KeyValuePair(Of String, String)("LegalCopyright", info.LegalCopyright),
            New KeyValuePair(Of String, String)("LegalTrademarks", info.LegalTrademarks),
            New KeyValuePair(Of String, String)("OriginalFilename", info.OriginalFilename),
            New KeyValuePair(Of String, String)("PrivateBuild", info.PrivateBuild),
            New KeyValuePair(Of String, String)("ProductName", info.ProductName),
            New KeyValuePair(Of String, String)("ProductVersion", info.ProductVersion),
            New KeyValuePair(Of String, String)("SpecialBuild", info.SpecialBuild)}
        For Each v In valori
            If Not String.IsNullOrEmpty(v.Value) Then [Default].Strings.Add(v.Key, New StringTableEntry(v.Key, v.Value))
        Next
    End Sub

End Class

Public Class StringTable
    Public ReadOnly Property Strings As New Dictionary(Of String, StringTableEntry)
End Class

Public Class StringTableEntry

    Public ReadOnly Property Key As String
    Public ReadOnly Property StringValue As String

    Friend Sub New(ByVal key As String, ByVal value As String)
        Me.Key = key
        StringValue = value
    End Sub

End Class
