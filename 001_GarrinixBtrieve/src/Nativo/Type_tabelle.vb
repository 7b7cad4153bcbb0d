Imports System.Runtime.InteropServices

Namespace Nativo

    ''' <summary>
    ''' Tabella prestazioni di patologia (anpat): chiave 0 = cod. 186 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_Anpat
        ''' <summary>
        ''' Fields are laid out in declaration order with no padding, so each field's byte offset is
        ''' the sum of the sizes before it. Reordering, adding or resizing any field shifts every
        ''' later offset and changes the record length. Under the Ansi character set each Char array
        ''' marshals as one byte per character, and it must hold exactly SizeConst elements when the
        ''' object is marshaled, or marshaling fails. Any replacement array must keep that length,
        ''' padded with spaces.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public cod As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codnaz As Char() = "       ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 14–73.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dex As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' Starts at offset 74 (7+7+60). Pack 1 keeps it there; default packing would move this
        ''' four-byte Integer to the next 4-byte boundary, 76, and break the record layout.
        ''' </summary>
        Public prezzo As Integer
        ''' <summary>
        ''' Occupies bytes 78–81, directly after prezzo.
        ''' </summary>
        Public ticket As Integer
        ''' <summary>
        ''' A one-character flag at byte 82. Here escludi comes before classe (83–84), the reverse
        ''' of the order in Type_DSt.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public escludi As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public classe As Char() = "  ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 85–96.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public esBuff As Char() = "            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public nota As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' An unaligned 8-byte Double at offset 157, after nota ends at 97+60. Default packing
        ''' would pad it to 160.
        ''' </summary>
        Public data_Agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 166–185. cValuta sits at 165, and 166+20 gives the full length. Dropping
        ''' or shrinking this field would make the marshaled record shorter than the stored one.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella diagnostica strumentale (diastru4): chiave 0 = CoddSt. 186 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_DSt
        ''' <summary>
        ''' The total size is the same as Type_Anpat and most offsets match, but Classe occupies
        ''' 82–83 and Escludi 84. A buffer read with one class therefore cannot be reinterpreted as
        ''' the other without swapping those bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CoddSt As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodNaz As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public DexdSt As Char() = "                                                            ".ToCharArray()
        Public Prezzo As Integer
        Public Ticket As Integer
        ''' <summary>
        ''' Two characters at bytes 82–83, ahead of Escludi.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public Classe As Char() = "  ".ToCharArray()
        ''' <summary>
        ''' One character at byte 84.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Escludi As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public EsBuff As Char() = "            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public Nota As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' A Double at offset 157, after Nota (97–156). It is unaligned because of Pack 1.
        ''' </summary>
        Public Data_Agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 166–185, after cValuta at 165.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella esami di laboratorio (eslab3): chiave 0 = CodEs, chiave 1 = DexEs. 446 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_Eslab
        ''' <summary>
        ''' The widest layout in the file. The sum runs
        ''' 7+7+60+4+4+1+3×4+1+1+1+10+4+20+1+30×7+1+60+1+12+8+1+20 = 446. The codes fields account
        ''' for 210 of those bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodEs As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodNaz As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public DexEs As Char() = "                                                            ".ToCharArray()
        Public Prezzo As Integer
        Public Ticket As Integer
        ''' <summary>
        ''' One character at byte 82, right after Ticket (78–81).
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Composto As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Minf, Min and Max are three 4-byte Singles packed back to back from the odd offset 83,
        ''' ending at 94. Default packing would align Minf to 84 and shift every later field.
        ''' </summary>
        Public Minf As Single
        Public Min As Single
        Public Max As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Falg As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Tipoout As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Secondario As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 98–107, after Tipoout (96) and Secondario (97).
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public Um As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' A Single at bytes 108–111. It is separated from the other three Singles by the flag and
        ''' Um fields, so it cannot be read together with them as one block.
        ''' </summary>
        Public MaxF As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Valore As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Buco As Char() = " ".ToCharArray()
        ''' <summary>
        ''' codes1 to codes30 are thirty 7-byte slots covering bytes 133–342. codesN begins at 133 +
        ''' 7×(N−1): codes10 starts at 196 and codes30 at 336. They are distinct fields, not an
        ''' array, so code that walks them must name each one.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes1 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes2 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes3 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes4 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes5 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes6 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes7 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes8 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes9 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes10 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes11 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes12 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes13 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes14 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes15 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes16 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes17 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes18 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes19 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes20 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes21 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes22 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes23 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes24 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes25 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes26 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes27 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes28 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes29 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codes30 As Char() = "       ".ToCharArray()
        ''' <summary>
        ''' One character at byte 343, immediately after codes30.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public NonVisualizzare As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 344–403.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public Nota As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public PL As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 405–416, after PL at 404.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public CodEsenz As Char() = "            ".ToCharArray()
        ''' <summary>
        ''' A Double at bytes 417–424.
        ''' </summary>
        Public Data_Agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 426–445, after cValuta at 425.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella prestazioni specialistiche (psp3): chiave 0 = CodPsp. 186 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_Psp
        ''' <summary>
        ''' Same field types in the same order as Type_Anpat, so every offset is identical:
        ''' prezzo-equivalent at 74, Escludi at 82, Classe at 83, Data_agg at 157. Only the names
        ''' differ.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodPsp As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodNaz As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public DexpSp As Char() = "                                                            ".ToCharArray()
        Public Prezzo As Integer
        Public Ticket As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Escludi As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public Classe As Char() = "  ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 85–96.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public EsBuff As Char() = "            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public Nota As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' A Double at offset 157, unaligned.
        ''' </summary>
        Public Data_agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella visite specialistiche (vspec3): chiave 0 = CodVs. 124 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_Vspec
        ''' <summary>
        ''' The total is 7+7+60+4+4+1+12+8+1+20. There is no classe and no nota, so from byte 83 on
        ''' the offsets differ from those of the 186-byte tables.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodVs As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codNaz As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public DexVs As Char() = "                                                            ".ToCharArray()
        Public Prezzo As Integer
        Public Ticket As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Escludi As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 83–94, directly after Escludi.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public Esenzioni As Char() = "            ".ToCharArray()
        ''' <summary>
        ''' A Double at bytes 95–102. cValuta follows at 103 and Filler at 104–123.
        ''' </summary>
        Public Data_agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella riabilitazione (riabil2): chiave 0 = cod. 183 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_tabriabil
        ''' <summary>
        ''' The order differs from the other tables: the description comes before the national code,
        ''' so dex occupies 7–66 and codnaz 67–73. prezzo still lands at 74.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public cod As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dex As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codnaz As Char() = "       ".ToCharArray()
        Public prezzo As Integer
        ''' <summary>
        ''' Occupies bytes 78–89, directly after prezzo, because ticket does not follow prezzo here.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public esbuff As Char() = "            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public nota As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' Placed after nota, at bytes 150–153. The pattern in other tables, with price and ticket
        ''' at 74 and 78, therefore does not hold for this record.
        ''' </summary>
        Public ticket As Integer
        ''' <summary>
        ''' A Double at 154–161. cValuta sits at 162 and filler at 163–182.
        ''' </summary>
        Public data_agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella malattie (tabmal): chiave 0 = codmal. 99 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_tabmal
        ''' <summary>
        ''' Occupies bytes 0–6.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codmal As Char() = "       ".ToCharArray()
        ''' <summary>
        ''' A 2-byte Short at bytes 7–8, so it is a number rather than a character. It pushes dexmal
        ''' to 9–68.
        ''' </summary>
        Public apparato As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexmal As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' Here escludi is a 2-byte Short at bytes 69–70, unlike the one-character escludi of the
        ''' other tables. It must be read and written as a number.
        ''' </summary>
        Public escludi As Short
        ''' <summary>
        ''' A Double at bytes 71–78. filler follows at 79–98.
        ''' </summary>
        Public data_Agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella certificati (tabcert): chiave 0 = codcert. 68 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_tabcert
        ''' <summary>
        ''' A Short at bytes 0–1, so key 0 here is a 2-byte integer in little-endian order rather
        ''' than text. For example, code 258 is stored as the bytes 2, 1.
        ''' </summary>
        Public codcert As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public dexCert As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> _
        Public modulo As Char() = "            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public stampante As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public copie As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public disattiva As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ctg As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public font As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public fs1 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public solostampa As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public fst1 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public fst2 As Char() = " ".ToCharArray()
        ''' <summary>
        ''' A 4-byte Integer at bytes 63–66.
        ''' </summary>
        Public costo As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
    End Class

    ''' <summary>
    ''' Prestazioni varie (pvarie): chiave 0 = nome; 40 coppie tipo/nome. 478 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_pvarie
        ''' <summary>
        ''' Occupies bytes 0–9.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nome As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' Each pair is 11 bytes, a 1-byte tipo followed by a 10-byte nomes, and pair k starts at
        ''' 10 + 11×(k−1). For example, tipo3 is at 32 and nomes3 at 33–42. The 40 pairs take 440
        ''' bytes, 10–449. Each slot is a separate field, so loops must name them one by one.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo1 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes1 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo2 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes2 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo3 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes3 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo4 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes4 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo5 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes5 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo6 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes6 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo7 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes7 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo8 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes8 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo9 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes9 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo10 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes10 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo11 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes11 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo12 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes12 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo13 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes13 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo14 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes14 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo15 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes15 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo16 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes16 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo17 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes17 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo18 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes18 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo19 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes19 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo20 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes20 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo21 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes21 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo22 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes22 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo23 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes23 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo24 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes24 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo25 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes25 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo26 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes26 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo27 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes27 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo28 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes28 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo29 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes29 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo30 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes30 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo31 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes31 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo32 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes32 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo33 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes33 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo34 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes34 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo35 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes35 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo36 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes36 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo37 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes37 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo38 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes38 As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo39 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes39 As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' The last pair: tipo40 at byte 439, nomes40 at 440–449.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo40 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public nomes40 As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' A Double at bytes 450–457, right after the last pair.
        ''' </summary>
        Public data_agg As Double
        ''' <summary>
        ''' Occupies bytes 458–477, closing the record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Prestazioni SISS (is_arc01): chiave 0 = codsiss. Date come numero OLE. 250 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_Is_arc01
        ''' <summary>
        ''' Occupies bytes 0–15. Its 16 characters make it wider than the 7-character codes in the
        ''' other tables.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> _
        Public codsiss As Char() = "                ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 16–115.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> _
        Public descrizione As Char() = "                                                                                                    ".ToCharArray()
        ''' <summary>
        ''' nomenclatore takes 116–131, and prestazsiss follows at 132–147.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> _
        Public nomenclatore As Char() = "                ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> _
        Public prestazsiss As Char() = "                ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 148–207.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public nota As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 208–211.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public branca As Char() = "    ".ToCharArray()
        ''' <summary>
        ''' A 2-byte Short at bytes 212–213.
        ''' </summary>
        Public qtamax As Short
        ''' <summary>
        ''' A 4-byte Integer at 214–217, with data_fine at 218–221. Being integers rather than
        ''' Doubles like data_agg, these two fields cannot hold a fractional part.
        ''' </summary>
        Public data_inizio As Integer
        Public data_fine As Integer
        ''' <summary>
        ''' A Double at bytes 222–229. filler follows at 230–249.
        ''' </summary>
        Public data_agg As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Tabella esenzioni per stato (tbesstat): chiave 0 = numvoce. 157 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_tabestat
        ''' <summary>
        ''' numvoce is a Short at bytes 0–1 and serves as a numeric key. numes follows as a Short at
        ''' 2–3.
        ''' </summary>
        Public numvoce As Short
        Public numes As Short
        ''' <summary>
        ''' Occupies bytes 4–13.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public codice As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 14–73. esFarma follows at 74 and esPrest at 75.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dex As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public esFarma As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public esPrest As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 76–81.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD As Char() = "      ".ToCharArray()
        ''' <summary>
        ''' biffaAR, modTicket, modPosTicket and limitazione sit at bytes 82–85. Their p_
        ''' counterparts repeat the same four names in the same order at 86–89. Each is one
        ''' character.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public biffaAR As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public modTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public modPosTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public limitazione As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public p_biffaAR As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public p_modTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public p_modPosTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public p_limitazione As Char() = " ".ToCharArray()
        ''' <summary>
        ''' A 4-byte Integer at bytes 90–93, unlike the Double update field used in the other
        ''' tables.
        ''' </summary>
        Public UltimoAgg As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public escludi As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Here ticket is a one-character field at byte 95, not the 4-byte Integer of the same name
        ''' in the other tables.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ticket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public buco As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Occupies bytes 97–156, after buco at 96. There is no filler, so the record ends with
        ''' this field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public note As Char() = "                                                            ".ToCharArray()
    End Class

End Namespace
