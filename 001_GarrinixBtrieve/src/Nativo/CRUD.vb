' Reads and writes Btrieve files directly through Native.BtrCall. Every public method runs the
' same sequence on a position block that exists only for that call: open the file, do one read,
' scan, update, insert or delete, then close it. The file path comes from CercaNomeFile, from a
' per-method extension lookup, or from a fixed name. The key string from GETKEYPSWD and the path
' are ASCII-encoded before Open. Records move between managed structures and native memory through
' Marshal.StructureToPtr and PtrToStructure over AllocCoTaskMem blocks. Every public method
' catches its own exceptions and reports them as False plus a message in errore.
Imports BtLib

Namespace Nativo
''' <summary>
''' The class has only shared functions and no fields, so calls share no state; each public method
''' opens its own handle and closes it again before returning True.
''' </summary>
Public Class CRUD

#Region "Private"
    ''' <summary>
    ''' Returns the first existing path among five candidates, tried in the order BTR, TB plus
    ''' codiceRegione, TAB, STO, INI. Only the name and extension are upper-cased; the directory
    ''' part is kept exactly as given. For nomeFile "abc" and codiceRegione "27" it checks ABC.BTR,
    ''' then ABC.TB27, then ABC.TAB, ABC.STO and ABC.INI, in that order.
    ''' </summary>
    Private Shared Function CercaNomeFile(ByVal nomeFile As String, ByVal directoryArchiviTabelle As String, ByVal codiceRegione As String) As String

        Dim filePath As String

        ' The parentheses make ToUpper apply only to the name plus extension, so a directory such
        ' as "c:\dati" keeps its case while the file part becomes upper case.
        filePath = directoryArchiviTabelle & "\" & (nomeFile & ".BTR").ToUpper
        If Not (System.IO.File.Exists(filePath)) Then
            ' codiceRegione is appended directly after TB and upper-cased with the name, so a
            ' region "7a" produces the extension .TB7A.
            filePath = directoryArchiviTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryArchiviTabelle & "\" & (nomeFile & ".TAB").ToUpper
                If Not (System.IO.File.Exists(filePath)) Then
                    filePath = directoryArchiviTabelle & "\" & (nomeFile & ".STO").ToUpper
                    If Not (System.IO.File.Exists(filePath)) Then
                        filePath = directoryArchiviTabelle & "\" & (nomeFile & ".INI").ToUpper
                        If Not (System.IO.File.Exists(filePath)) Then
                            ' The exception is not caught here. It reaches the Try block of
                            ' whichever public method called, and that method adds its own prefix
                            ' to the message before returning False.
                            Throw New Exception("Errore: " & nomeFile & " BTR o TAB o TBx o STO o INI non trovata")
                        End If
                    End If
                End If
            End If
        End If
        Return filePath

    End Function
#End Region

#Region "Query"
    ''' <summary>
    ''' Legge con con le API del BTRIEVE SENZA passaggio ai SERVIZI del PSL: QUERY ma solo 1-2-5(dispense a tutti i Type_certif nel codcli) o 9-6 (fatture+ricette+certif).
    ''' Se il file non è in formato .TB27 non lancia errore ma cerca anche .TAB - per usare questo controllo vuol dire che i servizi passano attraverso questo modulo
    ''' Ricorda inserisci con InsertNativo le tabelle senza file
    ''' </summary>
    Public Shared Function QueryNativo(Of T As {Class, New})(ByVal directoryDDF As String, _
                                                            ByVal directoryArchiviTabelle As String, _
                                                            ByVal codiceRegione As String, _
                                                            ByRef lista As List(Of T), _
                                                            ByRef errore As String) As Boolean
        ' Reads every record of the file mapped to T, in key-0 order, into a new list. T must be a
        ' class with a parameterless constructor because PtrToStructure(IntPtr, Object) fills an
        ' instance that already exists, and each record needs its own instance. On success errore
        ' holds the record count as text; on failure it holds the method name, T's name and the
        ' message.
        Try


            Dim nomeFile As String, passwordFile As String = ""
            ' nomeFile gets no other value before CercaNomeFile uses it, so this call must set
            ' nomeFile and passwordFile through its arguments from the type T.
            NomefileEPasswordESQLdatabaseDaType(Of T)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            ' VB array bounds are inclusive, so posBlock(128) is 129 bytes. The same block goes to
            ' every BtrCall from Open to Close, and it is what ties the GetFirst, GetNext and
            ' Close calls to this open file.
            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            ' keyBuffer starts as a one-byte array and is replaced here by the encoded GETKEYPSWD
            ' string. KeyBufferLength is recomputed from it, so Open receives the exact byte
            ' count.
            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            ' ASCII.GetBytes turns any non-ASCII character of the returned path into '?', one byte
            ' per character, so FileNameLen always equals the character count of the path.
            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            ' Open receives the key bytes in the data-buffer slot and the path in the key slot. A
            ' nonzero status throws before any unmanaged memory is allocated.
            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New T
            ' 32767 is the largest value a Short can hold, the type of dataBufferLength, so every
            ' read is offered the whole block regardless of the size of T.
            dataBufferLength = 32767
            Dim dataPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            ' A default T is written into the new block first, so any part of the structure that
            ' the engine does not overwrite reads back with the defaults of a new T.
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

            keyNumber = 0
            ' GetFirst on key 0 fills dataPtr with the first record in key order. keyNumber, which
            ' is 0, is passed both in the key-length slot and as the key number.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dataPtr, dataBufferLength, dataBuffer, keyNumber, keyNumber)
            ' Status 9 is accepted as well as 0. The loop below runs only while the status is 0,
            ' so a 9 from GetFirst gives an empty list, a True result and errore "0".
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The list is created only after the first read has succeeded or returned 9, so a
            ' failure on Open or GetFirst leaves the caller's lista as it was. A failure inside
            ' the loop leaves the records added up to that point.
            lista = New List(Of T)
            Do While StatusCode = 0

                ' PtrToStructure copies the native record into the instance held in dato, and the
                ' list keeps that same instance. A new T is therefore created before the next
                ' read, so earlier list entries are not overwritten.
                System.Runtime.InteropServices.Marshal.PtrToStructure(dataPtr, dato)
                lista.Add(dato)

                '************************************************************************
                'istruzione necessaria altrimenti il buffer non pulito
                'viene riempito e ai record successivi sovrascrive campi non presenti 
                'nell'ultimo record
                '************************************************************************
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

                dato = New T
                dataBufferLength = 32767
                ' Each record gets a freshly allocated 32767-byte block primed with a new default
                ' T, so the next read starts from defaults rather than from the previous record's
                ' bytes.
                dataPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

                ' GetNext continues along key 0 from the position held in posBlock. A 9 ends the
                ' loop through the Do While test, and any other nonzero status throws.
                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dataPtr, dataBufferLength, dataBuffer, keyNumber, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' This frees the block allocated for the read that ended the loop. On the success path
            ' each block allocated above is freed once: one by each loop pass and the last one
            ' here.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

            ' Close uses the same posBlock. If Close fails the method returns False and errore
            ' gets the Close error, even though lista already holds every record.
            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            ' errore carries the count on success. For example, a file with three records sets it
            ' to "3".
            errore = lista.Count.ToString
            Return True
        Catch ex As Exception
            ' For a type named Type_X the text reads "QueryNativo: Type_X: " followed by the
            ' message, so the caller can see which table failed.
            errore = "QueryNativo: " & GetType(T).Name & ": " & ex.Message
            Return False
        End Try

    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Inserisce con le API del BTRIEVE SENZA passaggio ai SERVIZI del PSL: INSERT quando i servizi non passano attraverso questo modulo
    ''' </summary>
    Public Shared Function InsertNativo(Of T)(ByVal directoryDDF As String, _
                                              ByVal directoryArchiviTabelle As String, _
                                              ByVal codiceRegione As String, _
                                              ByRef dato As T, _
                                              ByRef errore As String) As Boolean
        ' Inserts one record of type T into its file using key number 0. T has no Class
        ' constraint, so dato may be a value type, for which the Nothing test below is always
        ' false. The buffer size is the marshalled size of the instance, not 32767, so the
        ' structure layout of T decides how many bytes are sent.
        Try

            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of T)(nomeFile, passwordFile)
            ' The file is found through CercaNomeFile like the queries, so an insert can land in a
            ' BTR, TB, TAB, STO or INI file, whichever exists first.
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            ' Open runs before dato is checked, so a missing file or a failed Open is reported
            ' ahead of an empty dato.
            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            ' A Nothing dato throws after Open has succeeded; the Catch turns it into
            ' "InsertNativo" plus the type name and "Errore: Dato vuoto".
            If dato Is Nothing Then
                Throw New Exception("Errore: Dato vuoto")
            Else
                ' Marshal.SizeOf of the instance fixes dataBufferLength, and StructureToPtr then
                ' writes exactly that many bytes into the block that Insert reads.
                dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
                Dim dataPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

                keyNumber = 0
                ' Insert uses the same posBlock and key number 0. On a nonzero status the block is
                ' freed and the file closed before the throw. The status of that Close is ignored,
                ' so the error reported is the Insert status.
                StatusCode = Native.BtrCall(Operation.Insert, posBlock, dataPtr, dataBufferLength, dataBuffer, keyNumber, keyNumber)
                If StatusCode <> 0 Then
                    System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)
                    Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If

                ' The block is freed before Close on the success path.
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

                ' If this Close fails the method returns False, although the record has already
                ' been inserted.
                StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                If StatusCode <> 0 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            End If
            Return True
        Catch ex As Exception
            ' This prefix has no colon after the method name, unlike the query prefixes, e.g.
            ' "InsertNativo Type_X: ...".
            errore = "InsertNativo " & GetType(T).Name & ": " & ex.Message
            Return False
        End Try

    End Function
