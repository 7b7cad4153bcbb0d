' Describes one fixed-length record as a class that the interop marshaler can copy to and from an
' unmanaged buffer, field by field in declaration order. Each String is stored inline at its
' SizeConst width, and each Int32 or Byte at its native size. The managed fields therefore map
' directly onto byte offsets in the record.
Imports System.Runtime.InteropServices

Namespace Nativo
''' <summary>
''' Sequential layout with Pack:=1 places the fields back to back with no alignment padding, so an
''' Int32 that follows an odd-width string starts at an unaligned offset. Reordering, adding or
''' resizing any field shifts every later offset.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Public Class Type_tsfbdf18
    Public keyfarm As Int32
    ''' <summary>
    ''' ByValTStr embeds a fixed block of SizeConst characters rather than a pointer, and the
    ''' marshaler keeps room for a terminating null inside that block.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=9)> Public minsan As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=50)> Public nomecomm As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=50)> Public formafarm As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=6)> Public casafarm As String
    Public data_agg As Int32
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public cvaluta As String
    Public prezzo As Int32
    Public ticket As Int32
    Public rimborso As Int32
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public caurimborso As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public finerimborso As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public prescrivibile As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public tiporicetta As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public stupefacente As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public doping As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public reddito As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public classessn As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public notassn As String
    ''' <summary>
    ''' Twelve single Byte fields fill twelve consecutive positions as separate members rather than
    ''' as one array.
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
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=7)> Public atc As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=6)> Public codspe As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public ctg As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public status As String
    Public datacessazione As Int32
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public motivocessa As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=2)> Public fontecessa As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=3)> Public provvedimento As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=4)> Public annoprovvedim As String
    Public codicefoglio As Int32
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=6)> Public codscdtek As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public pianoterapia As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public dv As String
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=1)> Public mi As String
    ''' <summary>
    ''' A 94-character block closes the record after all the named fields.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=94)> Public filler As String
End Class
End Namespace
