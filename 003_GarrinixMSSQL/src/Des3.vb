Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Encrypts and decrypts text with Triple DES. Every call uses the same shared key and IV fields,
''' so only DecryptText can read what EncryptText writes. EncryptText turns the string into UTF-8
''' bytes, encrypts them and returns Base64, and DecryptText reverses those steps. Both methods show
''' any exception in a message box and return an empty string instead of throwing.
''' </summary>
Public Class Des3
    Private Shared k As Byte() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
    Private Shared iv As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}

    Public Shared Function EncryptText(ByVal Data As String) As String
        Try
            Dim ms As MemoryStream = New MemoryStream()
            Dim cs As CryptoStream = New CryptoStream(ms, New TripleDESCryptoServiceProvider().CreateEncryptor(k, iv), CryptoStreamMode.Write)
            Dim strBytes As Byte() = New System.Text.UTF8Encoding().GetBytes(Data)
            cs.Write(strBytes, 0, strBytes.Length)
            ' FlushFinalBlock writes the padded last block, so it must run before the buffer is
            ' copied out of the memory stream.
            cs.FlushFinalBlock()
            Dim buff As Byte() = ms.ToArray()
            cs.Close()
            ms.Close()
            Return Convert.ToBase64String(buff)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return ""
        End Try
    End Function
    Public Shared Function DecryptText(ByVal StrIn As String) As String
        Try
            Dim strBytes As Byte() = Convert.FromBase64String(StrIn)
            Dim ms As MemoryStream = New MemoryStream(strBytes)
            Dim cs As CryptoStream = New CryptoStream(ms, New TripleDESCryptoServiceProvider().CreateDecryptor(k, iv), CryptoStreamMode.Read)
            ' The buffer is sized to the ciphertext, which with padding is longer than the
            ' plaintext, so its unused tail stays zero.
            Dim arrin As Byte() = New Byte(strBytes.Length - 1) {}
            cs.Read(arrin, 0, arrin.Length)
            Dim str As String = New System.Text.UTF8Encoding().GetString(arrin)
            Dim j() As Char = str.ToCharArray
            Dim chararray(0) As Char
            ' Keeps each non-zero character and drops that zero tail; chararray always has one
            ' spare slot at its end, which the ReDim after the loop removes.
            For i As Integer = 0 To j.Length - 1
                If Not Asc(j(i)) = 0 Then
                    ReDim Preserve chararray(chararray.Length)
                    chararray(chararray.Length - 2) = j(i)
                End If
            Next
            ReDim Preserve chararray(chararray.Length - 2)
            Dim es As String = Convert.ToString(New String(chararray))
            Return es
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return ""
        End Try
    End Function
End Class