#End Region

#Region "Query with limit"
    ''' <summary>
    ''' Legge con con le API del BTRIEVE SENZA passaggio ai SERVIZI del PSL: QUERY ma solo 1-2-5(dispense a tutti i Type_certif nel codcli) o 9-6 (fatture+ricette+certif) considerando in una lista solo i record [valoreInizio,valoreFine]
    ''' Ricorda inserisci con InsertNativo le tabelle senza file
    ''' </summary>
    Public Shared Function QueryNativo_withLimit(Of T As {Class, New})(ByVal directoryDDF As String, _
                                                                      ByVal directoryArchiviTabelle As String, _
                                                                ByVal codiceRegione As String, _
                                                                ByVal idxInizio As Integer, _
                                                                ByVal idxFine As Integer, _
                                                                ByRef lista As List(Of T), _
                                                                ByRef errore As String) As Boolean
        ' Scans the file exactly like QueryNativo, but keeps only records whose zero-based
        ' position in key-0 order lies between idxInizio and idxFine inclusive. With idxInizio 2
        ' and idxFine 4, the third, fourth and fifth records are kept. With idxInizio greater than
        ' idxFine nothing is kept. The scan always runs to the end of the file, whatever the
        ' range.
        Try

            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of T)(nomeFile, passwordFile)

            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim idxLoop As Integer
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New T
            dataBufferLength = 32767
            Dim dataPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)
            keyNumber = 0
            ' The first read is the same GetFirst on key 0 as in QueryNativo, with 9 accepted for
            ' an empty file.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dataPtr, dataBufferLength, dataBuffer, keyNumber, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            lista = New List(Of T)
            ' idxLoop counts every record read, kept or not. It is incremented after each GetNext,
            ' so it always equals the position of the record that is currently in dataPtr.
            idxLoop = 0
            Do While StatusCode = 0
                ' Both bounds are tested with inclusive comparisons, so idxInizio equal to idxFine
                ' keeps exactly one record when the file has that many.
                If idxLoop >= idxInizio Then
                    If idxLoop <= idxFine Then

                        System.Runtime.InteropServices.Marshal.PtrToStructure(dataPtr, dato)
                        ' As in QueryNativo, the list keeps the instance filled by PtrToStructure,
                        ' so dato is replaced right after the record is added.
                        lista.Add(dato)

                        '************************************************************************
                        'istruzione necessaria altrimenti il buffer non pulito
                        'viene riempito e ai record successivi sovrascrive campi non presenti 
                        'nell'ultimo record
                        '************************************************************************
                        System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

                        dato = New T
                        dataBufferLength = 32767
                        dataPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                        ' Only a kept record gets a new block. A skipped record leaves the current
                        ' block in place, and the next GetNext reads into it.
                        System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

                    End If
                End If
                ' GetNext runs for every record, kept or skipped, so the cost grows with the file
                ' size and not with the size of the range.
                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dataPtr, dataBufferLength, dataBuffer, keyNumber, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
                ' Placing the increment after GetNext keeps idxLoop aligned with the record just
                ' read. On the pass that reads the last record, idxLoop becomes its position
                ' before the next test.
                idxLoop += 1
            Loop

            ' Only the current block needs freeing here, because blocks were replaced only in the
            ' kept branch, and each replacement freed the previous block.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            ' The count covers kept records only. A ten-record file with range 2 to 4 gives "3",
            ' and a range starting beyond the last record gives "0".
            errore = lista.Count.ToString
            Return True
        Catch ex As Exception
            ' The prefix is the same text as QueryNativo's, so the message alone does not tell
            ' which of the two queries failed.
            errore = "QueryNativo: " & GetType(T).Name & ": " & ex.Message
            Return False
        End Try

    End Function
