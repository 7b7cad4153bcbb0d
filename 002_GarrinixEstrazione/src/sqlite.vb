Imports System.Reflection
Imports Microsoft.Data.Sqlite

Namespace Global.Garrinix.Sqlite

    ''' <summary>
    ''' Swap database in SQLite: each list of Btrieve records is copied into a table named after its
    ''' record type (Type_anagpaz gives anagpaz), one column per public field of the type.
    ''' </summary>
    Public Class sqlite

        Private m_pathDB As String
        Private m_nameDB As String
        ' The SQLite library in use has no encryption, so the password is kept but not applied.
        Private m_passDB As String
        Private m_connection As SqliteConnection

        Public Sub New(pathDB As String, nameDB As String, passDB As String)
            m_pathDB = pathDB
            m_nameDB = nameDB
            m_passDB = passDB
        End Sub

        ''' <summary>
        ''' Opens the database file pathDB\nameDB, creating the file when it is missing. False when
        ''' it cannot be opened (for example a folder that does not exist).
        ''' </summary>
        Public Function connectToDB() As Boolean
            Try
                If Not IO.Directory.Exists(m_pathDB) Then Return False
                If m_connection Is Nothing Then
                    Dim cs As New SqliteConnectionStringBuilder With {.DataSource = IO.Path.Combine(m_pathDB, m_nameDB)}
                    m_connection = New SqliteConnection(cs.ToString)
                End If
                If m_connection.State <> ConnectionState.Open Then m_connection.Open()
                Return True
            Catch ex As Exception
                m_connection = Nothing
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Drops and creates the table of T and fills it with the records of lista, in one
        ''' transaction. Char() fields become trimmed TEXT, whole numbers INTEGER, Double REAL.
        ''' </summary>
        Public Function CreateTable_SQLITE(Of T)(lista As IEnumerable(Of T)) As Boolean
            Dim campi() As FieldInfo = GetType(T).GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim tabella As String = GetType(T).Name
            If tabella.StartsWith("Type_") Then tabella = tabella.Substring(5)

            Using tr As SqliteTransaction = m_connection.BeginTransaction()
                Using cmd As SqliteCommand = m_connection.CreateCommand()
                    cmd.Transaction = tr
                    cmd.CommandText = "DROP TABLE IF EXISTS [" & tabella & "]"
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "CREATE TABLE [" & tabella & "] (" & String.Join(", ", campi.Select(Function(c) "[" & c.Name & "] " & TipoColonna(c.FieldType))) & ")"
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "INSERT INTO [" & tabella & "] VALUES (" & String.Join(", ", campi.Select(Function(c, i) "$p" & i)) & ")"
                    For i As Integer = 0 To campi.Length - 1
                        cmd.Parameters.Add(New SqliteParameter("$p" & i, Nothing))
                    Next
                    For Each riga As T In lista
                        For i As Integer = 0 To campi.Length - 1
                            cmd.Parameters(i).Value = ValoreColonna(campi(i).GetValue(riga))
                        Next
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                tr.Commit()
            End Using

            Return True
        End Function

        Private Function TipoColonna(tipo As Type) As String
            Select Case tipo
                Case GetType(Char()), GetType(String), GetType(Char)
                    Return "TEXT"
                Case GetType(Double), GetType(Single), GetType(Decimal)
                    Return "REAL"
                Case GetType(Byte())
                    Return "BLOB"
                Case Else
                    Return "INTEGER"
            End Select
        End Function

        Private Function ValoreColonna(valore As Object) As Object
            If valore Is Nothing Then Return DBNull.Value
            If TypeOf valore Is Char() Then Return New String(CType(valore, Char())).Replace(Chr(0), " ").Trim
            Return valore
        End Function

    End Class

End Namespace
