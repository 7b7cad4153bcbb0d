' Defines fixed-width record layouts exchanged as raw byte buffers for four tables: vaccines,
' diseases, vaccine–disease links and drugs. Each has nested classes that repeat selected fields
' at the same widths, in a set order. Sequential layout with Pack:=1 places fields back to back
' with no padding, and each Char array is marshaled inline at its SizeConst width, so field order
' and widths fix every byte offset. The drug record also converts to and from an MSSQL.tSFBDF01
' object: FromMSSQL fills this buffer, and ToMSSQL builds a new object, both covering the same 46
' members.
Imports System.Runtime.InteropServices

Namespace Nativo

    ''' <summary>
    ''' Protocollo di scambio dati con MagNET 5.0
    ''' 
    ''' importazione/esportazione vaccinazioni:
    ''' ###################################################
    ''' tSFBIB0 - tabella vaccini
    ''' tSFBMI0 - tabella malattie
    ''' tSFBPV0 - tabella associazione vaccini malattie
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Class Type_tsfbib0

        ''' <summary>
        ''' Each char field starts as a run of spaces exactly SizeConst long, so a new record
        ''' marshals as blank fields of the declared width; this record spans 95 character positions
        ''' (5+40+2+30+14+4).
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public codice As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public denominazione As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public nomecom As Char() = "  ".ToCharArray()
        ''' <summary>
        ''' Thirty characters wide here, while the field of the same name in Type_tsfbpv0 is a
        ''' single character, so values cannot be copied between the two without trimming.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> _
        Public tipovacc As Char() = "                              ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> _
        Public filler As Char() = "              ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public codTabPt As Char() = "    ".ToCharArray()

        ''' <summary>
        ''' Holds only codice at the record's 5-character width; chiave2 below likewise holds only
        ''' denominazione at 40, so either can be marshaled as a standalone buffer of that size.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave1
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
            Public codice As Char() = "     ".ToCharArray()

        End Class
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave2
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
            Public denominazione As Char() = "                                        ".ToCharArray()

        End Class
    End Class

    ''' <summary>
    ''' Disease record of 66 character positions (8+40+14+4); codiceMalattia is 8 wide, the same
    ''' width Type_tsfbpv0 uses for codicemalattia.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Class Type_tsfbmi0

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
        Public codiceMalattia As Char() = "        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public Denominazione As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=14)> _
        Public filler As Char() = "              ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public codTabPt As Char() = "    ".ToCharArray()

        ''' <summary>
        ''' The field is named codice, but its width is 8, matching codiceMalattia rather than the
        ''' 5-character codice of Type_tsfbib0.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave1
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
            Public codice As Char() = "        ".ToCharArray()

        End Class
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave2
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
            Public denominazione As Char() = "                                        ".ToCharArray()

        End Class
    End Class

    ''' <summary>
    ''' tSFBPV0 - Tabella di associazione vaccini malattie
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Class Type_tsfbpv0

        ''' <summary>
        ''' Link record of 78 character positions (5+8+40+1+20+4); codicevacc matches
        ''' Type_tsfbib0.codice at 5 and codicemalattia matches Type_tsfbmi0.codiceMalattia at 8.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public codicevacc As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
        Public codicemalattia As Char() = "        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public Denominazione As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public TipoVacc As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public codTabPt As Char() = "    ".ToCharArray()

        ''' <summary>
        ''' Lays out codicevacc then codicemalattia, a 13-character buffer that begins with the
        ''' vaccine code.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave1
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
            Public codicevacc As Char() = "     ".ToCharArray()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
            Public codicemalattia As Char() = "        ".ToCharArray()

        End Class
        ''' <summary>
        ''' Same two fields in reverse order, so this 13-character buffer begins with the
        ''' 8-character disease code and ends with the 5-character vaccine code.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave2
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> _
            Public codicemalattia As Char() = "        ".ToCharArray()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
            Public codicevacc As Char() = "     ".ToCharArray()
        End Class
    End Class
    ''' <summary>
    ''' Struttura tabella farmaci
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Public Class Type_tsfbdf01

#Region "Tabella"
        ''' <summary>
        ''' Integer fields in this record are 4-byte values that FromMSSQL and ToMSSQL copy by plain
        ''' assignment, with no conversion or range check.
        ''' </summary>
        Public keyfarm As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)> _
        Public minsan As Char() = "         ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public nomecomm As Char() = "                                                  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public formafarm As Char() = "                                                  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public casafarm As Char() = "      ".ToCharArray()

        Public data_agg As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cvaluta As Char() = " ".ToCharArray()

        Public prezzo As Integer

        Public ticket As Integer

        Public rimborso As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public caurimborso As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public finerimborso As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public prescrivibile As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public tiporicetta As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public stupefacente As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public doping As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public reddito As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public classessn As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public notassn As Char() = "  ".ToCharArray()

        ''' <summary>
        ''' Twelve single bytes laid out consecutively rather than as one array, so each is copied
        ''' individually in both conversion methods.
        ''' </summary>
        Public esbuffer01 As Byte
        Public esbuffer02 As Byte
        Public esbuffer03 As Byte
        Public esbuffer04 As Byte
        Public esbuffer05 As Byte
        Public esbuffer06 As Byte
        Public esbuffer07 As Byte
        Public esbuffer08 As Byte
        Public esbuffer09 As Byte
        Public esbuffer10 As Byte
        Public esbuffer11 As Byte
        Public esbuffer12 As Byte


        ''' <summary>
        ''' Seven characters wide, the same width chiave8 uses for its atc field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public atc As Char() = "       ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public codspe As Char() = "      ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ctg As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public status As Char() = " ".ToCharArray()

        Public datacessazione As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public motivocessa As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public fontecessa As Char() = "  ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public provvedimento As Char() = "   ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public annoprovvedim As Char() = "    ".ToCharArray()

        Public codicefoglio As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public codscdtek As Char() = "      ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public pianoterapia As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public dv As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public mi As Char() = " ".ToCharArray()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public codTabPt As Char() = "    ".ToCharArray()

        ''' <summary>
        ''' Closing 90-character filler; together with the other char fields the layout holds 260
        ''' character positions, plus 28 bytes of Integer and 12 single bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=90)> _
        Public filler As Char() = "                                                                                          ".ToCharArray()

