' Converts one fixed-width record between a byte-packed layout for native marshaling and a
' Garrinix.MSSQL.anagpaz object. FromMSSQL overwrites this instance from an anagpaz, and ToMSSQL
' builds a new anagpaz from it. In both directions text passes through General.CharsFromString or
' General.StringFromChars, while the numeric fields are copied directly. The nested chiave classes
' are smaller buffers, laid out the same way, that hold key values. The order of the field
' declarations is the binary layout, so adding, moving or resizing a field shifts every offset
' after it.
Imports System.Runtime.InteropServices


Namespace Nativo
''' <summary>
''' Pack:=1 removes the alignment padding between fields. With default packing, the Double datan
''' would be pushed from offset 66 (4 bytes for codcli, then 1+30+30+1 characters) to offset 72.
''' Here it stays at 66. At one byte per Char the text totals 558 bytes and the numbers 42, so the
''' record is 600 bytes.
''' </summary>
<StructLayout( LayoutKind.Sequential, Pack:=1 )> _
Public Class Type_anagpaz
  ''' <summary>
  ''' Occupies bytes 0 to 3, so status begins at offset 4.
  ''' </summary>
  Public codcli As Integer
  ''' <summary>
  ''' Every Char array starts as spaces with exactly its SizeConst length, so a new instance can be
  ''' marshaled at once and any unset field goes out blank. The marshaler refuses an embedded array
  ''' shorter than its SizeConst, so any replacement array must keep the same length.
  ''' </summary>
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public status() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
  Public cognome() As Char = "                              ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
  Public Nome() As Char = "                              ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public sesso() As Char = " ".ToCharArray()
  ''' <summary>
  ''' datan, datas, datar and datad are plain Doubles. FromMSSQL and ToMSSQL copy them unchanged,
  ''' and nothing here interprets their values.
  ''' </summary>
  Public datan As Double
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public luogon() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public vianum() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public citta() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=2 )> _
  Public pv() As Char = "  ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=5 )> _
  Public cap() As Char = "     ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=16 )> _
  Public codfis() As Char = "                ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=11 )> _
  Public npi() As Char = "           ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=20 )> _
  Public tel1() As Char = "                    ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=20 )> _
  Public tel2() As Char = "                    ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public smil() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public stciv() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public Prof() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public TitStud() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public Rel() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public Cittad() As Char = "       ".ToCharArray()
  ''' <summary>
  ''' nucleo, regione and pvismax are two-byte Shorts. At one byte per Char, nucleo starts at offset
  ''' 310, directly after Cittad ends at 309, with no alignment gap.
  ''' </summary>
  Public nucleo As Short
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=2 )> _
  Public Gp() As Char = "  ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=3 )> _
  Public uls() As Char = "   ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
  Public distretto() As Char = "                              ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=16 )> _
  Public codreg() As Char = "                ".ToCharArray()
  ''' <summary>
  ''' Because of Pack:=1, the eight bytes of datas sit directly between codreg and codmed and need
  ''' not start on an eight-byte boundary.
  ''' </summary>
  Public datas As Double
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public codmed() As Char = "       ".ToCharArray()
  Public regione As Short
  Public datar As Double
  Public datad As Double
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=7 )> _
  Public causadecesso() As Char = "       ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public luogodecesso() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public motivo() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=2 )> _
  Public gruppos() As Char = "  ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public rh() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public avis() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public aido() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public admo() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public hbs() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public hiv() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public hav() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public hcv() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public pvis() As Char = " ".ToCharArray()
  Public pvismax As Short
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public memofarma() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public ls675() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public domusvianum() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=40 )> _
  Public domuscitta() As Char = "                                        ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=2 )> _
  Public domuspv() As Char = "  ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=5 )> _
  Public domuscap() As Char = "     ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=3 )> _
  Public domusuls() As Char = "   ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
  Public domusdistretto() As Char = "                              ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public checkinfluenza() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public acconsenterete() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public pazientetao() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=2 )> _
  Public catassssn() As Char = "  ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public consensoASL() As Char = " ".ToCharArray()
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
  Public consensoA89() As Char = " ".ToCharArray()
  ''' <summary>
  ''' filler pads the record to its fixed length. Both conversions copy it like any other text field
  ''' instead of resetting it to spaces.
  ''' </summary>
  <MarshalAs( UnmanagedType.ByValArray, sizeconst:=14 )> _
  Public filler() As Char = "              ".ToCharArray()
  ''' <summary>
  ''' Overwrites all 52 Char arrays and all eight numeric fields from sql. Each text field is handed
  ''' to General.CharsFromString together with this instance's preallocated array, and the numeric
  ''' fields are then assigned directly. Because the arrays are reused rather than replaced, their
  ''' lengths should continue to match the SizeConst values the layout requires.
  ''' </summary>
  Public Sub FromMSSQL( ByVal sql As Garrinix.MSSQL.anagpaz )
    General.CharsFromString( status, sql.status )
    General.CharsFromString( cognome, sql.cognome )
    General.CharsFromString( Nome, sql.Nome )
    General.CharsFromString( sesso, sql.sesso )
    General.CharsFromString( luogon, sql.luogon )
    General.CharsFromString( vianum, sql.vianum )
    General.CharsFromString( citta, sql.citta )
    General.CharsFromString( pv, sql.pv )
    General.CharsFromString( cap, sql.cap )
    General.CharsFromString( codfis, sql.codfis )
    General.CharsFromString( npi, sql.npi )
    General.CharsFromString( tel1, sql.tel1 )
    General.CharsFromString( tel2, sql.tel2 )
    General.CharsFromString( smil, sql.smil )
    General.CharsFromString( stciv, sql.stciv )
    General.CharsFromString( Prof, sql.Prof )
    General.CharsFromString( TitStud, sql.TitStud )
    General.CharsFromString( Rel, sql.Rel )
    General.CharsFromString( Cittad, sql.Cittad )
    General.CharsFromString( Gp, sql.Gp )
    General.CharsFromString( uls, sql.uls )
    General.CharsFromString( distretto, sql.distretto )
    General.CharsFromString( codreg, sql.codreg )
    General.CharsFromString( codmed, sql.codmed )
    General.CharsFromString( causadecesso, sql.causadecesso )
    General.CharsFromString( luogodecesso, sql.luogodecesso )
    General.CharsFromString( motivo, sql.motivo )
    General.CharsFromString( gruppos, sql.gruppos )
    General.CharsFromString( rh, sql.rh )
    General.CharsFromString( avis, sql.avis )
    General.CharsFromString( aido, sql.aido )
    General.CharsFromString( admo, sql.admo )
    General.CharsFromString( hbs, sql.hbs )
    General.CharsFromString( hiv, sql.hiv )
    General.CharsFromString( hav, sql.hav )
    General.CharsFromString( hcv, sql.hcv )
    General.CharsFromString( pvis, sql.pvis )
    General.CharsFromString( memofarma, sql.memofarma )
    General.CharsFromString( ls675, sql.ls675 )
    General.CharsFromString( domusvianum, sql.domusvianum )
    General.CharsFromString( domuscitta, sql.domuscitta )
    General.CharsFromString( domuspv, sql.domuspv )
    General.CharsFromString( domuscap, sql.domuscap )
    General.CharsFromString( domusuls, sql.domusuls )
    General.CharsFromString( domusdistretto, sql.domusdistretto )
    General.CharsFromString( checkinfluenza, sql.checkinfluenza )
    General.CharsFromString( acconsenterete, sql.acconsenterete )
    General.CharsFromString( pazientetao, sql.pazientetao )
    General.CharsFromString( catassssn, sql.catassssn )
    General.CharsFromString( consensoASL, sql.consensoASL )
    General.CharsFromString( consensoA89, sql.consensoA89 )
    General.CharsFromString( filler, sql.filler )

    ' The numeric group mirrors the one at the end of ToMSSQL, field for field, so the two methods
    ' stay symmetric.
    codcli = sql.codcli
    datan = sql.datan
    nucleo = sql.nucleo
    datas = sql.datas
    regione = sql.regione
    datar = sql.datar
    datad = sql.datad
    pvismax = sql.pvismax
  End Sub
  ''' <summary>
  ''' Creates a new anagpaz on each call and fills it from the current field values, reversing
  ''' FromMSSQL field for field. Each of the 52 arrays goes through General.StringFromChars, and the
  ''' same eight numeric fields are copied back. Calling FromMSSQL and then ToMSSQL reproduces the
  ''' record as far as the two General helpers keep the text unchanged.
  ''' </summary>
  Public Function ToMSSQL() As Garrinix.MSSQL.anagpaz
    Dim sql As New Garrinix.MSSQL.anagpaz
    sql.status = General.StringFromChars( status )
    sql.cognome = General.StringFromChars( cognome )
    sql.Nome = General.StringFromChars( Nome )
    sql.sesso = General.StringFromChars( sesso )
    sql.luogon = General.StringFromChars( luogon )
    sql.vianum = General.StringFromChars( vianum )
    sql.citta = General.StringFromChars( citta )
    sql.pv = General.StringFromChars( pv )
    sql.cap = General.StringFromChars( cap )
    sql.codfis = General.StringFromChars( codfis )
    sql.npi = General.StringFromChars( npi )
    sql.tel1 = General.StringFromChars( tel1 )
    sql.tel2 = General.StringFromChars( tel2 )
    sql.smil = General.StringFromChars( smil )
    sql.stciv = General.StringFromChars( stciv )
    sql.Prof = General.StringFromChars( Prof )
    sql.TitStud = General.StringFromChars( TitStud )
    sql.Rel = General.StringFromChars( Rel )
    sql.Cittad = General.StringFromChars( Cittad )
    sql.Gp = General.StringFromChars( Gp )
    sql.uls = General.StringFromChars( uls )
    sql.distretto = General.StringFromChars( distretto )
    sql.codreg = General.StringFromChars( codreg )
    sql.codmed = General.StringFromChars( codmed )
    sql.causadecesso = General.StringFromChars( causadecesso )
    sql.luogodecesso = General.StringFromChars( luogodecesso )
    sql.motivo = General.StringFromChars( motivo )
    sql.gruppos = General.StringFromChars( gruppos )
    sql.rh = General.StringFromChars( rh )
    sql.avis = General.StringFromChars( avis )
    sql.aido = General.StringFromChars( aido )
    sql.admo = General.StringFromChars( admo )
    sql.hbs = General.StringFromChars( hbs )
    sql.hiv = General.StringFromChars( hiv )
    sql.hav = General.StringFromChars( hav )
    sql.hcv = General.StringFromChars( hcv )
    sql.pvis = General.StringFromChars( pvis )
    sql.memofarma = General.StringFromChars( memofarma )
    sql.ls675 = General.StringFromChars( ls675 )
    sql.domusvianum = General.StringFromChars( domusvianum )
    sql.domuscitta = General.StringFromChars( domuscitta )
    sql.domuspv = General.StringFromChars( domuspv )
    sql.domuscap = General.StringFromChars( domuscap )
    sql.domusuls = General.StringFromChars( domusuls )
    sql.domusdistretto = General.StringFromChars( domusdistretto )
    sql.checkinfluenza = General.StringFromChars( checkinfluenza )
    sql.acconsenterete = General.StringFromChars( acconsenterete )
    sql.pazientetao = General.StringFromChars( pazientetao )
    sql.catassssn = General.StringFromChars( catassssn )
    sql.consensoASL = General.StringFromChars( consensoASL )
    sql.consensoA89 = General.StringFromChars( consensoA89 )
    sql.filler = General.StringFromChars( filler )

    sql.codcli = codcli
    sql.datan = datan
    sql.nucleo = nucleo
    sql.datas = datas
    sql.regione = regione
    sql.datar = datar
    sql.datad = datad
    sql.pvismax = pvismax

    Return sql
  End Function

  ''' <summary>
  ''' Key buffer for searches by surname then first name. Field order sets the order of the key
  ''' segments. Under CharSet.Ansi each Char marshals as one byte, so this buffer is 60 bytes.
  ''' </summary>
  <StructLayout( LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi )> _
  Public Class chiave1
    ''' <summary>
    ''' Unlike the record fields, the key arrays have no initializer and start as Nothing. The
    ''' caller has to assign an array of the declared 30 characters to each one before the buffer is
    ''' marshaled.
    ''' </summary>
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
    Public cognome() As Char
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
    Public Nome() As Char
  End Class
  ''' <summary>
  ''' Key made of status followed by surname and first name as a single 60-character block. That is
  ''' 61 characters, or 61 bytes under CharSet.Ansi.
  ''' </summary>
  <StructLayout( LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi )> _
  Public Class chiave4
    ''' <summary>
    ''' status comes first, so its one-character segment precedes the name block in the key. Its
    ''' width matches the record's status field.
    ''' </summary>
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=1 )> _
    Public status() As Char
    ''' <summary>
    ''' The 60-character block matches the record's 30-character cognome followed by its
    ''' 30-character Nome. A caller can therefore fill it by joining those two arrays in that order.
    ''' </summary>
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=60 )> _
    Public cognomeNome() As Char
  End Class
  ''' <summary>
  ''' The same 60 bytes as chiave1, with the fields swapped: the first-name segment comes ahead of
  ''' the surname segment in this key. As in the other key classes, the arrays start unassigned.
  ''' </summary>
  <StructLayout( LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi )> _
  Public Class chiave6
    ''' <summary>
    ''' Nome is declared first here, so it takes bytes 0 to 29 and cognome takes bytes 30 to 59.
    ''' This is the reverse of chiave1.
    ''' </summary>
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
    Public Nome() As Char
    <MarshalAs( UnmanagedType.ByValArray, sizeconst:=30 )> _
    Public cognome() As Char
  End Class
End Class
End Namespace
