''' <summary>
''' Gathers static helpers for a layer that reads Btrieve files through the BtLib library and
''' transcribes them into SQL databases. GetShortPath turns a long path into its short form through
''' the Win32 GetShortPathName call, and B_Error turns a numeric status into a readable message.
''' LeggiTavoleDaDDF lists the table names found in a DDF folder in alphabetical order.
''' NomefileEPasswordESQLdatabaseDaType maps each record type to a file name, a password kind and a
''' target SQLdatabase value, and most of the non-empty kinds it hands out are Case labels that
''' GETKEYPSWD turns into a null-terminated owner string. StringFromChars and CharsFromString
''' convert between .NET strings and fixed-length, space-padded Char arrays, so text written by one
''' reads back through the other with its padding trimmed; no member keeps state between calls.
''' </summary>
Public Class General


#Region "API Externals"

    ' Per recuperare il percorso corto
    Private Declare Auto Function GetShortPathName Lib "kernel32" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer


#End Region

    ' -----------------------------------------------------------------------------
    ' GetShortPath 
    ' Recupero il percorso corto del file passato come parametro in ingresso. Il file
    ' dovrà necessariamente ancora esistere.
    ' -----------------------------------------------------------------------------
    Public Shared Function GetShortPath(ByVal filename As String) As String
        ' The result is built in a buffer as long as the input path, on the premise that the short
        ' form of an existing path is never longer than the long one; the API writes into that
        ' buffer and ends what it writes with a null character.
        Dim shortname As String
        ' The buffer is filled with spaces rather than nulls, so any null found later can only
        ' have been written by GetShortPathName.
        shortname = New String(" "c, filename.Length)
        ' The return value is ignored, and success is judged only by whether a null appears in the
        ' buffer. The buffer must also hold the terminating null, so a short form exactly as long
        ' as the input does not fit. For example, "C:\Data\a.txt" is 13 characters, and if its
        ' short form is the same 13 characters it needs 14 slots. Nothing is written, and the Else
        ' branch returns the input, which is the same text anyway.
        Call GetShortPathName(filename, shortname, Len(shortname))
        ' An index greater than zero means a non-empty name was written, and the text before the
        ' first null is the short path. A null at index 0 would mean an empty result and is
        ' treated like a failure.
        If shortname.IndexOf(Chr(0)) > 0 Then
            shortname = shortname.Substring(0, shortname.IndexOf(Chr(0)))
        Else
            ' This branch is reached when the file does not exist, the call fails or the result
            ' did not fit. In each case the buffer still holds only spaces, so the original path
            ' is returned rather than a string of blanks.
            shortname = filename
        End If
        Return shortname
    End Function


    ' --------------------------------------------------------------
    ' B_Error 
    ' Corrisponde al Btrieve messaggio di errore adattato
    ' al linguaggio.
    ' --------------------------------------------------------------
    Public Shared Function B_Error(ByVal m_Error As Integer) As String

        Dim TB_Error As String
        Dim Bl_Error As String

        ' Each known status maps to a fixed English phrase through a chain of equality tests.
        ' Codes with no branch fall to the final Else: 33, 55, 66 to 79, 89, 95, 96, any negative
        ' value and anything above 98.
        If m_Error = 0 Then
            Bl_Error = "No error"

        ElseIf m_Error = 1 Then
            Bl_Error = "Invalid operation"

        ElseIf m_Error = 2 Then
            Bl_Error = "I/O error"

        ElseIf m_Error = 3 Then
            Bl_Error = "File not open"

        ElseIf m_Error = 4 Then
            Bl_Error = "Key value not found"

        ElseIf m_Error = 5 Then
            Bl_Error = "Duplicate key value"

        ElseIf m_Error = 6 Then
            Bl_Error = "Invalid key number"

        ElseIf m_Error = 7 Then
            Bl_Error = "Different key number"

        ElseIf m_Error = 8 Then
            Bl_Error = "Invalid Positioning"

        ElseIf m_Error = 9 Then
            Bl_Error = "End of file"

        ElseIf m_Error = 10 Then
            Bl_Error = "Modifiable key value error"

        ElseIf m_Error = 11 Then
            Bl_Error = "Invalid filename"

        ElseIf m_Error = 12 Then
            Bl_Error = "File not found"

        ElseIf m_Error = 13 Then
            Bl_Error = "Extended file error"

        ElseIf m_Error = 14 Then
            Bl_Error = "Pre-image open error"

        ElseIf m_Error = 15 Then
            Bl_Error = "Pre-image i/o error"

        ElseIf m_Error = 16 Then
            Bl_Error = "Expansion error"

        ElseIf m_Error = 17 Then
            Bl_Error = "Close error"

        ElseIf m_Error = 18 Then
            Bl_Error = "Disk Full"

        ElseIf m_Error = 19 Then
            Bl_Error = "Unrecoverable Error"

        ElseIf m_Error = 20 Then
            Bl_Error = "Record Manager Inactive"

        ElseIf m_Error = 21 Then
            Bl_Error = "Key buffer too short"

        ElseIf m_Error = 22 Then
            Bl_Error = "Data buffer length"

        ElseIf m_Error = 23 Then
            Bl_Error = "Position block length"

        ElseIf m_Error = 24 Then
            Bl_Error = "Page size error"

        ElseIf m_Error = 25 Then
            Bl_Error = "Create i/o error"

        ElseIf m_Error = 26 Then
            Bl_Error = "Number of keys"

        ElseIf m_Error = 27 Then
            Bl_Error = "Invalid key position"

        ElseIf m_Error = 28 Then
            Bl_Error = "Invalid record length"

        ElseIf m_Error = 29 Then
            Bl_Error = "Invalid key length"

        ElseIf m_Error = 30 Then
            Bl_Error = "Not a Btrieve file"

        ElseIf m_Error = 31 Then
            Bl_Error = "File already extended"

        ElseIf m_Error = 32 Then
            Bl_Error = "Extend i/o error"

        ElseIf m_Error = 34 Then
            Bl_Error = "Invalid extension name"

        ElseIf m_Error = 35 Then
            Bl_Error = "Directory error"

        ElseIf m_Error = 36 Then
            Bl_Error = "Transaction error"

        ElseIf m_Error = 37 Then
            Bl_Error = "Transaction is active"

        ElseIf m_Error = 38 Then
            Bl_Error = "Transaction control file i/o error"

        ElseIf m_Error = 39 Then
            Bl_Error = "End/abort transaction error"

        ElseIf m_Error = 40 Then
            Bl_Error = "Transaction max files"

        ElseIf m_Error = 41 Then
            Bl_Error = "Operation not allowed"

        ElseIf m_Error = 42 Then
            Bl_Error = "Incomplete accelerated access"

        ElseIf m_Error = 43 Then
            Bl_Error = "Invalid record access"

        ElseIf m_Error = 44 Then
            Bl_Error = "Null key path"

        ElseIf m_Error = 45 Then
            Bl_Error = "Inconsistent key flags"

        ElseIf m_Error = 46 Then
            Bl_Error = "Access to file denied"

        ElseIf m_Error = 47 Then
            Bl_Error = "Maximum open files"

        ElseIf m_Error = 48 Then
            Bl_Error = "Invalid alternate sequence definition"

        ElseIf m_Error = 49 Then
            Bl_Error = "Key type error"

        ElseIf m_Error = 50 Then
            Bl_Error = "Owner already set"

        ElseIf m_Error = 51 Then
            Bl_Error = "Invalid owner"

        ElseIf m_Error = 52 Then
            Bl_Error = "Error writing cache"

        ElseIf m_Error = 53 Then
            Bl_Error = "Invalid interface"

        ElseIf m_Error = 54 Then
            Bl_Error = "Variable page error"

        ElseIf m_Error = 56 Then
            Bl_Error = "Incomplete index"

        ElseIf m_Error = 57 Then
            Bl_Error = "Expanded memory error"

        ElseIf m_Error = 58 Then
            Bl_Error = "Compression buffer too short"

        ElseIf m_Error = 59 Then
            Bl_Error = "File already exists"

        ElseIf m_Error = 60 Then
            Bl_Error = "Reject count reached"

        ElseIf m_Error = 61 Then
            Bl_Error = "Work space too small"

        ElseIf m_Error = 62 Then
            Bl_Error = "Incorrect descriptor"

        ElseIf m_Error = 63 Then
            Bl_Error = "Invalid extended insert buffer"

        ElseIf m_Error = 64 Then
            Bl_Error = "Filter limit reached"

        ElseIf m_Error = 65 Then
            Bl_Error = "Incorrect field offset"

        ElseIf m_Error = 80 Then
            Bl_Error = "Conflict"

        ElseIf m_Error = 81 Then
            Bl_Error = "Lock error"

        ElseIf m_Error = 82 Then
            Bl_Error = "Lost position"

        ElseIf m_Error = 83 Then
            Bl_Error = "Read outside transaction"

        ElseIf m_Error = 84 Then
            Bl_Error = "Record locked"

        ElseIf m_Error = 85 Then
            Bl_Error = "File locked"

        ElseIf m_Error = 86 Then
            Bl_Error = "File table full"

        ElseIf m_Error = 87 Then
            Bl_Error = "Handle full"

        ElseIf m_Error = 88 Then
            Bl_Error = "Incompatible mode error"

        ElseIf m_Error = 90 Then
            Bl_Error = "Device full"

        ElseIf m_Error = 91 Then
            Bl_Error = "Server error"

        ElseIf m_Error = 92 Then
            Bl_Error = "Transaction full"

        ElseIf m_Error = 93 Then
            Bl_Error = "Incompatible lock type"

        ElseIf m_Error = 94 Then
            Bl_Error = "Permission error"

        ElseIf m_Error = 97 Then
            Bl_Error = "Data message too small"

        ElseIf m_Error = 98 Then
            Bl_Error = "Internal transaction error"

        Else
            ' Because unknown codes still get text, the function returns a message for every
            ' Integer and never Nothing.
            Bl_Error = "Unrecognized error code"

        End If

        ' Str puts a leading space before non-negative numbers and a minus sign before negative
        ' ones. So code 4 gives "Error  4, Key value not found" with two spaces after Error, while
        ' -1 gives "Error -1, Unrecognized error code" with one.
        TB_Error = "Error " & Str(m_Error) & ", " & Bl_Error
        Return TB_Error

    End Function

    ' -----------------------------------------------------------------------------
    '  GETKEYPSWD
    ' Restituisce la password del file per il tipo indicato
    ' -----------------------------------------------------------------------------
    Public Shared Function GETKEYPSWD(ByVal sTpoPsw As Object) As String

        ' Every branch appends Char 0, so the result always ends in a null terminator. A caller
        ' measuring its Length gets one more than the visible text.
        Dim SWDTB As String = ""
        ' sTpoPsw is typed Object, so each Case compares it with a string at run time. A value
        ' that matches no label falls to Case Else and gets the default owner string.
        Select Case sTpoPsw
            Case "NEW" : SWDTB = "OWNER_NEW_PLACEHOLDER" & Convert.ToChar(0)
            ' Two kinds share one owner string here, as do the two ENCRIPT kinds on the next line,
            ' so changing one of these results changes what both kinds receive.
            Case "XPBDF", "INTESAN" : SWDTB = "OWNER_BDF_PLACEHOLDER" & Convert.ToChar(0)
            Case "ENCRIPT_ANA", "ENCRIPT_JOR" : SWDTB = "OWNER_ANA_PLACEHOLDER" & Convert.ToChar(0)
            Case "ENCRIPT_PRE" : SWDTB = "OWNER_PRE_PLACEHOLDER" & Convert.ToChar(0)
            Case "ENCRIPT_VIS" : SWDTB = "OWNER_VIS_PLACEHOLDER" & Convert.ToChar(0)
            ' The empty kind and "vuoto", both produced by NomefileEPasswordESQLdatabaseDaType,
            ' land here together with any unlisted value.
            Case Else : SWDTB = "OWNER_DEFAULT_PLACEHOLDER" & Convert.ToChar(0)
        End Select

        Return SWDTB

    End Function

    ''' <summary>
    ''' This is the target database for transcription. NomefileEPasswordESQLdatabaseDaType only ever
    ''' assigns IATROSBTR or IATROSBDF, so GARRINIX and IATROSCAT never come out of that mapping.
    ''' </summary>
    Public Enum SQLdatabase As Integer
        GARRINIX = 0
        IATROSCAT = 1
        IATROSBTR = 2
        IATROSBDF = 3
    End Enum

    ''' <summary>
    ''' Legge dall'indicata directory il file DDF, generato dal Tool BtrFmt.exe, e
    ''' restituisce la lista ordinata alfabeticamente delle tabelle. Il metodo
    ''' NON legge i file Btrieve, bensì il file d'interscambio DDF. Nella cartella non
    ''' deve essere presente più di un file DDF.
    ''' </summary>
    ''' <param name="directoryDDF">Directory contenente il file DDF.</param>
    ''' <param name="lista">Lista delle tabelle presenti nel file DDF.</param>
    ''' <param name="errore">Testo dell'errore eventualmente verificato.</param>
    ''' <returns>True se la lista viene correttamente riempita, false se si vericano errori.</returns>
    Public Shared Function LeggiTavoleDaDDF(ByVal directoryDDF As String _
                                            , ByRef lista As List(Of String) _
                                            , ByRef errore As String _
                                            ) As Boolean
        ' This is declared outside the Try so the Finally block can dispose whatever was created,
        ' even when the constructor or the loop throws.
        Dim oDDF As BtLib.Ddf = Nothing
        Dim oRecordBtr As BtLib.Record = Nothing
        Try
            ' Names go into a temporary list first, so lista is replaced only after the whole read
            ' and sort succeed. On failure the caller's list is left exactly as it was.
            Dim tmp As New List(Of String)
            ' Opening the DDF from the directory can throw, and the Catch turns any such exception
            ' into a False result rather than letting it escape.
            oDDF = New BtLib.Ddf(directoryDDF)
            ' TableNames is read by index from 0 to TableCount - 1. A count of zero skips the
            ' loop, and the method then returns True with an empty list. Duplicate names are kept
            ' as they appear.
            For i As Integer = 0 To oDDF.TableCount - 1
                tmp.Add(oDDF.TableNames(i))
            Next
            ' Order By uses the default string comparer, which follows the current culture rather
            ' than raw character codes. So "Diete", "anagpaz" and "comuni2" come out as anagpaz,
            ' comuni2, Diete, not with the capitalised name first.
            Dim alf As IOrderedEnumerable(Of String) = From l As String In tmp Order By l
            ' ToList copies the sorted sequence into a new list, and ByRef hands that new list
            ' back in place of the caller's reference.
            lista = alf.ToList
            Return True
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace, not only the message.
            ' errore is set only on failure, so on success it keeps whatever the caller passed in.
            errore = ex.ToString
            Return False
        Finally
            If oRecordBtr IsNot Nothing Then
                If oRecordBtr.IsOpen Then
                    oRecordBtr.Close()
                End If
                oRecordBtr.Dispose()
                oRecordBtr = Nothing
            End If
            ' The Ddf object is disposed on both the success and the failure path. It stays
            ' Nothing, and this step is skipped, when its constructor was the call that threw.
            If oDDF IsNot Nothing Then
                oDDF.Dispose()
                oDDF = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Per il tipo indicato indica nome file, password e tipo database da usare
    ''' nella trascrizione del file su database SQL.
    ''' </summary>
    ''' <typeparam name="T">Tipo gestito dalla tabella come da classe corrispondente</typeparam>
    ''' <param name="nomeFile">Variabile che conterrà il nome del file per il tipo.</param>
    ''' <param name="tipoPassword">Variabile che conterrà la password per il tipo.</param>
    ''' <param name="sqlDB">Variabile conterrà il database dove deve essere trascritto il tipo nel database SQL.</param>
    Public Shared Sub NomefileEPasswordESQLdatabaseDaType(Of T)(ByRef nomeFile As String _
                                                               , ByRef tipoPassword As String _
                                                               , Optional ByRef sqlDB As SQLdatabase = SQLdatabase.IATROSBTR
                                                               )
        ' GetType(T) is compared with each listed type for an exact match, so a type derived from
        ' a listed one does not match and ends in the Else branch. Every branch sets all three
        ' outputs, so none of them keeps a value from the caller. tipoPassword receives a kind
        ' string such as "XPBDF", matching a Case label of GETKEYPSWD, not an owner string. When
        ' the caller omits the optional ByRef sqlDB, the assignment goes to a temporary and the
        ' chosen database is lost.
        Select Case GetType(T)
            ' Adding a record type means adding a Case in this Select; otherwise any call for that
            ' type throws.
            Case GetType(Nativo.Type_Eslab)
                nomeFile = "eslab3"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_Psp)
                nomeFile = "psp3"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_DSt)
                nomeFile = "diastru4"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_Vspec)
                nomeFile = "vspec3"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_Anpat)
                nomeFile = "anpat"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR

            ' This is the only entry with the kind "vuoto". Although it is a non-empty string, it
            ' is not one of GETKEYPSWD's labels and so gets that method's default owner string.
            Case GetType(Nativo.Type_Is_arc01)
                nomeFile = "is_arc01"
                tipoPassword = "vuoto"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabespat)
                nomeFile = "tbespat"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabestat)
                nomeFile = "tbesstat"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabriabil)
                nomeFile = "riabil2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabauxt)
                nomeFile = "auxt"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabterm)
                nomeFile = "tabterm"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_comuni)
                nomeFile = "comuni2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabapf)
                nomeFile = "tabapf"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabcatfar)
                nomeFile = "tbCatFar"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabcert)
                nomeFile = "tabcert"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabdrg)
                nomeFile = "drg"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabesob)
                nomeFile = "esob2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabextra)
                nomeFile = "TabExtra"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabftrsk)
                nomeFile = "tabFtRs"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabicdix)
                nomeFile = "TabICDIX"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            ' The _ANSI variant reads the same file as Type_tabicdix. Type_aslcomu_ANSI and
            ' Type_GarrinixIni2 below likewise share a file with another type, so changing one file
            ' name affects both entries.
            Case GetType(Nativo.Type_tabicdix_ANSI)
                nomeFile = "TabICDIX"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabistat)
                nomeFile = "tabistat"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabmal)
                nomeFile = "tabmal"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabmrare)
                nomeFile = "tbesrare"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tabpos)
                nomeFile = "TabPos"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_regioni)
                nomeFile = "Regioni"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_aslcomu)
                nomeFile = "AslComu"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_aslcomu_ANSI)
                nomeFile = "AslComu"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_diete)
                nomeFile = "Diete"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_id_arc01)
                nomeFile = "id_arc01"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ii_arc01)
                ' In GETKEYPSWD the INTESAN kind shares its owner string with XPBDF, even though
                ' this entry targets IATROSBTR and not IATROSBDF.
                nomeFile = "ii_arc01"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_infotck)
                nomeFile = "infoTck"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_patindex)
                nomeFile = "patIndex"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pvarie)
                nomeFile = "pvarie"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_raesiti)
                nomeFile = "raesiti"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdesa)
                nomeFile = "pdesa"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdpdg)
                nomeFile = "pdpdg"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdreg)
                nomeFile = "pdreg"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdver)
                nomeFile = "pdver"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_bra)
                nomeFile = "dyp_bra"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_esa)
                nomeFile = "dyp_esa"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_pro)
                nomeFile = "dyp_pro"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_sez)
                nomeFile = "dyp_sez"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            ' From here the tsfbdf entries use the XPBDF kind. Apart from Type_tsfbdf16, they
            ' target IATROSBDF, and they are the only entries in the mapping that do.
            Case GetType(Nativo.Type_tsfbdf01)
                nomeFile = "tsfbdf01"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf02)
                nomeFile = "TSFBDF02"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf03)
                nomeFile = "TSFBDF03"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf04)
                nomeFile = "TSFBDF04"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf05)
                nomeFile = "TSFBDF05"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf06)
                nomeFile = "TSFBDF06"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf09)
                nomeFile = "TSFBDF17"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf10)
                nomeFile = "TSFBDF10"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf11)
                nomeFile = "TSFBDF11"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf12)
                nomeFile = "TSFBDF12"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf13)
                nomeFile = "TSFBDF13"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf14)
                nomeFile = "TSFBDF14"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf15)
                nomeFile = "TSFBDF15"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf16)
                nomeFile = "TSFBDF16"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_TSFBDFGE)
                nomeFile = "TSFBDFGE"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_TSFBDFXX)
                nomeFile = "TSFBDFXX"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_tsfbdf18)
                nomeFile = "TSFBDF18"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBDF
            Case GetType(Nativo.Type_anagpaz)
                nomeFile = "anagpaz"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            ' NEW selects its own owner string in GETKEYPSWD, separate from the one shared by
            ' XPBDF and INTESAN.
            Case GetType(Nativo.Type_prescriz)
                nomeFile = "prescriz"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdasq)
                nomeFile = "pdasq"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ageapp)
                nomeFile = "age_app"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_esenz)
                nomeFile = "esenz"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_certif)
                nomeFile = "certif"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_esdareg)
                nomeFile = "esDaReg"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_esdat1)
                nomeFile = "esdat11"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_esdat2)
                nomeFile = "esdat2"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_agepit)
                nomeFile = "age_pit"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_altrese)
                nomeFile = "altreEse"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_anmp)
                nomeFile = "anmprs"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_anmpsto)
                nomeFile = "anmpsto"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_apftesta)
                nomeFile = "apftesta"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_apfrighe)
                nomeFile = "apfrighe"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_apremota)
                nomeFile = "aprem"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_intPF)
                nomeFile = "arcintPF"
                tipoPassword = "XPBDF"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_arcLnk)
                nomeFile = "arcLinks"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_auRemote)
                nomeFile = "auRemote"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_certrtf)
                nomeFile = "CERTRTF"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_crtanm)
                nomeFile = "certanm"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_diario)
                nomeFile = "diariont"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_docRelaz)
                nomeFile = "docRelaz"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_agg)
                nomeFile = "dyp_agg"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_ana)
                nomeFile = "dyp_ana"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_cap)
                nomeFile = "dyp_cap"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_pie)
                nomeFile = "dyp_pie"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_pre)
                nomeFile = "dyp_pre"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_dypl_vis)
                nomeFile = "dyp_vis"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_esob)
                nomeFile = "esob"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_farmcont)
                nomeFile = "farmcont"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_farmSosp)
                nomeFile = "farmSosp"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_FattRisc)
                nomeFile = "FattRisc"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_FMisure)
                nomeFile = "FMisure"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ginecol)
                nomeFile = "ginecol"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_grafi)
                nomeFile = "graph"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_iatrosdb)
                nomeFile = "iatrosdb"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_GarrinixIni)
                nomeFile = "garrinix"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_GarrinixIni2)
                nomeFile = "garrinix"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_imgindx)
                nomeFile = "imgindx2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc01)
                nomeFile = "io_arc01"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc02)
                nomeFile = "io_arc02"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc03)
                nomeFile = "io_arc03"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc04)
                nomeFile = "io_arc04"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc05)
                nomeFile = "io_arc05"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc06)
                nomeFile = "io_arc06"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ioarc07)
                nomeFile = "io_arc07"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            ' ENCRIPT_JOR is the only ENCRIPT kind handed out by this mapping. GETKEYPSWD also has
            ' labels for ENCRIPT_ANA, ENCRIPT_PRE and ENCRIPT_VIS, which no branch here produces.
            Case GetType(Nativo.Type_jornal)
                nomeFile = "jornal"
                tipoPassword = "ENCRIPT_JOR"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_misure)
                nomeFile = "misure"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_nuclei)
                nomeFile = "nucleif"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_note)
                nomeFile = "note"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdepd)
                nomeFile = "pdepd"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdobb)
                nomeFile = "pdobb"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_pdrad)
                nomeFile = "pdrad"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_problemi)
                nomeFile = "problemi"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ra)
                nomeFile = "ra"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_raf)
                nomeFile = "raf2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tcontrcv)
                nomeFile = "TCONTRCV"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_regdiab)
                nomeFile = "regdiab"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_reguls)
                nomeFile = "reguls"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ricettari)
                nomeFile = "ricettari"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ricette)
                nomeFile = "ricette"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ricvacin)
                nomeFile = "ricvacin"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_ripeti)
                nomeFile = "ripeti"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_rischioCV)
                nomeFile = "RISK_CV"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_rmarc01)
                nomeFile = "rm_arc01"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_rmarc02)
                nomeFile = "rm_arc02"
                tipoPassword = "INTESAN"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_routines)
                nomeFile = "routines"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_rubnote)
                nomeFile = "rubnote"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_rubr)
                nomeFile = "RUBRICA"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_sko65_cc)
                nomeFile = "sko65_cc"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_sko65_tt)
                nomeFile = "sko65_tt"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_spesa)
                nomeFile = "eu_spesa"
                tipoPassword = "NEW"
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tao)
                nomeFile = "tao"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_tr_esa)
                nomeFile = "TabTrEsa"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_utRemoti)
                nomeFile = "utRemoti"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_vaccinaz)
                nomeFile = "vaccinaz"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_vsdom1)
                nomeFile = "vsdom1"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            Case GetType(Nativo.Type_vsdom2)
                nomeFile = "vsdom2"
                tipoPassword = ""
                sqlDB = SQLdatabase.IATROSBTR
            ' The message ends with GetType(T).Name, the short name without its namespace, so two
            ' types with the same name in different namespaces produce the same text.
            Case Else
                Throw New Exception("Errore: Nome File non definito per il tipo indicato: " & GetType(T).Name)
        End Select
    End Sub

    ' -----------------------------------------------------------
    ' StringFromChars 
    ' Torna una stringa leggendo un array di caratteri.
    ' -----------------------------------------------------------
    Public Shared Function StringFromChars(ByRef charsIn() As Char) As String

        ' New String builds the text from every element of the array. VB's Trim then strips
        ' leading and trailing spaces only, so the padding added by CharsFromString disappears:
        ' {"A","B"," "," "} gives "AB", and " AB " also gives "AB". Null characters are not
        ' trimmed and stay in the result. The array itself is not changed despite ByRef, and
        ' Convert.ToString on a String returns that same text.
        Return Trim(Convert.ToString _
            (New String(charsIn)))

    End Function

    ' -----------------------------------------------------------
    ' CharsFromString 
    ' Scrive un array di caratteri a partire da una stringa.
    ' -----------------------------------------------------------
    Public Shared Sub CharsFromString(ByRef charsOut() As Char, ByVal strIn As String)

        ' Nothing leaves charsOut as it was, previous content included, rather than blanking it.
        ' An empty string instead fills the whole array with spaces.
        If strIn Is Nothing Then Return

        ' Longer input is cut to the array length, so its tail is lost. With a 5-element array,
        ' "ABCDEFG" becomes "ABCDE".
        If strIn.Length > charsOut.Length Then
            strIn = strIn.Substring(0, Math.Min(charsOut.Length, strIn.Length))
        End If

        ' The composite format "{0,-N}" left-aligns the text in a field of width N and pads it
        ' with spaces, so with N = 5 "AB" becomes "AB   ". Since the input was already cut to N,
        ' the result is exactly N characters long. A new array is assigned to charsOut, which is
        ' why the parameter must be ByRef, and other references to the old array do not see the
        ' new content. The caller's array must not be Nothing, because its Length sets the width.
        charsOut = String.Format("{0,-" & charsOut.Length.ToString & "}",
            strIn).ToCharArray()

    End Sub


End Class