#End Region

#Region "Conversione dati"

        ''' <summary>
        ''' Copies every layout field from sql into this instance. Char fields go through
        ''' CharsFromString, with this record's existing array passed as the target, and Integer and
        ''' Byte fields go by plain assignment. The calls run in a different order from the layout
        ''' (filler before dv, mi and codTabPt), since each call names its own target field.
        ''' </summary>
        Public Sub FromMSSQL(ByVal sql As MSSQL.tSFBDF01)

            ' MSSQL -> BTR
            CharsFromString(Me.minsan, sql.minsan)
            ' Char fields passed here keep the SizeConst widths declared above, so a value from
            ' sql must fit that width, for example 50 for nomecomm and 9 for minsan.
            CharsFromString(Me.nomecomm, sql.nomecomm)
            CharsFromString(Me.formafarm, sql.formafarm)
            CharsFromString(Me.casafarm, sql.casafarm)
            CharsFromString(Me.cvaluta, sql.cvaluta)
            CharsFromString(Me.caurimborso, sql.caurimborso)
            CharsFromString(Me.finerimborso, sql.finerimborso)
            CharsFromString(Me.prescrivibile, sql.prescrivibile)
            CharsFromString(Me.tiporicetta, sql.tiporicetta)
            CharsFromString(Me.stupefacente, sql.stupefacente)
            CharsFromString(Me.doping, sql.doping)
            CharsFromString(Me.reddito, sql.reddito)
            CharsFromString(Me.classessn, sql.classessn)
            CharsFromString(Me.notassn, sql.notassn)
            CharsFromString(Me.atc, sql.atc)
            CharsFromString(Me.codspe, sql.codspe)
            CharsFromString(Me.ctg, sql.ctg)
            CharsFromString(Me.status, sql.status)
            CharsFromString(Me.motivocessa, sql.motivocessa)
            CharsFromString(Me.fontecessa, sql.fontecessa)
            CharsFromString(Me.provvedimento, sql.provvedimento)
            CharsFromString(Me.annoprovvedim, sql.annoprovvedim)
            CharsFromString(Me.codscdtek, sql.codscdtek)
            CharsFromString(Me.pianoterapia, sql.pianoterapia)
            CharsFromString(Me.filler, sql.filler)
            CharsFromString(Me.dv, sql.dv)
            CharsFromString(Me.mi, sql.mi)
            CharsFromString(Me.codTabPt, sql.codTabPt)

            ' Numeric fields are assigned directly, so values such as prezzo and data_agg keep
            ' whatever encoding sql carries.
            Me.keyfarm = sql.keyfarm
            Me.data_agg = sql.data_agg
            Me.prezzo = sql.prezzo
            Me.ticket = sql.ticket
            Me.rimborso = sql.rimborso
            Me.esbuffer01 = sql.esbuffer01
            Me.esbuffer02 = sql.esbuffer02
            Me.esbuffer03 = sql.esbuffer03
            Me.esbuffer04 = sql.esbuffer04
            Me.esbuffer05 = sql.esbuffer05
            Me.esbuffer06 = sql.esbuffer06
            Me.esbuffer07 = sql.esbuffer07
            Me.esbuffer08 = sql.esbuffer08
            Me.esbuffer09 = sql.esbuffer09
            Me.esbuffer10 = sql.esbuffer10
            Me.esbuffer11 = sql.esbuffer11
            Me.esbuffer12 = sql.esbuffer12
            Me.datacessazione = sql.datacessazione
            Me.codicefoglio = sql.codicefoglio
        End Sub


        ''' <summary>
        ''' Builds a fresh MSSQL.tSFBDF01 on each call instead of updating an existing one. Each
        ''' char array is converted through StringFromChars and numeric fields are copied directly.
        ''' It reads the same 27 char fields and 19 numeric fields that FromMSSQL writes, so the two
        ''' methods cover identical members.
        ''' </summary>
        Public Function ToMSSQL() As MSSQL.tSFBDF01

            Dim sql As New Garrinix.MSSQL.tSFBDF01

            ' BTR -> MSSQL
            sql.minsan = StringFromChars(Me.minsan)
            ' Conversion follows the same field order as FromMSSQL, including filler ahead of dv,
            ' mi and codTabPt, which keeps the two lists easy to compare when a field is added.
            sql.nomecomm = StringFromChars(Me.nomecomm)
            sql.formafarm = StringFromChars(Me.formafarm)
            sql.casafarm = StringFromChars(Me.casafarm)
            sql.cvaluta = StringFromChars(Me.cvaluta)
            sql.caurimborso = StringFromChars(Me.caurimborso)
            sql.finerimborso = StringFromChars(Me.finerimborso)
            sql.prescrivibile = StringFromChars(Me.prescrivibile)
            sql.tiporicetta = StringFromChars(Me.tiporicetta)
            sql.stupefacente = StringFromChars(Me.stupefacente)
            sql.doping = StringFromChars(Me.doping)
            sql.reddito = StringFromChars(Me.reddito)
            sql.classessn = StringFromChars(Me.classessn)
            sql.notassn = StringFromChars(Me.notassn)
            sql.atc = StringFromChars(Me.atc)
            sql.codspe = StringFromChars(Me.codspe)
            sql.ctg = StringFromChars(Me.ctg)
            sql.status = StringFromChars(Me.status)
            sql.motivocessa = StringFromChars(Me.motivocessa)
            sql.fontecessa = StringFromChars(Me.fontecessa)
            sql.provvedimento = StringFromChars(Me.provvedimento)
            sql.annoprovvedim = StringFromChars(Me.annoprovvedim)
            sql.codscdtek = StringFromChars(Me.codscdtek)
            sql.pianoterapia = StringFromChars(Me.pianoterapia)
            sql.filler = StringFromChars(Me.filler)
            sql.dv = StringFromChars(Me.dv)
            sql.mi = StringFromChars(Me.mi)
            sql.codTabPt = StringFromChars(Me.codTabPt)

            ' Integers and bytes copied back unchanged, mirroring the assignments in FromMSSQL.
            sql.keyfarm = Me.keyfarm
            sql.data_agg = Me.data_agg
            sql.prezzo = Me.prezzo
            sql.ticket = Me.ticket
            sql.rimborso = Me.rimborso
            sql.esbuffer01 = Me.esbuffer01
            sql.esbuffer02 = Me.esbuffer02
            sql.esbuffer03 = Me.esbuffer03
            sql.esbuffer04 = Me.esbuffer04
            sql.esbuffer05 = Me.esbuffer05
            sql.esbuffer06 = Me.esbuffer06
            sql.esbuffer07 = Me.esbuffer07
            sql.esbuffer08 = Me.esbuffer08
            sql.esbuffer09 = Me.esbuffer09
            sql.esbuffer10 = Me.esbuffer10
            sql.esbuffer11 = Me.esbuffer11
            sql.esbuffer12 = Me.esbuffer12
            sql.datacessazione = Me.datacessazione
            sql.codicefoglio = Me.codicefoglio

            Return sql
        End Function
#End Region


        ''' <summary>
        ''' Unlike the nested classes of the other records, chiave5 through chiave8 have no
        ''' initializers, so their arrays are Nothing until a caller assigns arrays of the declared
        ''' widths. This one spans 100 characters: nomecomm followed by formafarm, both at the
        ''' record's widths.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave5
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
            Public nomecomm As Char()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
            Public formafarm As Char()
        End Class
        ''' <summary>
        ''' Lays out casafarm (6) then nomecomm (50), a 56-character buffer that begins with the
        ''' 6-character casafarm value.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave6
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
            Public casafarm As Char()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
            Public nomecomm As Char()

        End Class
        ''' <summary>
        ''' Lays out codspe (6) then nomecomm (50), 56 characters, with widths matching the record's
        ''' codspe and nomecomm.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave7
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
            Public codspe As Char()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
            Public nomecomm As Char()

        End Class
        ''' <summary>
        ''' Lays out atc (7) then nomecomm (50), 57 characters; like chiave6 and chiave7, it places
        ''' nomecomm after a shorter leading field.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave8
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
            Public atc As Char()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
            Public nomecomm As Char()

        End Class

    End Class

End Namespace
