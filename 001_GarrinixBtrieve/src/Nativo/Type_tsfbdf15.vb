' Mirrors one fixed-length record as a class whose fields sit in declaration order with no
' padding, so it can be marshaled to and from a flat block of bytes. It also converts the record
' to and from the Garrinix.MSSQL.tSFBDF15 object one field at a time. Text fields are fixed-size
' char arrays and numbers are Integer or Byte. FromMSSQL fills an existing instance from the
' SQL-side object, and ToMSSQL builds a new SQL-side object from this one; both use the General
' helpers for text. Four nested classes each lay out a pair of the same columns as a separate
' packed block.
Imports System.Runtime.InteropServices

Namespace Nativo

''' <summary>
''' Pack:=1 puts each field directly after the one before, with no alignment gaps, so the
''' declaration order is the byte layout. With one byte per character, keyfarm takes offsets 0 to 3,
''' minsan takes 4 to 12 and nomecomm starts at 13. The record then totals 260 char bytes, plus 7
''' Integers of 4 bytes (28), plus 12 single bytes, which makes 300 bytes.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Public Class Type_tsfbdf15
    Public keyfarm As Integer ' i4   
    ''' <summary>
    ''' ByValArray marshaling needs each array to match its SizeConst length. Each initializer
    ''' string is exactly that long, so a new instance is all spaces and marshals without a length
    ''' error, and any replacement array must keep the same length.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)> _
    Public minsan() As Char = "         ".ToCharArray   ' c(9)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
    Public nomecomm() As Char = "                                                  ".ToCharArray   ' c(50) 
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
    Public formafarm() As Char = "                                                  ".ToCharArray   ' c(50) 
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
    Public casafarm() As Char = "      ".ToCharArray   ' c(6)  
    ''' <summary>
    ''' Stored as a plain 4-byte Integer, with no date type or conversion in this class.
    ''' </summary>
    Public data_agg As Integer  ' i4   
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public cvaluta() As Char = " ".ToCharArray   ' c(1)  
    ''' <summary>
    ''' prezzo, ticket and rimborso are 4-byte Integers that are copied as they are in both
    ''' directions, with no scaling or checks here.
    ''' </summary>
    Public prezzo As Integer  ' i4   
    Public ticket As Integer  ' i4   
    Public rimborso As Integer  ' i4   
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public caurimborso() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public finerimborso() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public prescrivibile() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public tiporicetta() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public stupefacente() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public doping() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public reddito() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public classessn() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public notassn() As Char = "  ".ToCharArray   ' c(2)  
    ''' <summary>
    ''' These are twelve unsigned one-byte fields (0 to 255) laid out back to back. Each is copied
    ''' unchanged by both conversion methods.
    ''' </summary>
    Public esbuffer01 As Byte  ' i1   
    Public esbuffer02 As Byte  ' i1   
    Public esbuffer03 As Byte  ' i1   
    Public esbuffer04 As Byte  ' i1   
    Public esbuffer05 As Byte  ' i1   
    Public esbuffer06 As Byte  ' i1   
    Public esbuffer07 As Byte  ' i1   
    Public esbuffer08 As Byte  ' i1   
    Public esbuffer09 As Byte  ' i1   
    Public esbuffer10 As Byte  ' i1   
    Public esbuffer11 As Byte  ' i1   
    Public esbuffer12 As Byte  ' i1   
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
    Public atc() As Char = "       ".ToCharArray   ' c(7)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
    Public codspe() As Char = "      ".ToCharArray   ' c(6)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public ctg() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public status() As Char = " ".ToCharArray   ' c(1)  
    ''' <summary>
    ''' Like data_agg, this field stays an Integer in both directions, so its meaning is fixed by
    ''' whoever writes it.
    ''' </summary>
    Public datacessazione As Integer  ' i4   
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public motivocessa() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public fontecessa() As Char = "  ".ToCharArray   ' c(2)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
    Public provvedimento() As Char = "   ".ToCharArray   ' c(3)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
    Public annoprovvedim() As Char = "    ".ToCharArray   ' c(4)  
    Public codicefoglio As Integer  ' i4   
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
    Public codscdtek() As Char = "      ".ToCharArray   ' c(6)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public pianoterapia() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public dv() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
    Public mi() As Char = " ".ToCharArray   ' c(1)  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
    Public codTabPt() As Char = "    ".ToCharArray   ' c(4)  
    ''' <summary>
    ''' The 90-char filler closes the record. Both conversions carry it, so whatever it holds
    ''' round-trips through the SQL-side object.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=90)> _
    Public filler() As Char = "                                                                                          ".ToCharArray   ' c(90) 

    ''' <summary>
    ''' Overwrites every field of this instance from sql, keeping each array's declared length so
    ''' the instance stays ready to marshal. It reads sql without any null check.
    ''' </summary>
    Public Sub FromMSSQL(ByVal sql As Garrinix.MSSQL.tSFBDF15)

        ' Passes this instance's existing arrays instead of assigning new ones, so the lengths set
        ' by the initializers stay as they are. How a string longer or shorter than the array gets
        ' fitted depends on General.CharsFromString.
        General.CharsFromString(minsan, sql.minsan)
        General.CharsFromString(nomecomm, sql.nomecomm)
        General.CharsFromString(formafarm, sql.formafarm)
        General.CharsFromString(casafarm, sql.casafarm)
        General.CharsFromString(cvaluta, sql.cvaluta)
        General.CharsFromString(caurimborso, sql.caurimborso)
        General.CharsFromString(finerimborso, sql.finerimborso)
        General.CharsFromString(prescrivibile, sql.prescrivibile)
        General.CharsFromString(tiporicetta, sql.tiporicetta)
        General.CharsFromString(stupefacente, sql.stupefacente)
        General.CharsFromString(doping, sql.doping)
        General.CharsFromString(reddito, sql.reddito)
        General.CharsFromString(classessn, sql.classessn)
        General.CharsFromString(notassn, sql.notassn)
        General.CharsFromString(atc, sql.atc)
        General.CharsFromString(codspe, sql.codspe)
        General.CharsFromString(ctg, sql.ctg)
        General.CharsFromString(status, sql.status)
        General.CharsFromString(motivocessa, sql.motivocessa)
        General.CharsFromString(fontecessa, sql.fontecessa)
        General.CharsFromString(provvedimento, sql.provvedimento)
        General.CharsFromString(annoprovvedim, sql.annoprovvedim)
        General.CharsFromString(codscdtek, sql.codscdtek)
        General.CharsFromString(pianoterapia, sql.pianoterapia)
        ' filler is handled here out of layout order. The order of these calls does not matter,
        ' because each one touches only its own field.
        General.CharsFromString(filler, sql.filler)
        General.CharsFromString(dv, sql.dv)
        General.CharsFromString(mi, sql.mi)
        General.CharsFromString(codTabPt, sql.codTabPt)
        ' Numeric fields are assigned directly, with no conversion or range check.
        keyfarm = sql.keyfarm
        data_agg = sql.data_agg
        prezzo = sql.prezzo
        ticket = sql.ticket
        rimborso = sql.rimborso
        esbuffer01 = sql.esbuffer01
        esbuffer02 = sql.esbuffer02
        esbuffer03 = sql.esbuffer03
        esbuffer04 = sql.esbuffer04
        esbuffer05 = sql.esbuffer05
        esbuffer06 = sql.esbuffer06
        esbuffer07 = sql.esbuffer07
        esbuffer08 = sql.esbuffer08
        esbuffer09 = sql.esbuffer09
        esbuffer10 = sql.esbuffer10
        esbuffer11 = sql.esbuffer11
        esbuffer12 = sql.esbuffer12
        datacessazione = sql.datacessazione
        codicefoglio = sql.codicefoglio

    End Sub

    ''' <summary>
    ''' Builds a new SQL-side object holding the same 28 text fields and 19 numeric fields that
    ''' FromMSSQL reads. A FromMSSQL followed by ToMSSQL therefore returns every field, with text
    ''' passing through both General helpers.
    ''' </summary>
    Public Function ToMSSQL() As Garrinix.MSSQL.tSFBDF15

        Dim ris As New Garrinix.MSSQL.tSFBDF15

        ' Each char array becomes a string through General.StringFromChars, the reverse of the
        ' helper FromMSSQL uses, so trimming or padding rules live in General.
        ris.minsan = General.StringFromChars(minsan)
        ris.nomecomm = General.StringFromChars(nomecomm)
        ris.formafarm = General.StringFromChars(formafarm)
        ris.casafarm = General.StringFromChars(casafarm)
        ris.cvaluta = General.StringFromChars(cvaluta)
        ris.caurimborso = General.StringFromChars(caurimborso)
        ris.finerimborso = General.StringFromChars(finerimborso)
        ris.prescrivibile = General.StringFromChars(prescrivibile)
        ris.tiporicetta = General.StringFromChars(tiporicetta)
        ris.stupefacente = General.StringFromChars(stupefacente)
        ris.doping = General.StringFromChars(doping)
        ris.reddito = General.StringFromChars(reddito)
        ris.classessn = General.StringFromChars(classessn)
        ris.notassn = General.StringFromChars(notassn)
        ris.atc = General.StringFromChars(atc)
        ris.codspe = General.StringFromChars(codspe)
        ris.ctg = General.StringFromChars(ctg)
        ris.status = General.StringFromChars(status)
        ris.motivocessa = General.StringFromChars(motivocessa)
        ris.fontecessa = General.StringFromChars(fontecessa)
        ris.provvedimento = General.StringFromChars(provvedimento)
        ris.annoprovvedim = General.StringFromChars(annoprovvedim)
        ris.codscdtek = General.StringFromChars(codscdtek)
        ris.pianoterapia = General.StringFromChars(pianoterapia)
        ' filler is returned as well, which keeps the trailing 90 characters available on the SQL
        ' side.
        ris.filler = General.StringFromChars(filler)
        ris.dv = General.StringFromChars(dv)
        ris.mi = General.StringFromChars(mi)
        ris.codTabPt = General.StringFromChars(codTabPt)
        ris.keyfarm = keyfarm
        ris.data_agg = data_agg
        ris.prezzo = prezzo
        ris.ticket = ticket
        ris.rimborso = rimborso
        ris.esbuffer01 = esbuffer01
        ris.esbuffer02 = esbuffer02
        ris.esbuffer03 = esbuffer03
        ris.esbuffer04 = esbuffer04
        ris.esbuffer05 = esbuffer05
        ris.esbuffer06 = esbuffer06
        ris.esbuffer07 = esbuffer07
        ris.esbuffer08 = esbuffer08
        ris.esbuffer09 = esbuffer09
        ris.esbuffer10 = esbuffer10
        ris.esbuffer11 = esbuffer11
        ris.esbuffer12 = esbuffer12
        ris.datacessazione = datacessazione
        ris.codicefoglio = codicefoglio

        ' The caller gets a fresh object each time, and later edits to this instance do not reach
        ' it.
        Return ris

    End Function

    ''' <summary>
    ''' This packed block holds nomecomm followed by formafarm, 50 + 50 = 100 characters. Its arrays
    ''' have no initializer and stay Nothing, so a caller must assign arrays of exactly these
    ''' lengths before marshaling it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class chiave5
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public nomecomm() As Char ' c(50)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public formafarm() As Char ' c(50)
    End Class

    ''' <summary>
    ''' Here casafarm comes before nomecomm, the reverse of their order in the record, giving 6 + 50
    ''' = 56 characters in one block.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
   Public Class chiave6
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public casafarm() As Char ' c(6)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public nomecomm() As Char ' c(50)
    End Class

    ''' <summary>
    ''' codspe followed by nomecomm gives 6 + 50 = 56 characters. The arrays must be assigned before
    ''' use, as in chiave5.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class chiave7
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public codspe() As Char ' c(6)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public nomecomm() As Char ' c(50)
    End Class

    ''' <summary>
    ''' atc followed by nomecomm gives 7 + 50 = 57 characters. Its lengths match the record's atc
    ''' and nomecomm fields, so the arrays can be filled from them directly.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class chiave8
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public atc() As Char ' c(7)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public nomecomm() As Char ' c(50)
    End Class

End Class

End Namespace
