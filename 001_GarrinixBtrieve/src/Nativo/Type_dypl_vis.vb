' Defines a packed, fixed-width record whose fields are marshalled byte for byte to and from an
' unmanaged buffer, and converts it to and from a dypl_vis object. FromMSSQL fills this layout
' from a dypl_vis, and ToMSSQL builds a new dypl_vis from it. Text fields go through the
' CharsFromString and StringFromChars helpers, while numeric fields are assigned directly. The
' nested chiave0 class describes the two leading key fields as a separate 8-byte block.
Imports System.Runtime.InteropServices
Imports Garrinix.MSSQL

Namespace Nativo

    ''' <summary>
    ''' Pack:=1 removes all padding, so each field's byte offset is the sum of the sizes before it.
    ''' Under CharSet.Ansi each Char in a ByValArray takes one byte, so the whole record is 1120
    ''' bytes. Changing the order or size of any field shifts every offset after it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_dypl_vis

        ''' <summary>
        ''' The two Int32 keys occupy offsets 0 to 7, the same bytes that chiave0 describes.
        ''' </summary>
        Public lcodcli As Int32                               'Chiave Primaria
        Public lcodvis As Int32                               'Chiave Primaria

        ''' <summary>
        ''' Each array starts with as many spaces as its SizeConst, so a new instance already holds
        ''' a space-filled field of the declared width. For example, protocollo starts as two spaces
        ''' at offsets 9 and 10.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public tipovis() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=2)> Public protocollo() As Char = "  ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public tipoamb() As Char = " ".ToCharArray
        ''' <summary>
        ''' The filler arrays are still copied in both conversion methods, so whatever bytes they
        ''' hold survive a round trip.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=3)> Public filler01() As Char = "   ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public completa() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public esterna() As Char = " ".ToCharArray
        ''' <summary>
        ''' With Pack:=1 this Int32 sits at offset 17, which is not a multiple of 4. The marshaller
        ''' handles this, but it must not be treated as an aligned value.
        ''' </summary>
        Public datasincro As Int32
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=4)> Public filler02() As Char = "    ".ToCharArray

        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public cuore() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public torace() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public addome() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public snc() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public sv() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=5)> Public filler03() As Char = "     ".ToCharArray

        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public piededx() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public piedesx() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public polsi() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public riflessi() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=9)> Public filler04() As Char = "         ".ToCharArray

        ''' <summary>
        ''' mispeso begins at offset 48, right after the 9-byte filler04. The sizes of the following
        ''' numeric fields alternate between 4 bytes (Single) and 2 bytes (Int16).
        ''' </summary>
        Public mispeso As Single
        Public misaltezza As Int16
        Public misbmi As Single
        Public mispaomax As Int16
        Public mispaomin As Int16
        Public misfreqcard As Int16
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public misbrasx() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public misorto() As Char = " ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1)> Public misritmo() As Char = " ".ToCharArray

        Public mistorace As Int16
        Public misaddome As Int16

        Public misvita As Int16
        Public misbacino As Int16
        Public miscosce As Int16

        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=3)> Public filler05() As Char = "   ".ToCharArray
        ''' <summary>
        ''' codreferto covers offsets 80 to 109 and is followed by filler06 at offsets 110 to 119.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=30)> Public codreferto() As Char = "                              ".ToCharArray
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=10)> Public filler06() As Char = "          ".ToCharArray
        ''' <summary>
        ''' note covers the last 1000 bytes, offsets 120 to 1119, so it ends the 1120-byte record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, Sizeconst:=1000)> Public note() As Char = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                        ".ToCharArray

        ''' <summary>
        ''' Overwrites every field of this instance from sql and leaves no field unchanged. Any
        ''' field added to the layout must also be added here and in ToMSSQL, or it will be lost in
        ''' a round trip.
        ''' </summary>
        Sub FromMSSQL(ByVal sql As dypl_vis)

            ' Text fields are written into the existing arrays, whose lengths were set by the
            ' initializers to match SizeConst.
            CharsFromString(Me.tipovis, sql.tipovis)
            CharsFromString(Me.protocollo, sql.protocollo)
            CharsFromString(Me.tipoamb, sql.tipoamb)
            CharsFromString(Me.filler01, sql.filler01)
            CharsFromString(Me.completa, sql.completa)
            CharsFromString(Me.esterna, sql.esterna)
            CharsFromString(Me.filler02, sql.filler02)
            CharsFromString(Me.cuore, sql.cuore)
            CharsFromString(Me.torace, sql.torace)
            CharsFromString(Me.addome, sql.addome)
            CharsFromString(Me.snc, sql.snc)
            CharsFromString(Me.sv, sql.sv)
            CharsFromString(Me.filler03, sql.filler03)
            CharsFromString(Me.piededx, sql.piededx)
            CharsFromString(Me.piedesx, sql.piedesx)
            CharsFromString(Me.polsi, sql.polsi)
            CharsFromString(Me.riflessi, sql.riflessi)
            CharsFromString(Me.filler04, sql.filler04)
            CharsFromString(Me.misbrasx, sql.misbrasx)
            CharsFromString(Me.misorto, sql.misorto)
            CharsFromString(Me.misritmo, sql.misritmo)
            CharsFromString(Me.filler05, sql.filler05)
            CharsFromString(Me.codreferto, sql.codreferto)
            CharsFromString(Me.filler06, sql.filler06)
            CharsFromString(Me.note, sql.note)

            ' The key fields are copied without .Value, unlike the measurement fields below.
            Me.lcodcli = sql.lcodcli
            Me.lcodvis = sql.lcodvis
            ' From here on, each value is read through .Value and narrowed into the fixed field
            ' type: Int32, Single or Int16.
            Me.datasincro = sql.datasincro.Value
            Me.mispeso = sql.mispeso.Value
            Me.misaltezza = sql.misaltezza.Value
            Me.misbmi = sql.misbmi.Value
            Me.mispaomax = sql.mispaomax.Value
            Me.mispaomin = sql.mispaomin.Value
            Me.misfreqcard = sql.misfreqcard.Value
            Me.mistorace = sql.mistorace.Value
            Me.misaddome = sql.misaddome.Value
            Me.misvita = sql.misvita.Value
            Me.misbacino = sql.misbacino.Value
            Me.miscosce = sql.miscosce.Value

        End Sub


        ''' <summary>
        ''' Builds and returns a new dypl_vis whose fields mirror this record in the same order as
        ''' FromMSSQL. It does not change this instance.
        ''' </summary>
        Function ToMSSQL() As dypl_vis

            Dim h As New dypl_vis

            ' Each fixed-width character array becomes a string on the new object, including the
            ' filler arrays.
            h.tipovis = StringFromChars(Me.tipovis)
            h.protocollo = StringFromChars(Me.protocollo)
            h.tipoamb = StringFromChars(Me.tipoamb)
            h.filler01 = StringFromChars(Me.filler01)
            h.completa = StringFromChars(Me.completa)
            h.esterna = StringFromChars(Me.esterna)
            h.filler02 = StringFromChars(Me.filler02)
            h.cuore = StringFromChars(Me.cuore)
            h.torace = StringFromChars(Me.torace)
            h.addome = StringFromChars(Me.addome)
            h.snc = StringFromChars(Me.snc)
            h.sv = StringFromChars(Me.sv)
            h.filler03 = StringFromChars(Me.filler03)
            h.piededx = StringFromChars(Me.piededx)
            h.piedesx = StringFromChars(Me.piedesx)
            h.polsi = StringFromChars(Me.polsi)
            h.riflessi = StringFromChars(Me.riflessi)
            h.filler04 = StringFromChars(Me.filler04)
            h.misbrasx = StringFromChars(Me.misbrasx)
            h.misorto = StringFromChars(Me.misorto)
            h.misritmo = StringFromChars(Me.misritmo)
            h.filler05 = StringFromChars(Me.filler05)
            h.codreferto = StringFromChars(Me.codreferto)
            h.filler06 = StringFromChars(Me.filler06)
            h.note = StringFromChars(Me.note)

            ' Numeric fields are assigned directly, without the .Value reads that FromMSSQL uses
            ' in the other direction.
            h.lcodcli = Me.lcodcli
            h.lcodvis = Me.lcodvis
            h.datasincro = Me.datasincro
            h.mispeso = Me.mispeso
            h.misaltezza = Me.misaltezza
            h.misbmi = Me.misbmi
            h.mispaomax = Me.mispaomax
            h.mispaomin = Me.mispaomin
            h.misfreqcard = Me.misfreqcard
            h.mistorace = Me.mistorace
            h.misaddome = Me.misaddome
            h.misvita = Me.misvita
            h.misbacino = Me.misbacino
            h.miscosce = Me.miscosce

            ' Each call returns a separate object, so changes to it do not write back into this
            ' record.
            Return h

        End Function

        ''' <summary>
        ''' This key layout repeats the record's first two Int32 fields with the same packing,
        ''' giving an 8-byte block that matches offsets 0 to 7 of Type_dypl_vis.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Class chiave0

            Public lcodcli As Int32                               'Chiave Primaria
            Public lcodvis As Int32                               'Chiave Primaria

        End Class

    End Class

End Namespace