#End Region

    Public Shared Function QueryTSFBDF01WhereAtcNomecommNativo(ByVal directoryDDF As String, _
                                                               ByVal directoryBDF As String, _
                                                               ByVal atc As String, _
                                                               ByVal nomecomm As String, _
                                                               ByRef lista As List(Of Type_tsfbdf01), _
                                                               ByRef errore As String) As Boolean

        ' Returns the records of TSFBDF01.TAB whose atc equals the given atc. The walk runs along
        ' key 8, starting at the first key entry at or after the pair built from atc and nomecomm,
        ' and stops at the first record whose atc differs. The file name is fixed and the path is
        ' built from directoryBDF, so CercaNomeFile and its other extensions are not used.
        Try

            Dim nomeFile As String

            nomeFile = "tsfbdf01"
            ' Only the name part is upper-cased, giving TSFBDF01.TAB. A missing file throws with
            ' the full path in the message.
            Dim filePath As String = directoryBDF & "\" & (nomeFile & ".TAB").ToUpper
            If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("ERRORE: " & filePath & " non trovata") : End If

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            ' GETKEYPSWD gets a literal argument here, not a password looked up for the type as in
            ' the generic methods.
            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(""))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim chiave As New Type_tsfbdf01.chiave8
            ' Both key arrays are first filled from space strings, so any position that
            ' CharsFromString leaves untouched holds a space rather than the Char default.
            chiave.nomecomm = "                                                  ".ToCharArray
            chiave.atc = "       ".ToCharArray
            CharsFromString(chiave.atc, atc)
            ' atc and nomecomm are copied into the space-filled arrays before the key is
            ' marshalled. That order matters, because StructureToPtr takes a snapshot of chiave at
            ' the moment it is called.
            CharsFromString(chiave.nomecomm, nomecomm)

            Dim keyLength As Short
            Dim keyPtr As IntPtr
            ' The key gets its own unmanaged block sized by SizeOf(chiave). keyLength carries that
            ' size to GetGreaterOrEqual, and keyPtr stays allocated until the walk ends.
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(chiave)
            keyPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(chiave, keyPtr, True)

            ' Key number 8 selects the index searched, and it stays in keyNumber for every
            ' GetNext. The record buffer is sized by SizeOf(Type_tsfbdf01) instead of 32767.
            keyNumber = 8
            Dim dato As New Type_tsfbdf01
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim dataPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

            ' GetGreaterOrEqual returns the first record whose key-8 value is not less than the
            ' marshalled key. A 9 means no entry at or after it, which gives an empty list and a
            ' True result.
            StatusCode = Native.BtrCall(Operation.GetGreaterOrEqual, posBlock, dataPtr, dataBufferLength, keyPtr, keyLength, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            lista = New List(Of Type_tsfbdf01)
            ' The list is created only after the seek has succeeded or returned 9; an Open or seek
            ' failure leaves lista as the caller passed it.
            Do While StatusCode = 0

                System.Runtime.InteropServices.Marshal.PtrToStructure(dataPtr, dato)
                ' The loop ends at the first record whose atc differs from the argument. If the
                ' seek lands on a different atc, the list stays empty even though the status was
                ' 0.
                If StringFromChars(dato.atc) <> atc Then
                    Exit Do
                End If
                lista.Add(dato)

                '************************************************************************
                'istruzione necessaria altrimenti il buffer non pulito
                'viene riempito e ai record successivi sovrascrive campi non presenti 
                'nell'ultimo record
                '************************************************************************
                dato = New Type_tsfbdf01
                ' The same block is reused for the whole walk. Writing a new default Type_tsfbdf01
                ' over it resets the bytes before GetNext, and the list keeps the previous
                ' instance untouched.
                System.Runtime.InteropServices.Marshal.StructureToPtr(dato, dataPtr, True)

                ' GetNext gets dataBuffer and keyLength in the key slots and continues along key 8
                ' from the position in posBlock. A 9 ends the walk.
                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dataPtr, dataBufferLength, dataBuffer, keyLength, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' The record block and the key block are both freed before Close. On success errore is
            ' left exactly as the caller passed it.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, keyLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' Only the bare message is stored, without a method prefix.
            errore = ex.Message
            Return False
        End Try

    End Function


#Region "Update"
    Public Shared Function UpdateAnpatEsbuff(ByVal directoryDDF As String, _
                                             ByVal directoryArchiviTabelle As String, _
                                             ByVal codiceRegione As String, _
                                             ByVal record As Type_Anpat, _
                                             ByRef errore As String) As Boolean

        ' Reads the Type_Anpat record whose key-0 value matches record.cod, replaces only esBuff
        ' and data_Agg, and writes it back with Update. Every other field keeps its stored value
        ' because the record is read from the file first. The variable names do not match their
        ' roles: keyPtr is the record buffer, dataBuffer holds the key, and FileNameLen holds the
        ' key length.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Anpat)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Anpat
            ' The record block is sized by SizeOf(Type_Anpat) and primed with a default record,
            ' which GetEqual then overwrites with the stored one.
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.cod)
            ' The key is cod left-aligned in a seven-character field, so "AB" becomes "AB"
            ' followed by five spaces, seven bytes in all. A code longer than seven characters is
            ' not cut, and its key buffer is longer.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            ' GetEqual on key 0 loads the matching record into keyPtr and sets the position that
            ' Update needs. Any nonzero status, including no match, frees the block, closes the
            ' file and throws that status.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored record is copied into dato. Only the next two assignments change it, so
            ' the caller's other fields in record are never written.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.esBuff = record.esBuff
            ' data_Agg gets today's date at midnight as an OLE Automation number. The time of day
            ' is dropped, so two updates on the same day store the same value.
            dato.data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update rewrites the record at the position set by GetEqual, using the modified
            ' buffer. Status 9 is accepted as well as 0, and any other status throws.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The block is freed after a successful Update and before Close.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' The message is prefixed with the method name so callers can tell which of the
            ' similar updates failed.
            errore = "UpdateAnpatEsbuff: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function UpdateAnpatCodnaz(ByVal directoryDDF As String, _
                                             ByVal directoryArchiviTabelle As String, _
                                             ByVal codiceRegione As String, _
                                             ByVal record As Type_Anpat, _
                                             ByRef errore As String) As Boolean

        ' Uses the same file, key, seven-character padding and status handling as
        ' UpdateAnpatEsbuff, but copies codnaz instead of esBuff. The two methods differ only in
        ' that field and in the error prefix.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Anpat)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Anpat
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.cod)
            ' As in the esBuff update, cod is left-aligned to seven characters. GetEqual compares
            ' the padded text, so trailing spaces are part of the key.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            ' A miss frees the record block and closes the file before throwing. The status from
            ' that Close is not checked.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored Anpat record is read back first, so only codnaz and data_Agg differ from
            ' what the file held.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.codnaz = record.codnaz
            dato.data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update writes the whole buffer back at the GetEqual position.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' The message is prefixed with UpdateAnpatCodnaz.
            errore = "UpdateAnpatCodnaz: " & ex.Message
            Return False
        End Try

    End Function


    Public Shared Function UpdateDstEsbuff(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_DSt, _
                                           ByRef errore As String) As Boolean

        ' Performs a read-modify-write on the Type_DSt file located through CercaNomeFile. The
        ' record is found on key 0 by CoddSt, EsBuff and Data_Agg are replaced, and Update writes
        ' it back.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_DSt)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_DSt
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CoddSt)
            ' CoddSt is turned into a string and left-aligned to seven characters, so "1234"
            ' becomes "1234" followed by three spaces.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            ' GetEqual fills the block named keyPtr, which is the data buffer of this call; the
            ' padded CoddSt bytes go in the key slot.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Only EsBuff and Data_Agg are taken from the caller's record or the clock. All other
            ' fields come from the stored record.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.EsBuff = record.EsBuff
            dato.Data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update is accepted when it returns 0 or 9.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateDstEsbuff.
            errore = "UpdateDstEsbuff: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateDstCodnaz(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_DSt, _
                                           ByRef errore As String) As Boolean

        ' This is the counterpart of UpdateDstEsbuff: the lookup by CoddSt, the seven-character
        ' padding and the accepted statuses are the same, but CodNaz is copied instead of EsBuff.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_DSt)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_DSt
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CoddSt)
            ' The same seven-wide padding applies, so a CoddSt that has trailing spaces after
            ' StringFromChars keeps them inside the seven characters.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored DSt record is loaded so that every field except CodNaz and Data_Agg is
            ' preserved.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.CodNaz = record.CodNaz
            dato.Data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' The record is written back at the position found by GetEqual.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateDstCodnaz.
            errore = "UpdateDstCodnaz: " & ex.Message
            Return False
        End Try

    End Function


    Public Shared Function QueryEsLabWhereDexesNativo(ByVal directoryDDF As String, _
                                                    ByVal directoryTabelle As String, _
                                                    ByVal codiceRegione As String, _
                                                    ByVal Dexes As String, _
                                                    ByRef lista As List(Of Type_Eslab), _
                                                    ByRef errore As String) As Boolean
        ' Returns a list with the single eslab3 record whose key-1 value equals Dexes. The file is
        ' looked up only as TB plus region, then as TAB. A GetEqual miss throws, so a True result
        ' always comes with exactly one element in lista.
        Try
            Dim nomeFile As String
            nomeFile = "eslab3"
            ' The name eslab3 is fixed here instead of coming from the type lookup, and it is
            ' upper-cased together with the extension.
            Dim filePath As String = directoryTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryTabelle & "\" & (nomeFile & ".TAB").ToUpper
                If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("ERRORE: " & filePath & " non trovata") : End If
            End If

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            ' A literal argument is passed to GETKEYPSWD, as in the other fixed-name methods.
            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(""))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Eslab
            ' The record block is sized by SizeOf(Type_Eslab). The name keyPtr notwithstanding,
            ' GetEqual uses it as the data buffer.
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' value(128) is a 129-character array. CharsFromString copies Dexes into it, and the
            ' whole array is encoded, including slots still at the Char default, so the key buffer
            ' is always 129 bytes.
            Dim value(128) As Char
            CharsFromString(value, Dexes)
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(value)
            FileNameLen = CShort(dataBuffer.Length)
            ' Key number 1 makes GetEqual search by the Dexes key instead of the primary key.
            keyNumber = 1
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            ' Any nonzero status throws, including a missing key. lista is then left as the caller
            ' passed it, because it is created only after this check.
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            lista = New List(Of Type_Eslab)

            ' The matched record is copied into dato and added as the only element.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            lista.Add(dato)

            ' The record block is freed before Close. On success errore is left as the caller
            ' passed it.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' Only the bare message is stored, without a prefix.
            errore = ex.Message
            Return False
        End Try

    End Function
    Public Shared Function QueryEsLabWhereCodesNativo(ByVal directoryDDF As String, _
                                            ByVal directoryTabelle As String, _
                                            ByVal codiceRegione As String, _
                                            ByVal Codes As String, _
                                            ByRef lista As List(Of Type_Eslab), _
                                            ByRef errore As String) As Boolean
        ' Works like the Dexes lookup, but searches key 0 with Codes. The two methods differ only
        ' in the key number and the value searched.
        Try
            Dim nomeFile As String
            nomeFile = "eslab3"
            ' The lookup order is TB plus region, then TAB; BTR, STO and INI are not tried.
            Dim filePath As String = directoryTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryTabelle & "\" & (nomeFile & ".TAB").ToUpper
                If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("ERRORE: " & filePath & " non trovata") : End If
            End If


            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(""))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Eslab
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' As in the Dexes lookup, Codes is copied into a 129-character array, and all 129
            ' slots are encoded into the key buffer.
            Dim value(128) As Char
            CharsFromString(value, Codes)
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(value)
            FileNameLen = CShort(dataBuffer.Length)
            ' Key number 0 searches the primary key. A miss throws with lista untouched.
            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            lista = New List(Of Type_Eslab)

            ' The single matched record becomes the list's only element.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            lista.Add(dato)

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' Only the bare message is stored, without a prefix.
            errore = ex.Message
            Return False
        End Try

    End Function


    Public Shared Function UpdateEslabEsbuff(ByVal directoryDDF As String, _
                                             ByVal directoryArchiviTabelle As String, _
                                             ByVal codiceRegione As String, _
                                             ByVal record As Type_Eslab, _
                                             ByRef errore As String) As Boolean

        ' Looks up the eslab record by CodEs on key 0 and copies CodEsenz and Data_Agg from the
        ' caller; the name says Esbuff, but CodEsenz is the field that changes. The error prefix
        ' is UpdateEslabEsbuff.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Eslab)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Eslab
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' CodEs is left-aligned to seven characters, in the same way as the other code-keyed
            ' updates.
            Dim value As String = StringFromChars(record.CodEs)
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            ' GetEqual loads the stored record into the block and positions the file for the
            ' Update that follows.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored record is read first, so fields other than CodEsenz and Data_Agg keep the
            ' file's values.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.CodEsenz = record.CodEsenz
            dato.Data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Statuses 0 and 9 are accepted from Update.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            errore = "UpdateEslabEsbuff: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateEslabCodnaz(ByVal directoryDDF As String, _
                                             ByVal directoryArchiviTabelle As String, _
                                             ByVal codiceRegione As String, _
                                             ByVal record As Type_Eslab, _
                                             ByRef errore As String) As Boolean

        ' This counterpart of the CodEsenz update finds the same eslab record by CodEs and copies
        ' CodNaz and Data_Agg instead.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Eslab)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Eslab
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' CodEs padded to seven characters forms the key-0 search value.
            Dim value As String = StringFromChars(record.CodEs)
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' After the stored record is loaded, only CodNaz and the update date are changed.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.CodNaz = record.CodNaz
            dato.Data_Agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update writes the modified buffer back at the position found by GetEqual.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateEslabCodnaz.
            errore = "UpdateEslabCodnaz: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function QueryGarrinixIni(ByVal directoryDDF As String, _
                                          ByVal directory As String, _
                                          ByVal codiceRegione As String, _
                                          ByRef lista As List(Of Type_GarrinixIni), _
                                          ByRef errore As String) As Boolean
        ' Opens directory\garrinix.ini directly, without CercaNomeFile and without upper-casing. It
        ' uses an empty password.
        Try

            Dim filePath As String = directory & "\" & "garrinix.ini"

            ' lista is created before Open, so even a failed call returns an empty list rather
            ' than the caller's previous contents.
            lista = New List(Of Type_GarrinixIni)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBufferLength As Short
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            Dim garrinix As New Type_GarrinixIni

            Dim fileName(128) As Byte
            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)
            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(""))
            KeyBufferLength = CShort(keyBuffer.Length)

            ' keyNumber is wrapped in parentheses, which in VB passes a copy, so the call cannot
            ' change the local. Its value is the Short default of 0.
            StatusCode = Native.BtrCall(Operation.Open, _
                                        posBlock, _
                                        keyBuffer, _
                                        KeyBufferLength, _
                                        fileName, _
                                        FileNameLen, _
                                        (keyNumber))

            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The data block is sized by SizeOf(Type_GarrinixIni), not 32767, and it is allocated
            ' once for the whole scan.
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(garrinix)
            Dim dataPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(garrinix, dataPtr, True)
            keyNumber = 0
            ' GetFirst receives fileName and its length in the key slots. Any nonzero status
            ' throws, including 9, so a file with no records returns False with an empty lista.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dataPtr, dataBufferLength, fileName, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            ' Leggo il record fino a che arrivo a fine file.
            While StatusCode = 0
                ' Each record is copied into the current garrinix instance, and that instance is
                ' added to the list, so a new instance has to replace it before the next copy.
                System.Runtime.InteropServices.Marshal.PtrToStructure(dataPtr, garrinix)
                lista.Add(garrinix)

                '************************************************************************
                'istruzione necessaria altrimenti il buffer non pulito
                'viene riempito e ai record successivi sovrascrive campi non presenti 
                'nell'ultimo record
                '************************************************************************
                garrinix = New Type_GarrinixIni

                ' The block allocated once is reused for every record and reset by writing a new
                ' default Type_GarrinixIni into it.
                System.Runtime.InteropServices.Marshal.StructureToPtr(garrinix, dataPtr, True)


                ' GetNext reads into the same block, and keyNumber is passed in parentheses as in
                ' Open.
                StatusCode = Native.BtrCall(Operation.GetNext, _
                                            posBlock, _
                                            dataPtr, _
                                            dataBufferLength, _
                                            fileName, _
                                            FileNameLen, _
                                            (keyNumber))
                ' Status 9 is accepted and ends the While loop; any other nonzero status throws.
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If

            End While

            ' The single block is freed after the loop, and then Close decides the final result.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dataPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, fileName, FileNameLen, 0)

            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' Only the bare message is stored.
            errore = ex.Message
            Return False
        End Try

    End Function

    Public Shared Function UpdateIs_arc01DatafineNativo(ByVal directoryDDF As String, _
                                                ByVal directoryTabelle As String, _
                                                ByVal codiceRegione As String, _
                                                ByVal codSiss As String, _
                                                ByVal dataFine As Double, _
                                                ByRef errore As String) As Boolean
        ' Sets data_fine and data_agg on the Type_Is_arc01 record whose key-0 value matches
        ' codSiss. The file is sought only as TB plus region, then TAB; the BTR, STO and INI forms
        ' that CercaNomeFile also accepts are not tried here.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Is_arc01)(nomeFile, passwordFile)
            Dim filePath As String = directoryTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryTabelle & "\" & (nomeFile & ".TAB").ToUpper
                ' The message names the TAB path, because that is the last path tried when both
                ' are missing.
                If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("Errore: " & filePath & " non trovata") : End If
            End If

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Is_arc01
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' codSiss is left-aligned in a 128-character field, so a 16-character code gets 112
            ' trailing spaces. The key buffer is 128 bytes unless codSiss is longer.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-128}", codSiss))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            ' GetEqual on key 0 with the 128-byte key loads the record and positions it. Any miss
            ' frees the block, closes the file and throws.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            ' CInt rounds the Double to the nearest Integer, with ties going to the even value, so
            ' 10.5 stores 10 and 11.5 stores 12. A value outside the Integer range throws an
            ' OverflowException, which the Catch reports.
            dato.data_fine = CInt(dataFine)
            ' data_agg is today's date at midnight as an OLE Automation number.
            dato.data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' The record is written back at the GetEqual position; statuses 0 and 9 are accepted.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateIs_arc01DatafineNativo.
            errore = "UpdateIs_arc01DatafineNativo: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateIs_arc01NomenclatoreNativo(ByVal directoryDDF As String, _
                                                ByVal directoryTabelle As String, _
                                                ByVal codiceRegione As String, _
                                                ByVal codSiss As String, _
                                                ByVal nomenclatore As String, _
                                                ByRef errore As String) As Boolean
        ' Uses the same file lookup and 128-character codSiss key as the data_fine update. It
        ' writes nomenclatore into the record and stamps data_agg ten days in the past.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Is_arc01)(nomeFile, passwordFile)
            Dim filePath As String = directoryTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryTabelle & "\" & (nomeFile & ".TAB").ToUpper
                If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("Errore: " & filePath & " non trovata") : End If
            End If

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Is_arc01
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' The key is codSiss padded to 128 characters, as in UpdateIs_arc01DatafineNativo.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-128}", codSiss))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            ' CharsFromString fills the nomenclatore char array of the record just read from the
            ' file, so the other fields keep their stored values.
            CharsFromString(dato.nomenclatore, nomenclatore)
            ' data_agg is set to today minus ten days, truncated to midnight, as an OLE Automation
            ' number: if today's value is N, N minus 10 is stored. The other field updates in this
            ' class use today's date instead.
            dato.data_agg = Now.Subtract(New TimeSpan(10, 0, 0, 0)).Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update writes the record back at the position found by GetEqual.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateIs_arc01NomenclatoreNativo.
            errore = "UpdateIs_arc01NomenclatoreNativo: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function UpdatePspEsbuff(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_Psp, _
                                           ByRef errore As String) As Boolean

        ' Performs a read-modify-write on Type_Psp: the record is found on key 0 by CodPsp padded
        ' to seven characters, and EsBuff and Data_agg are replaced. The Catch labels failures
        ' UpdatePspEsbuffDaCodes, which is a different text from the method name.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Psp)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Psp
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CodPsp)
            ' CodPsp is left-aligned to seven characters, so "P1" becomes "P1" followed by five
            ' spaces.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            ' GetEqual loads the stored Psp record and positions it. A miss frees the block,
            ' closes the file and throws.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored record supplies every field except EsBuff and Data_agg.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.EsBuff = record.EsBuff
            dato.Data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Statuses 0 and 9 are accepted from Update.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            errore = "UpdatePspEsbuffDaCodes: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdatePspCodnaz(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_Psp, _
                                           ByRef errore As String) As Boolean

        ' This counterpart of UpdatePspEsbuff locates the same record by CodPsp and copies CodNaz
        ' and Data_agg instead.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Psp)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Psp
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CodPsp)
            ' CodPsp is padded to seven characters, the same form used by UpdatePspEsbuff.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' CodNaz is the only caller field that reaches the file.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.CodNaz = record.CodNaz
            dato.Data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update rewrites the positioned record.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdatePspCodnaz.
            errore = "UpdatePspCodnaz: " & ex.Message
            Return False
        End Try

    End Function


    Public Shared Function UpdateVspecEsbuff(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_Vspec, _
                                           ByRef errore As String) As Boolean

        ' Finds the Type_Vspec record on key 0 by CodVs padded to seven characters and copies
        ' Esenzioni, plus today's date into Data_agg. The name says Esbuff, but Esenzioni is the
        ' field that changes.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Vspec)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Vspec
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CodVs)
            ' CodVs is left-aligned in a seven-character field to form the key.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            ' GetEqual loads the stored record; a miss frees the block, closes the file and
            ' throws.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Apart from Esenzioni and Data_agg, the record written back is the one read from the
            ' file.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.Esenzioni = record.Esenzioni
            dato.Data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update writes the modified record at the GetEqual position.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            errore = "UpdateVspecEsbuff: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateVspecCodnaz(ByVal directoryDDF As String, _
                                           ByVal directoryArchiviTabelle As String, _
                                           ByVal codiceRegione As String, _
                                           ByVal record As Type_Vspec, _
                                           ByRef errore As String) As Boolean

        ' This counterpart of UpdateVspecEsbuff finds the record the same way, by CodVs on key 0,
        ' and copies codNaz and Data_agg.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_Vspec)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_Vspec
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.CodVs)
            ' The same seven-character padding of CodVs is used as the key.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Only codNaz and Data_agg change on the stored record.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.codNaz = record.codNaz
            dato.Data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Statuses 0 and 9 are accepted from Update.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            errore = "UpdateVspecCodnaz: " & ex.Message
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Legge con con le API del BTRIEVE SENZA passaggio ai SERVIZI del PSL: QUERY per caricare la Type_certif che coprono un TELEservizio con un farmaco MOLTO CRITICO.
    ''' Sceglie la certificazione dalla chiave ricevuta.
    ''' Se il file non è in formato .TB?? non lancia errore ma cerca anche .TAB - per usare questo controllo vuol dire che i servizi passano attraverso questo modulo
    ''' Ricorda inserisci senza file le tabelle con InsertNativo
    ''' </summary>
    Public Shared Function QueryCertifdaCodcliCodcertData(ByVal directoryDDF As String, _
                                               ByVal directoryArchiviTabelle As String, _
                                               ByVal codiceRegione As String, _
                                               ByVal codcli As Integer, _
                                               ByVal codcert As Short, _
                                               ByVal data As Double, _
                                               ByRef record As Type_certif_InvalTELE, _
                                               ByRef errore As String) As Boolean
        ' Looks up one record by the composite key of codcli, codcert and data on key number 3 and
        ' returns it through record. The file name and password come from Type_certif, while the
        ' buffer is laid out as Type_certif_InvalTELE, so that structure is what the engine's
        ' bytes are read into.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_certif)(nomeFile, passwordFile)

            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBufferLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Once Open has succeeded, record is replaced by a new default instance, so the
            ' caller's previous value is gone even if the lookup then fails.
            record = New Type_certif_InvalTELE
            ' The buffer length is SizeOf(Type_certif_InvalTELE), which is the number of bytes
            ' GetEqual is offered.
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(record)
            Dim recordPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(record, recordPtr, True)

            Dim chiave0 As New Type_certif.chiave3
            ' The key structure is filled from the three numeric arguments and marshalled into its
            ' own block, so no text padding is involved here. Its size goes to GetEqual as the key
            ' length.
            chiave0.codcli = codcli
            chiave0.codcert = codcert
            chiave0.data = data

            Dim lunghezza As Short = System.Runtime.InteropServices.Marshal.SizeOf(chiave0)
            Dim chiaveSForPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(lunghezza))
            System.Runtime.InteropServices.Marshal.StructureToPtr(chiave0, chiaveSForPtr, True)

            ' Key number 3 selects the index searched with this composite key.
            keyNumber = 3
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, recordPtr, dataBufferLength, chiaveSForPtr, lunghezza, keyNumber)
            ' Status 22 is accepted as well as 0, and in both cases the buffer is then copied into
            ' record. A missing key or any other status throws.
            If StatusCode <> 0 And StatusCode <> 22 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The buffer is copied into record whether GetEqual returned 0 or 22.
            System.Runtime.InteropServices.Marshal.PtrToStructure(recordPtr, record)

            ' Both the record block and the key block are freed before Close.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(recordPtr)
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(chiaveSForPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, fileName, lunghezza, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' The prefix includes the class name, "CRUD.", unlike the other methods.
            errore = "CRUD.QueryCertifdaCodcliCodcertData: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function DeleteDiarioDaNp(ByVal directoryDDF As String, _
                                            ByVal directoryArchiviTabelle As String, _
                                            ByVal codiceRegione As String, _
                                            ByVal np As Integer, _
                                            ByRef errore As String) As Boolean
        ' Deletes the Type_diario record whose key-0 value equals np. GetEqual positions on it,
        ' and then Delete removes the record at that position.
        Try

            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_diario)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim db As New Type_diario
            ' The record block is sized by SizeOf(Type_diario) and primed with a default record
            ' before GetEqual fills it.
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(db)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

            ' The key is the raw bytes of np from BitConverter: four bytes in the machine's byte
            ' order. On a little-endian machine np = 258 gives 02 01 00 00.
            dataBuffer = BitConverter.GetBytes(np)
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            ' GetEqual on key 0 is needed before Delete, because Delete acts on the current
            ' position held in posBlock.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, dbPtr, dataBufferLength, dataBuffer, FileNameLen, keyNumber)

            ' A miss frees the block and closes the file, ignoring the Close status, then throws
            ' the GetEqual status.
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Delete removes the record positioned by GetEqual, using the same buffer and key
            ' arguments GetEqual had.
            StatusCode = Native.BtrCall(Operation.Delete, posBlock, dbPtr, dataBufferLength, dataBuffer, FileNameLen, keyNumber)

            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The block is freed after a successful Delete and before Close.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            Return True
        Catch ex As Exception
            ' Only the bare message is stored, without a prefix.
            errore = ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateEsenzNativo(ByVal directoryDDF As String, _
                                    ByVal directoryArchiviTabelle As String, _
                                    ByVal codiceRegione As String, _
                                    ByVal nuovoRecord As Type_esenz, _
                                    ByRef errore As String) As Boolean

        ' Replaces the whole Type_esenz record found by nuovoRecord.codcli on key 0 with
        ' nuovoRecord. The stored record is read only to position the file and is then discarded.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_esenz)(nomeFile, passwordFile)

            ' The lookup order is BTR, then TB plus region, then TAB; STO and INI are not tried.
            ' The error message names only those three.
            Dim filePath As String = directoryArchiviTabelle & "\" & (nomeFile & ".BTR").ToUpper
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryArchiviTabelle & "\" & (nomeFile & ".TB" & codiceRegione).ToUpper
            End If
            If Not (System.IO.File.Exists(filePath)) Then
                filePath = directoryArchiviTabelle & "\" & (nomeFile & ".TAB").ToUpper
                If Not (System.IO.File.Exists(filePath)) Then : Throw New Exception("Errore: " & nomeFile & " BTR o TAB o TBx non trovata") : End If
            End If

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_esenz
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            ' The key is the bytes BitConverter produces for codcli, so its length follows
            ' codcli's declared type, for example four bytes for an Integer.
            dataBuffer = BitConverter.GetBytes(nuovoRecord.codcli)
            FileNameLen = CShort(dataBuffer.Length)

            keyNumber = 0
            ' GetEqual positions on the existing record; a missing codcli throws, so this method
            ' never inserts.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            ' Assigning nuovoRecord replaces everything PtrToStructure just read, so every field,
            ' data_agg included, is written exactly as the caller supplied it.
            dato = nuovoRecord
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Update writes nuovoRecord at the found position; statuses 0 and 9 are accepted.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateEsenzNativo.
            errore = "UpdateEsenzNativo: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function DeletePvarieTipoNomes(ByVal directoryDDF As String, _
                                         ByVal directoryArchiviTabelle As String, _
                                         ByVal codiceRegione As String, _
                                         ByVal record As Type_pvarie, _
                                         ByRef errore As String) As Boolean

        ' Finds a Type_pvarie record by scanning the file in key-0 order for the first record
        ' whose nome equals record.nome, then deletes it. The search costs one read per record
        ' before the match. With duplicate names, only the first in key order is removed.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_pvarie)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short
            Dim foundRecord As Boolean

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim db As New Type_pvarie
            ' The first block is SizeOf(Type_pvarie) bytes; the blocks allocated later in the loop
            ' are 32767 bytes.
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(db)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

            keyNumber = 0
            ' fileLength is never assigned, so it passes the Short default 0 as the key length of
            ' GetFirst and GetNext.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            ' The loop leaves either through Exit Do on a match, with the status still 0, or when
            ' GetNext returns 9.
            Do While StatusCode = 0
                System.Runtime.InteropServices.Marshal.PtrToStructure(dbPtr, db)
                ' Both names come from StringFromChars and are compared without Trim, unlike
                ' UpdateTabcert, which trims both sides.
                If (StringFromChars(db.nome) = StringFromChars(record.nome)) Then
                    foundRecord = True
                    Exit Do
                End If

                ' Each mismatch frees the current block and primes a fresh default one before
                ' GetNext, so the next comparison never sees bytes left from the previous record.
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                db = New Type_pvarie
                dataBufferLength = 32767
                dbPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)

                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' foundRecord stays False if the scan reaches the end without a match. The block is
            ' then freed, the file closed, and the error text built from B_Error(4), not from the
            ' last status.
            If foundRecord = False Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(4))
            Else
                db = record
                ' record is written over the matched buffer before Delete; the record removed is
                ' the one at the current position, which the scan left on the match.
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)
                StatusCode = Native.BtrCall(Operation.Delete, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            End If

            ' This free runs only after the Delete path; the not-found path has already freed the
            ' block before throwing.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with DeletePvarieTipoNomes.
            errore = "DeletePvarieTipoNomes: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdatePvarieTipoNomes(ByVal directoryDDF As String, _
                                         ByVal directoryArchiviTabelle As String, _
                                         ByVal codiceRegione As String, _
                                         ByVal nuovoRecord As Type_pvarie, _
                                         ByRef errore As String) As Boolean

        ' Uses the same scan as DeletePvarieTipoNomes, matching on nome, but overwrites the match
        ' with nuovoRecord through Update. nome itself cannot be changed by this method, because
        ' the record is located by nuovoRecord.nome.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_pvarie)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short
            Dim foundRecord As Boolean

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim db As New Type_pvarie
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(db)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

            keyNumber = 0
            ' GetFirst on key 0 starts the linear scan; statuses 0 and 9 are accepted.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            Do While StatusCode = 0
                System.Runtime.InteropServices.Marshal.PtrToStructure(dbPtr, db)
                ' The names are compared untrimmed, as in the delete.
                If (StringFromChars(db.nome) = StringFromChars(nuovoRecord.nome)) Then
                    foundRecord = True
                    Exit Do
                End If

                ' A mismatch gets a fresh 32767-byte block with a default record before the next
                ' read.
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                db = New Type_pvarie
                dataBufferLength = 32767
                dbPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)

                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' Without a match the method frees the block, closes the file and reports B_Error(4).
            If foundRecord = False Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(4))
            Else
                ' nuovoRecord replaces the whole matched record, and Update writes it at the
                ' position the scan stopped on.
                db = nuovoRecord
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)
                StatusCode = Native.BtrCall(Operation.Update, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdatePvarieTipoNomes.
            errore = "UpdatePvarieTipoNomes: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateTabcert(ByVal directoryDDF As String, _
                                         ByVal directoryArchiviTabelle As String, _
                                         ByVal codiceRegione As String, _
                                         ByVal nuovoRecord As Type_tabcert, _
                                         ByRef errore As String) As Boolean

        ' Scans Type_tabcert in key-0 order for the first record whose dexCert matches
        ' nuovoRecord.dexCert, and replaces it with nuovoRecord. Both sides are trimmed before the
        ' comparison, so leading and trailing spaces do not matter: " ABC" matches "ABC  ".
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_tabcert)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short
            Dim foundRecord As Boolean

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim db As New Type_tabcert
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(db)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

            keyNumber = 0
            ' The scan starts with GetFirst on key 0, passing fileLength, which is 0, as the key
            ' length.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            Do While StatusCode = 0
                System.Runtime.InteropServices.Marshal.PtrToStructure(dbPtr, db)
                ' Trim on both sides is what lets padded stored values match an unpadded argument.
                ' The first match in key order wins.
                If (StringFromChars(db.dexCert).Trim = StringFromChars(nuovoRecord.dexCert).Trim) Then
                    foundRecord = True
                    Exit Do
                End If

                ' Each mismatch gets a new default block before GetNext.
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                db = New Type_tabcert
                dataBufferLength = 32767
                dbPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)

                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' Reaching the end without a match reports B_Error(4) after freeing the block and
            ' closing the file.
            If foundRecord = False Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(4))
            Else
                ' The matched record is replaced wholesale by nuovoRecord, including dexCert as
                ' the caller supplied it, padding and all.
                db = nuovoRecord
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)
                StatusCode = Native.BtrCall(Operation.Update, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateTabcert.
            errore = "UpdateTabcert: " & ex.Message
            Return False
        End Try

    End Function
    Public Shared Function UpdateTabmalCodmal(ByVal directoryDDF As String, _
                                         ByVal directoryArchiviTabelle As String, _
                                         ByVal codiceRegione As String, _
                                         ByVal nuovoRecord As Type_tabmal, _
                                         ByRef errore As String) As Boolean

        ' Scans Type_tabmal in key-0 order for the first record whose codmal equals
        ' nuovoRecord.codmal, compared untrimmed, and replaces it with nuovoRecord through Update.
        ' codmal cannot change this way, because it is the value searched for.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_tabmal)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short
            Dim foundRecord As Boolean

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim db As New Type_tabmal
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(db)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

            keyNumber = 0
            ' The scan starts from the first record in key-0 order.
            StatusCode = Native.BtrCall(Operation.GetFirst, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            Do While StatusCode = 0
                System.Runtime.InteropServices.Marshal.PtrToStructure(dbPtr, db)
                ' The comparison is an untrimmed equality of the two StringFromChars results.
                If (StringFromChars(db.codmal) = StringFromChars(nuovoRecord.codmal)) Then
                    foundRecord = True
                    Exit Do
                End If

                ' A mismatch frees the block and primes a fresh 32767-byte default one.
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                db = New Type_tabmal
                dataBufferLength = 32767
                dbPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)

                StatusCode = Native.BtrCall(Operation.GetNext, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)

                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            Loop

            ' No match leads to B_Error(4) after the block is freed and the file closed.
            If foundRecord = False Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(4))
            Else
                ' nuovoRecord overwrites the whole matched record at the scanned position.
                db = nuovoRecord
                System.Runtime.InteropServices.Marshal.StructureToPtr(db, dbPtr, True)
                StatusCode = Native.BtrCall(Operation.Update, posBlock, dbPtr, dataBufferLength, dataBuffer, fileLength, keyNumber)
                If StatusCode <> 0 And StatusCode <> 9 Then
                    Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
                End If
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, fileLength, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True

        Catch ex As Exception
            ' Errors are prefixed with UpdateTabmalCodmal.
            errore = "UpdateTabmalCodmal: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function UpdateTabriabilEsbuff(ByVal directoryDDF As String, _
                                                ByVal directoryArchiviTabelle As String, _
                                                ByVal codiceRegione As String, _
                                                ByVal record As Type_tabriabil, _
                                                ByRef errore As String) As Boolean
        ' Performs a read-modify-write on Type_tabriabil: the record is found on key 0 by cod
        ' padded to seven characters, esbuff and data_agg are replaced, and the other stored
        ' fields are kept.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_tabriabil)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyLength As Short
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim dato As New Type_tabriabil
            keyLength = System.Runtime.InteropServices.Marshal.SizeOf(dato)
            Dim keyPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(keyLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)

            Dim value As String = StringFromChars(record.cod)
            ' cod is left-aligned to seven characters, so "R12" becomes "R12" followed by four
            ' spaces.
            dataBuffer = System.Text.Encoding.ASCII.GetBytes(String.Format("{0,-7}", value))
            FileNameLen = CShort(dataBuffer.Length)
            keyNumber = 0
            ' GetEqual loads and positions the record; a miss frees the block, closes the file and
            ' throws.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' The stored record is read first, so only esbuff and data_agg differ after the
            ' update.
            System.Runtime.InteropServices.Marshal.PtrToStructure(keyPtr, dato)
            dato.esbuff = record.esbuff
            dato.data_agg = Now.Date.ToOADate
            System.Runtime.InteropServices.Marshal.StructureToPtr(dato, keyPtr, True)
            ' Statuses 0 and 9 are accepted from Update.
            StatusCode = Native.BtrCall(Operation.Update, posBlock, keyPtr, keyLength, dataBuffer, FileNameLen, keyNumber)
            If StatusCode <> 0 And StatusCode <> 9 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(keyPtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, keyLength, dataBuffer, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Return True
        Catch ex As Exception
            ' Errors are prefixed with UpdateTabriabilEsbuff.
            errore = "UpdateTabriabilEsbuff: " & ex.Message
            Return False
        End Try

    End Function

    Public Shared Function DeleteVsdomDaCodcliEdatavsNativo(ByVal directoryDDF As String, _
                                                        ByVal directoryArchiviTabelle As String, _
                                                        ByVal codiceRegione As String, _
                                                        ByVal codcli As Integer, _
                                                        ByVal datavs As Double, _
                                                        ByRef errore As String) As Boolean
        ' Deletes the Type_vsdom2 record whose key-0 value is the pair codcli and datavs. It
        ' positions with GetEqual on the marshalled composite key, then calls Delete at that
        ' position.
        Try
            Dim nomeFile As String, passwordFile As String = ""
            NomefileEPasswordESQLdatabaseDaType(Of Type_vsdom2)(nomeFile, passwordFile)
            Dim filePath As String = CercaNomeFile(nomeFile, directoryArchiviTabelle, codiceRegione)

            Dim posBlock(128) As Byte
            Dim keyNumber As Short
            Dim dataBuffer(128) As Byte
            Dim dataBufferLength As Short
            Dim fileName(128) As Byte
            Dim FileNameLen As Short
            Dim StatusCode As Short
            Dim keyBuffer(0) As Byte
            Dim KeyBufferLength As Short

            keyBuffer = System.Text.Encoding.ASCII.GetBytes(GETKEYPSWD(passwordFile))
            KeyBufferLength = CShort(keyBuffer.Length)

            fileName = System.Text.Encoding.ASCII.GetBytes(GetShortPath(filePath))
            FileNameLen = CShort(fileName.Length)

            StatusCode = Native.BtrCall(Operation.Open, posBlock, keyBuffer, KeyBufferLength, fileName, FileNameLen, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            Dim t As New Type_vsdom2
            ' The record block is sized by SizeOf(Type_vsdom2) and receives the matched record.
            dataBufferLength = System.Runtime.InteropServices.Marshal.SizeOf(t)
            Dim dbPtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(dataBufferLength))
            System.Runtime.InteropServices.Marshal.StructureToPtr(t, dbPtr, True)

            Dim chiave As New Type_vsdom2.chiave0
            chiave.codcli = codcli
            ' The key structure is filled from the two arguments before it is marshalled, since
            ' StructureToPtr copies its values at the moment it is called.
            chiave.datavs = datavs

            Dim lunghezza As Short
            ' lunghezza, the marshalled size of the key, is passed as the key length so that
            ' GetEqual compares the whole composite value.
            lunghezza = System.Runtime.InteropServices.Marshal.SizeOf(chiave)
            Dim chiavePtr As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(CInt(lunghezza))
            System.Runtime.InteropServices.Marshal.StructureToPtr(chiave, chiavePtr, True)

            keyNumber = 0
            ' GetEqual on key 0 positions on the exact codcli and datavs pair. A miss frees both
            ' blocks, closes the file and throws.
            StatusCode = Native.BtrCall(Operation.GetEqual, posBlock, dbPtr, dataBufferLength, chiavePtr, lunghezza, keyNumber)
            If StatusCode <> 0 Then
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
                System.Runtime.InteropServices.Marshal.FreeCoTaskMem(chiavePtr)
                Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, lunghezza, 0)
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Cancello il record.
            StatusCode = Native.BtrCall(Operation.Delete, posBlock, dbPtr, dataBufferLength, dataBuffer, lunghezza, keyNumber)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If

            ' Both blocks are freed after a successful Delete and before Close.
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(dbPtr)
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(chiavePtr)

            StatusCode = Native.BtrCall(Operation.Close, posBlock, keyBuffer, dataBufferLength, dataBuffer, lunghezza, 0)
            If StatusCode <> 0 Then
                Throw New Exception("Errore BTRIEVE: " & B_Error(StatusCode))
            End If
            Return True
        Catch ex As Exception
            ' Only the bare message is stored, without a prefix.
            errore = ex.Message
            Return False
        End Try

    End Function
#End Region


End Class
End Namespace
