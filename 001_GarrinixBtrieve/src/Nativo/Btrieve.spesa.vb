Imports Garrinix.Telematica.Modules
Imports System.Runtime.InteropServices


Namespace Nativo
''' <summary>
''' Pack:=1 removes alignment padding, so each field's offset is the sum of the sizes of the fields
''' declared before it. The declaration order is therefore part of the binary format: moving,
''' inserting, removing or retyping any field shifts every later offset. Because this is a Class and
''' not a Structure, instances are passed by reference, so FromMSSQL changes the caller's own
''' object.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class Type_spesa

    ''' <summary>
    ''' anno takes 2 bytes at offset 0 and codcli takes 4 bytes at offset 2, which are exactly the
    ''' bytes chiave0 describes; codreg therefore begins at offset 6.
    ''' </summary>
    Public anno As Short
    Public codcli As Integer
    ''' <summary>
    ''' ByValArray with SizeConst:=16 embeds the characters inline in the block rather than as a
    ''' reference. The initializer is exactly sixteen spaces, so a fresh instance already holds an
    ''' array of the declared length. FromMSSQL fills this existing array through CharsFromString
    ''' rather than assigning a new one, so keep the literal's length equal to SizeConst whenever
    ''' either of them changes.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public codreg() As Char = "                ".ToCharArray()

    ''' <summary>
    ''' First of twelve groups with identical shape: four Classe Integers (A, B, C, H), then seven
    ''' stato/paz pairs. That is 18 Integers, or 72 bytes, per group and 864 bytes for all twelve.
    ''' Group n begins (n - 1) * 72 bytes after this field; for example, group 5 begins 4 * 72 = 288
    ''' bytes after it.
    ''' </summary>
    Public classeA1 As Integer ': Numerico
    Public classeb1 As Integer ': Numerico
    Public classec1 As Integer ': Numerico
    Public classeh1 As Integer ': Numerico

    ''' <summary>
    ''' The pairs always put stato before paz, in the order eslab, acc, vspec, pspec, riab, auxt,
    ''' altro. That order repeats in every group and in both conversion methods.
    ''' </summary>
    Public eslab_stato1 As Integer ': Numerico
    Public eslab_paz1 As Integer ': Numerico
    Public acc_stato1 As Integer ': Numerico
    Public acc_paz1 As Integer ': Numerico
    Public vspec_stato1 As Integer ': Numerico
    Public vspec_paz1 As Integer ': Numerico
    Public pspec_stato1 As Integer ': Numerico
    Public pspec_paz1 As Integer ': Numerico
    Public riab_stato1 As Integer ': Numerico
    Public riab_paz1 As Integer ': Numerico
    Public auxt_stato1 As Integer ': Numerico
    Public auxt_paz1 As Integer ': Numerico
    Public altro_stato1 As Integer ': Numerico
    Public altro_paz1 As Integer ': Numerico

    ''' <summary>
    ''' Group 2 begins 72 bytes after classeA1. Its casing differs from group 1 (ClasseB2 versus
    ''' classeb1), which has no effect because Visual Basic identifiers are case-insensitive, and
    ''' the conversion methods bind either spelling to the same member.
    ''' </summary>
    Public ClasseA2 As Integer ': Numerico
    Public ClasseB2 As Integer ': Numerico
    Public ClasseC2 As Integer ': Numerico
    Public ClasseH2 As Integer ': Numerico


    Public Eslab_stato2 As Integer ': Numerico
    Public Eslab_paz2 As Integer ': Numerico
    Public Acc_Stato2 As Integer ': Numerico
    Public Acc_Paz2 As Integer ': Numerico
    Public Vspec_Stato2 As Integer ': Numerico
    Public Vspec_Paz2 As Integer ': Numerico
    Public Pspec_Stato2 As Integer ': Numerico
    Public Pspec_Paz2 As Integer ': Numerico
    Public Riab_stato2 As Integer ': Numerico
    Public Riab_Paz2 As Integer ': Numerico
    Public Auxt_Stato2 As Integer ': Numerico
    Public Auxt_paz2 As Integer ': Numerico
    Public Altro_stato2 As Integer ': Numerico
    Public Altro_Paz2 As Integer ': Numerico

    ''' <summary>
    ''' Group 3 begins 144 bytes after classeA1.
    ''' </summary>
    Public ClasseA3 As Integer ': Numerico
    Public ClasseB3 As Integer ': Numerico
    Public ClasseC3 As Integer ': Numerico
    Public ClasseH3 As Integer ': Numerico


    Public Eslab_stato3 As Integer ': Numerico
    Public Eslab_Paz3 As Integer ': Numerico
    Public Acc_Stato3 As Integer ': Numerico
    Public Acc_Paz3 As Integer ': Numerico
    Public Vspec_Stato3 As Integer ': Numerico
    Public Vspec_Paz3 As Integer ': Numerico
    Public Pspec_Stato3 As Integer ': Numerico
    Public Pspec_Paz3 As Integer ': Numerico
    Public Riab_stato3 As Integer ': Numerico
    Public Riab_Paz3 As Integer ': Numerico
    Public Auxt_Stato3 As Integer ': Numerico
    Public Auxt_paz3 As Integer ': Numerico
    Public Altro_stato3 As Integer ': Numerico
    Public Altro_Paz3 As Integer ': Numerico


    ''' <summary>
    ''' Group 4 begins 216 bytes after classeA1.
    ''' </summary>
    Public ClasseA4 As Integer ': Numerico
    Public ClasseB4 As Integer ': Numerico
    Public ClasseC4 As Integer ': Numerico
    Public ClasseH4 As Integer ': Numerico


    Public Eslab_stato4 As Integer ': Numerico
    Public Eslab_Paz4 As Integer ': Numerico
    Public Acc_Stato4 As Integer ': Numerico
    Public Acc_Paz4 As Integer ': Numerico
    Public Vspec_Stato4 As Integer ': Numerico
    Public Vspec_Paz4 As Integer ': Numerico
    Public Pspec_Stato4 As Integer ': Numerico
    Public Pspec_Paz4 As Integer ': Numerico
    Public Riab_stato4 As Integer ': Numerico
    Public Riab_Paz4 As Integer ': Numerico
    Public Auxt_Stato4 As Integer ': Numerico
    Public Auxt_paz4 As Integer ': Numerico
    Public Altro_stato4 As Integer ': Numerico
    Public Altro_Paz4 As Integer ': Numerico

    ''' <summary>
    ''' Group 5 begins 288 bytes after classeA1.
    ''' </summary>
    Public ClasseA5 As Integer ': Numerico
    Public ClasseB5 As Integer ': Numerico
    Public ClasseC5 As Integer ': Numerico
    Public ClasseH5 As Integer ': Numerico


    Public Eslab_stato5 As Integer ': Numerico
    Public Eslab_Paz5 As Integer ': Numerico
    Public Acc_Stato5 As Integer ': Numerico
    Public Acc_Paz5 As Integer ': Numerico
    Public Vspec_Stato5 As Integer ': Numerico
    Public Vspec_Paz5 As Integer ': Numerico
    Public Pspec_Stato5 As Integer ': Numerico
    Public Pspec_Paz5 As Integer ': Numerico
    Public Riab_stato5 As Integer ': Numerico
    Public Riab_Paz5 As Integer ': Numerico
    Public Auxt_Stato5 As Integer ': Numerico
    Public Auxt_paz5 As Integer ': Numerico
    Public Altro_stato5 As Integer ': Numerico
    Public Altro_Paz5 As Integer ': Numerico

    ''' <summary>
    ''' Group 6 begins 360 bytes after classeA1.
    ''' </summary>
    Public ClasseA6 As Integer ': Numerico
    Public ClasseB6 As Integer ': Numerico
    Public ClasseC6 As Integer ': Numerico
    Public ClasseH6 As Integer ': Numerico


    Public Eslab_stato6 As Integer ': Numerico
    Public Eslab_Paz6 As Integer ': Numerico
    Public Acc_Stato6 As Integer ': Numerico
    Public Acc_Paz6 As Integer ': Numerico
    Public Vspec_Stato6 As Integer ': Numerico
    Public Vspec_Paz6 As Integer ': Numerico
    Public Pspec_Stato6 As Integer ': Numerico
    Public Pspec_Paz6 As Integer ': Numerico
    Public Riab_stato6 As Integer ': Numerico
    Public Riab_Paz6 As Integer ': Numerico
    Public Auxt_Stato6 As Integer ': Numerico
    Public Auxt_paz6 As Integer ': Numerico
    Public Altro_stato6 As Integer ': Numerico
    Public Altro_Paz6 As Integer ': Numerico

    ''' <summary>
    ''' Group 7 begins 432 bytes after classeA1.
    ''' </summary>
    Public ClasseA7 As Integer ': Numerico
    Public ClasseB7 As Integer ': Numerico
    Public ClasseC7 As Integer ': Numerico
    Public ClasseH7 As Integer ': Numerico


    Public Eslab_stato7 As Integer ': Numerico
    Public Eslab_Paz7 As Integer ': Numerico
    Public Acc_Stato7 As Integer ': Numerico
    Public Acc_Paz7 As Integer ': Numerico
    Public Vspec_Stato7 As Integer ': Numerico
    Public Vspec_Paz7 As Integer ': Numerico
    Public Pspec_Stato7 As Integer ': Numerico
    Public Pspec_Paz7 As Integer ': Numerico
    Public Riab_stato7 As Integer ': Numerico
    Public Riab_Paz7 As Integer ': Numerico
    Public Auxt_Stato7 As Integer ': Numerico
    Public Auxt_paz7 As Integer ': Numerico
    Public Altro_stato7 As Integer ': Numerico
    Public Altro_Paz7 As Integer ': Numerico

    ''' <summary>
    ''' Group 8 begins 504 bytes after classeA1.
    ''' </summary>
    Public ClasseA8 As Integer ': Numerico
    Public ClasseB8 As Integer ': Numerico
    Public ClasseC8 As Integer ': Numerico
    Public ClasseH8 As Integer ': Numerico


    Public Eslab_stato8 As Integer ': Numerico
    Public Eslab_Paz8 As Integer ': Numerico
    Public Acc_Stato8 As Integer ': Numerico
    Public Acc_Paz8 As Integer ': Numerico
    Public Vspec_Stato8 As Integer ': Numerico
    Public Vspec_Paz8 As Integer ': Numerico
    Public Pspec_Stato8 As Integer ': Numerico
    Public Pspec_Paz8 As Integer ': Numerico
    Public Riab_stato8 As Integer ': Numerico
    Public Riab_Paz8 As Integer ': Numerico
    Public Auxt_Stato8 As Integer ': Numerico
    Public Auxt_paz8 As Integer ': Numerico
    Public Altro_stato8 As Integer ': Numerico
    Public Altro_Paz8 As Integer ': Numerico

    ''' <summary>
    ''' Group 9 begins 576 bytes after classeA1.
    ''' </summary>
    Public ClasseA9 As Integer ': Numerico
    Public ClasseB9 As Integer ': Numerico
    Public ClasseC9 As Integer ': Numerico
    Public ClasseH9 As Integer ': Numerico


    Public Eslab_stato9 As Integer ': Numerico
    Public Eslab_Paz9 As Integer ': Numerico
    Public Acc_Stato9 As Integer ': Numerico
    Public Acc_Paz9 As Integer ': Numerico
    Public Vspec_Stato9 As Integer ': Numerico
    Public Vspec_Paz9 As Integer ': Numerico
    Public Pspec_Stato9 As Integer ': Numerico
    Public Pspec_Paz9 As Integer ': Numerico
    Public Riab_stato9 As Integer ': Numerico
    Public Riab_Paz9 As Integer ': Numerico
    Public Auxt_Stato9 As Integer ': Numerico
    Public Auxt_paz9 As Integer ': Numerico
    Public Altro_stato9 As Integer ': Numerico
    Public Altro_Paz9 As Integer ': Numerico

    ''' <summary>
    ''' Group 10 begins 648 bytes after classeA1.
    ''' </summary>
    Public ClasseA10 As Integer ': Numerico
    Public ClasseB10 As Integer ': Numerico
    Public ClasseC10 As Integer ': Numerico
    Public ClasseH10 As Integer ': Numerico


    Public Eslab_stato10 As Integer ': Numerico
    Public Eslab_Paz10 As Integer ': Numerico
    Public Acc_Stato10 As Integer ': Numerico
    Public Acc_Paz10 As Integer ': Numerico
    Public Vspec_Stato10 As Integer ': Numerico
    Public Vspec_Paz10 As Integer ': Numerico
    Public Pspec_Stato10 As Integer ': Numerico
    Public Pspec_Paz10 As Integer ': Numerico
    Public Riab_stato10 As Integer ': Numerico
    Public Riab_Paz10 As Integer ': Numerico
    Public Auxt_Stato10 As Integer ': Numerico
    Public Auxt_paz10 As Integer ': Numerico
    Public Altro_stato10 As Integer ': Numerico
    Public Altro_Paz10 As Integer ': Numerico

    ''' <summary>
    ''' Group 11 begins 720 bytes after classeA1.
    ''' </summary>
    Public ClasseA11 As Integer ': Numerico
    Public ClasseB11 As Integer ': Numerico
    Public ClasseC11 As Integer ': Numerico
    Public ClasseH11 As Integer ': Numerico


    Public Eslab_stato11 As Integer ': Numerico
    Public Eslab_Paz11 As Integer ': Numerico
    Public Acc_Stato11 As Integer ': Numerico
    Public Acc_Paz11 As Integer ': Numerico
    Public Vspec_Stato11 As Integer ': Numerico
    Public Vspec_Paz11 As Integer ': Numerico
    Public Pspec_Stato11 As Integer ': Numerico
    Public Pspec_Paz11 As Integer ': Numerico
    Public Riab_stato11 As Integer ': Numerico
    Public Riab_Paz11 As Integer ': Numerico
    Public Auxt_Stato11 As Integer ': Numerico
    Public Auxt_paz11 As Integer ': Numerico
    Public Altro_stato11 As Integer ': Numerico
    Public Altro_Paz11 As Integer ': Numerico

    ''' <summary>
    ''' Group 12 begins 792 bytes after classeA1 and ends at 864, where cValuta begins.
    ''' </summary>
    Public ClasseA12 As Integer ': Numerico
    Public ClasseB12 As Integer ': Numerico
    Public ClasseC12 As Integer ': Numerico
    Public ClasseH12 As Integer ': Numerico


    Public Eslab_stato12 As Integer ': Numerico
    Public Eslab_Paz12 As Integer ': Numerico
    Public Acc_Stato12 As Integer ': Numerico
    Public Acc_Paz12 As Integer ': Numerico
    Public Vspec_Stato12 As Integer ': Numerico
    Public Vspec_Paz12 As Integer ': Numerico
    Public Pspec_Stato12 As Integer ': Numerico
    Public Pspec_Paz12 As Integer ': Numerico
    Public Riab_stato12 As Integer ': Numerico
    Public Riab_Paz12 As Integer ': Numerico
    Public Auxt_Stato12 As Integer ': Numerico
    Public Auxt_paz12 As Integer ': Numerico
    Public Altro_stato12 As Integer ': Numerico
    Public Altro_Paz12 As Integer ': Numerico

    ''' <summary>
    ''' Like codreg, this array is inline, and its initializer holds exactly SizeConst characters
    ''' (one space), so a new instance matches the declared length.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public cValuta() As Char = " ".ToCharArray()
    ''' <summary>
    ''' Last field of the layout, with thirteen spaces to match SizeConst:=13. It is still carried
    ''' through both ToMSSQL and FromMSSQL, so whatever bytes it holds survive a round trip instead
    ''' of being reset.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> Public Filler() As Char = "             ".ToCharArray()

    ''' <summary>
    ''' Builds a new spesa on every call and fills it from this instance's current values; this
    ''' instance is not modified. The three char arrays pass through General.StringFromChars, and
    ''' every numeric field is assigned directly. The assignments do not depend on one another, so
    ''' their order carries no meaning. What matters is that every field appears here, because a
    ''' spesa member left out keeps whatever value the spesa type starts with.
    ''' </summary>
    Public Function ToMSSQL() As Garrinix.MSSQL.spesa
        Dim t As New Garrinix.MSSQL.spesa
        ' The char fields are converted first only by their position in the code; each conversion
        ' reads one array and writes one member.
        t.codreg = General.StringFromChars(codreg)
        t.cValuta = General.StringFromChars(cValuta)
        t.Filler = General.StringFromChars(Filler)
        ' From here the code is a one-to-one copy in declaration order: the header fields, then
        ' twelve blocks of 18 assignments. A field added to the layout must also be added here, in
        ' FromMSSQL, and on the spesa type.
        t.anno = anno
        t.codcli = codcli
        t.classeA1 = classeA1
        t.classeb1 = classeb1
        t.classec1 = classec1
        t.classeh1 = classeh1
        t.eslab_stato1 = eslab_stato1
        t.eslab_paz1 = eslab_paz1
        t.acc_stato1 = acc_stato1
        t.acc_paz1 = acc_paz1
        t.vspec_stato1 = vspec_stato1
        t.vspec_paz1 = vspec_paz1
        t.pspec_stato1 = pspec_stato1
        t.pspec_paz1 = pspec_paz1
        t.riab_stato1 = riab_stato1
        t.riab_paz1 = riab_paz1
        t.auxt_stato1 = auxt_stato1
        t.auxt_paz1 = auxt_paz1
        t.altro_stato1 = altro_stato1
        t.altro_paz1 = altro_paz1
        ' Group 2 repeats group 1's 18 assignments with the next index. Each later block follows
        ' the same pattern, so a missing or misnumbered line in one block stands out when it is
        ' compared with its neighbours.
        t.ClasseA2 = ClasseA2
        t.ClasseB2 = ClasseB2
        t.ClasseC2 = ClasseC2
        t.ClasseH2 = ClasseH2
        t.Eslab_stato2 = Eslab_stato2
        t.Eslab_paz2 = Eslab_paz2
        t.Acc_Stato2 = Acc_Stato2
        t.Acc_Paz2 = Acc_Paz2
        t.Vspec_Stato2 = Vspec_Stato2
        t.Vspec_Paz2 = Vspec_Paz2
        t.Pspec_Stato2 = Pspec_Stato2
        t.Pspec_Paz2 = Pspec_Paz2
        t.Riab_stato2 = Riab_stato2
        t.Riab_Paz2 = Riab_Paz2
        t.Auxt_Stato2 = Auxt_Stato2
        t.Auxt_paz2 = Auxt_paz2
        t.Altro_stato2 = Altro_stato2
        t.Altro_Paz2 = Altro_Paz2
        t.ClasseA3 = ClasseA3
        t.ClasseB3 = ClasseB3
        t.ClasseC3 = ClasseC3
        t.ClasseH3 = ClasseH3
        t.Eslab_stato3 = Eslab_stato3
        t.Eslab_Paz3 = Eslab_Paz3
        t.Acc_Stato3 = Acc_Stato3
        t.Acc_Paz3 = Acc_Paz3
        t.Vspec_Stato3 = Vspec_Stato3
        t.Vspec_Paz3 = Vspec_Paz3
        t.Pspec_Stato3 = Pspec_Stato3
        t.Pspec_Paz3 = Pspec_Paz3
        t.Riab_stato3 = Riab_stato3
        t.Riab_Paz3 = Riab_Paz3
        t.Auxt_Stato3 = Auxt_Stato3
        t.Auxt_paz3 = Auxt_paz3
        t.Altro_stato3 = Altro_stato3
        t.Altro_Paz3 = Altro_Paz3
        t.ClasseA4 = ClasseA4
        t.ClasseB4 = ClasseB4
        t.ClasseC4 = ClasseC4
        t.ClasseH4 = ClasseH4
        t.Eslab_stato4 = Eslab_stato4
        t.Eslab_Paz4 = Eslab_Paz4
        t.Acc_Stato4 = Acc_Stato4
        t.Acc_Paz4 = Acc_Paz4
        t.Vspec_Stato4 = Vspec_Stato4
        t.Vspec_Paz4 = Vspec_Paz4
        t.Pspec_Stato4 = Pspec_Stato4
        t.Pspec_Paz4 = Pspec_Paz4
        t.Riab_stato4 = Riab_stato4
        t.Riab_Paz4 = Riab_Paz4
        t.Auxt_Stato4 = Auxt_Stato4
        t.Auxt_paz4 = Auxt_paz4
        t.Altro_stato4 = Altro_stato4
        t.Altro_Paz4 = Altro_Paz4
        t.ClasseA5 = ClasseA5
        t.ClasseB5 = ClasseB5
        t.ClasseC5 = ClasseC5
        t.ClasseH5 = ClasseH5
        t.Eslab_stato5 = Eslab_stato5
        t.Eslab_Paz5 = Eslab_Paz5
        t.Acc_Stato5 = Acc_Stato5
        t.Acc_Paz5 = Acc_Paz5
        t.Vspec_Stato5 = Vspec_Stato5
        t.Vspec_Paz5 = Vspec_Paz5
        t.Pspec_Stato5 = Pspec_Stato5
        t.Pspec_Paz5 = Pspec_Paz5
        t.Riab_stato5 = Riab_stato5
        t.Riab_Paz5 = Riab_Paz5
        t.Auxt_Stato5 = Auxt_Stato5
        t.Auxt_paz5 = Auxt_paz5
        t.Altro_stato5 = Altro_stato5
        t.Altro_Paz5 = Altro_Paz5
        t.ClasseA6 = ClasseA6
        t.ClasseB6 = ClasseB6
        t.ClasseC6 = ClasseC6
        t.ClasseH6 = ClasseH6
        t.Eslab_stato6 = Eslab_stato6
        t.Eslab_Paz6 = Eslab_Paz6
        t.Acc_Stato6 = Acc_Stato6
        t.Acc_Paz6 = Acc_Paz6
        t.Vspec_Stato6 = Vspec_Stato6
        t.Vspec_Paz6 = Vspec_Paz6
        t.Pspec_Stato6 = Pspec_Stato6
        t.Pspec_Paz6 = Pspec_Paz6
        t.Riab_stato6 = Riab_stato6
        t.Riab_Paz6 = Riab_Paz6
        t.Auxt_Stato6 = Auxt_Stato6
        t.Auxt_paz6 = Auxt_paz6
        t.Altro_stato6 = Altro_stato6
        t.Altro_Paz6 = Altro_Paz6
        ' Group 7; the pattern is unchanged from the earlier blocks.
        t.ClasseA7 = ClasseA7
        t.ClasseB7 = ClasseB7
        t.ClasseC7 = ClasseC7
        t.ClasseH7 = ClasseH7
        t.Eslab_stato7 = Eslab_stato7
        t.Eslab_Paz7 = Eslab_Paz7
        t.Acc_Stato7 = Acc_Stato7
        t.Acc_Paz7 = Acc_Paz7
        t.Vspec_Stato7 = Vspec_Stato7
        t.Vspec_Paz7 = Vspec_Paz7
        t.Pspec_Stato7 = Pspec_Stato7
        t.Pspec_Paz7 = Pspec_Paz7
        t.Riab_stato7 = Riab_stato7
        t.Riab_Paz7 = Riab_Paz7
        t.Auxt_Stato7 = Auxt_Stato7
        t.Auxt_paz7 = Auxt_paz7
        t.Altro_stato7 = Altro_stato7
        t.Altro_Paz7 = Altro_Paz7
        t.ClasseA8 = ClasseA8
        t.ClasseB8 = ClasseB8
        t.ClasseC8 = ClasseC8
        t.ClasseH8 = ClasseH8
        t.Eslab_stato8 = Eslab_stato8
        t.Eslab_Paz8 = Eslab_Paz8
        t.Acc_Stato8 = Acc_Stato8
        t.Acc_Paz8 = Acc_Paz8
        t.Vspec_Stato8 = Vspec_Stato8
        t.Vspec_Paz8 = Vspec_Paz8
        t.Pspec_Stato8 = Pspec_Stato8
        t.Pspec_Paz8 = Pspec_Paz8
        t.Riab_stato8 = Riab_stato8
        t.Riab_Paz8 = Riab_Paz8
        t.Auxt_Stato8 = Auxt_Stato8
        t.Auxt_paz8 = Auxt_paz8
        t.Altro_stato8 = Altro_stato8
        t.Altro_Paz8 = Altro_Paz8
        t.ClasseA9 = ClasseA9
        t.ClasseB9 = ClasseB9
        t.ClasseC9 = ClasseC9
        t.ClasseH9 = ClasseH9
        t.Eslab_stato9 = Eslab_stato9
        t.Eslab_Paz9 = Eslab_Paz9
        t.Acc_Stato9 = Acc_Stato9
        t.Acc_Paz9 = Acc_Paz9
        t.Vspec_Stato9 = Vspec_Stato9
        t.Vspec_Paz9 = Vspec_Paz9
        t.Pspec_Stato9 = Pspec_Stato9
        t.Pspec_Paz9 = Pspec_Paz9
        t.Riab_stato9 = Riab_stato9
        t.Riab_Paz9 = Riab_Paz9
        t.Auxt_Stato9 = Auxt_Stato9
        t.Auxt_paz9 = Auxt_paz9
        t.Altro_stato9 = Altro_stato9
        t.Altro_Paz9 = Altro_Paz9
        t.ClasseA10 = ClasseA10
        t.ClasseB10 = ClasseB10
        t.ClasseC10 = ClasseC10
        t.ClasseH10 = ClasseH10
        t.Eslab_stato10 = Eslab_stato10
        t.Eslab_Paz10 = Eslab_Paz10
        t.Acc_Stato10 = Acc_Stato10
        t.Acc_Paz10 = Acc_Paz10
        t.Vspec_Stato10 = Vspec_Stato10
        t.Vspec_Paz10 = Vspec_Paz10
        t.Pspec_Stato10 = Pspec_Stato10
        t.Pspec_Paz10 = Pspec_Paz10
        t.Riab_stato10 = Riab_stato10
        t.Riab_Paz10 = Riab_Paz10
        t.Auxt_Stato10 = Auxt_Stato10
        t.Auxt_paz10 = Auxt_paz10
        t.Altro_stato10 = Altro_stato10
        t.Altro_Paz10 = Altro_Paz10
        t.ClasseA11 = ClasseA11
        t.ClasseB11 = ClasseB11
        t.ClasseC11 = ClasseC11
        t.ClasseH11 = ClasseH11
        t.Eslab_stato11 = Eslab_stato11
        t.Eslab_Paz11 = Eslab_Paz11
        t.Acc_Stato11 = Acc_Stato11
        t.Acc_Paz11 = Acc_Paz11
        t.Vspec_Stato11 = Vspec_Stato11
        t.Vspec_Paz11 = Vspec_Paz11
        t.Pspec_Stato11 = Pspec_Stato11
        t.Pspec_Paz11 = Pspec_Paz11
        t.Riab_stato11 = Riab_stato11
        t.Riab_Paz11 = Riab_Paz11
        t.Auxt_Stato11 = Auxt_Stato11
        t.Auxt_paz11 = Auxt_paz11
        t.Altro_stato11 = Altro_stato11
        t.Altro_Paz11 = Altro_Paz11
        ' Last group. After it, every field declared on Type_spesa has been copied.
        t.ClasseA12 = ClasseA12
        t.ClasseB12 = ClasseB12
        t.ClasseC12 = ClasseC12
        t.ClasseH12 = ClasseH12
        t.Eslab_stato12 = Eslab_stato12
        t.Eslab_Paz12 = Eslab_Paz12
        t.Acc_Stato12 = Acc_Stato12
        t.Acc_Paz12 = Acc_Paz12
        t.Vspec_Stato12 = Vspec_Stato12
        t.Vspec_Paz12 = Vspec_Paz12
        t.Pspec_Stato12 = Pspec_Stato12
        t.Pspec_Paz12 = Pspec_Paz12
        t.Riab_stato12 = Riab_stato12
        t.Riab_Paz12 = Riab_Paz12
        t.Auxt_Stato12 = Auxt_Stato12
        t.Auxt_paz12 = Auxt_paz12
        t.Altro_stato12 = Altro_stato12
        t.Altro_Paz12 = Altro_Paz12
        ' The caller owns the returned object; later changes to this instance do not flow into it
        ' through these assignments.
        Return t
    End Function

    ''' <summary>
    ''' Reverse of ToMSSQL. It overwrites every field of this instance in place and creates no new
    ''' Type_spesa. sql must be an instance, because its members are read on the very first line.
    ''' The char fields go through General.CharsFromString, which receives the existing arrays;
    ''' every numeric field is a plain assignment. FromMSSQL(x.ToMSSQL()) touches exactly the same
    ''' set of fields in both directions.
    ''' </summary>
    Public Sub FromMSSQL(sql As Garrinix.MSSQL.spesa)
        ' The existing arrays are passed rather than replaced, so the field keeps the array
        ' created by its initializer, with the length that SizeConst expects.
        General.CharsFromString(codreg, sql.codreg)
        General.CharsFromString(cValuta, sql.cValuta)
        General.CharsFromString(Filler, sql.Filler)
        ' Numeric fields follow in the same order as in ToMSSQL, which keeps the two methods easy
        ' to compare line by line when a field is added.
        anno = sql.anno
        codcli = sql.codcli
        classeA1 = sql.classeA1
        classeb1 = sql.classeb1
        classec1 = sql.classec1
        classeh1 = sql.classeh1
        eslab_stato1 = sql.eslab_stato1
        eslab_paz1 = sql.eslab_paz1
        acc_stato1 = sql.acc_stato1
        acc_paz1 = sql.acc_paz1
        vspec_stato1 = sql.vspec_stato1
        vspec_paz1 = sql.vspec_paz1
        pspec_stato1 = sql.pspec_stato1
        pspec_paz1 = sql.pspec_paz1
        riab_stato1 = sql.riab_stato1
        riab_paz1 = sql.riab_paz1
        auxt_stato1 = sql.auxt_stato1
        auxt_paz1 = sql.auxt_paz1
        altro_stato1 = sql.altro_stato1
        altro_paz1 = sql.altro_paz1
        ' Group 2 onward mirrors the matching block in ToMSSQL, with the source and target of each
        ' assignment swapped.
        ClasseA2 = sql.ClasseA2
        ClasseB2 = sql.ClasseB2
        ClasseC2 = sql.ClasseC2
        ClasseH2 = sql.ClasseH2
        Eslab_stato2 = sql.Eslab_stato2
        Eslab_paz2 = sql.Eslab_paz2
        Acc_Stato2 = sql.Acc_Stato2
        Acc_Paz2 = sql.Acc_Paz2
        Vspec_Stato2 = sql.Vspec_Stato2
        Vspec_Paz2 = sql.Vspec_Paz2
        Pspec_Stato2 = sql.Pspec_Stato2
        Pspec_Paz2 = sql.Pspec_Paz2
        Riab_stato2 = sql.Riab_stato2
        Riab_Paz2 = sql.Riab_Paz2
        Auxt_Stato2 = sql.Auxt_Stato2
        Auxt_paz2 = sql.Auxt_paz2
        Altro_stato2 = sql.Altro_stato2
        Altro_Paz2 = sql.Altro_Paz2
        ClasseA3 = sql.ClasseA3
        ClasseB3 = sql.ClasseB3
        ClasseC3 = sql.ClasseC3
        ClasseH3 = sql.ClasseH3
        Eslab_stato3 = sql.Eslab_stato3
        Eslab_Paz3 = sql.Eslab_Paz3
        Acc_Stato3 = sql.Acc_Stato3
        Acc_Paz3 = sql.Acc_Paz3
        Vspec_Stato3 = sql.Vspec_Stato3
        Vspec_Paz3 = sql.Vspec_Paz3
        Pspec_Stato3 = sql.Pspec_Stato3
        Pspec_Paz3 = sql.Pspec_Paz3
        Riab_stato3 = sql.Riab_stato3
        Riab_Paz3 = sql.Riab_Paz3
        Auxt_Stato3 = sql.Auxt_Stato3
        Auxt_paz3 = sql.Auxt_paz3
        Altro_stato3 = sql.Altro_stato3
        Altro_Paz3 = sql.Altro_Paz3
        ClasseA4 = sql.ClasseA4
        ClasseB4 = sql.ClasseB4
        ClasseC4 = sql.ClasseC4
        ClasseH4 = sql.ClasseH4
        Eslab_stato4 = sql.Eslab_stato4
        Eslab_Paz4 = sql.Eslab_Paz4
        Acc_Stato4 = sql.Acc_Stato4
        Acc_Paz4 = sql.Acc_Paz4
        Vspec_Stato4 = sql.Vspec_Stato4
        Vspec_Paz4 = sql.Vspec_Paz4
        Pspec_Stato4 = sql.Pspec_Stato4
        Pspec_Paz4 = sql.Pspec_Paz4
        Riab_stato4 = sql.Riab_stato4
        Riab_Paz4 = sql.Riab_Paz4
        Auxt_Stato4 = sql.Auxt_Stato4
        Auxt_paz4 = sql.Auxt_paz4
        Altro_stato4 = sql.Altro_stato4
        Altro_Paz4 = sql.Altro_Paz4
        ClasseA5 = sql.ClasseA5
        ClasseB5 = sql.ClasseB5
        ClasseC5 = sql.ClasseC5
        ClasseH5 = sql.ClasseH5
        Eslab_stato5 = sql.Eslab_stato5
        Eslab_Paz5 = sql.Eslab_Paz5
        Acc_Stato5 = sql.Acc_Stato5
        Acc_Paz5 = sql.Acc_Paz5
        Vspec_Stato5 = sql.Vspec_Stato5
        Vspec_Paz5 = sql.Vspec_Paz5
        Pspec_Stato5 = sql.Pspec_Stato5
        Pspec_Paz5 = sql.Pspec_Paz5
        Riab_stato5 = sql.Riab_stato5
        Riab_Paz5 = sql.Riab_Paz5
        Auxt_Stato5 = sql.Auxt_Stato5
        Auxt_paz5 = sql.Auxt_paz5
        Altro_stato5 = sql.Altro_stato5
        Altro_Paz5 = sql.Altro_Paz5
        ClasseA6 = sql.ClasseA6
        ClasseB6 = sql.ClasseB6
        ClasseC6 = sql.ClasseC6
        ClasseH6 = sql.ClasseH6
        Eslab_stato6 = sql.Eslab_stato6
        Eslab_Paz6 = sql.Eslab_Paz6
        Acc_Stato6 = sql.Acc_Stato6
        Acc_Paz6 = sql.Acc_Paz6
        Vspec_Stato6 = sql.Vspec_Stato6
        Vspec_Paz6 = sql.Vspec_Paz6
        Pspec_Stato6 = sql.Pspec_Stato6
        Pspec_Paz6 = sql.Pspec_Paz6
        Riab_stato6 = sql.Riab_stato6
        Riab_Paz6 = sql.Riab_Paz6
        Auxt_Stato6 = sql.Auxt_Stato6
        Auxt_paz6 = sql.Auxt_paz6
        Altro_stato6 = sql.Altro_stato6
        Altro_Paz6 = sql.Altro_Paz6
        ' Group 7, still the same 18-field pattern.
        ClasseA7 = sql.ClasseA7
        ClasseB7 = sql.ClasseB7
        ClasseC7 = sql.ClasseC7
        ClasseH7 = sql.ClasseH7
        Eslab_stato7 = sql.Eslab_stato7
        Eslab_Paz7 = sql.Eslab_Paz7
        Acc_Stato7 = sql.Acc_Stato7
        Acc_Paz7 = sql.Acc_Paz7
        Vspec_Stato7 = sql.Vspec_Stato7
        Vspec_Paz7 = sql.Vspec_Paz7
        Pspec_Stato7 = sql.Pspec_Stato7
        Pspec_Paz7 = sql.Pspec_Paz7
        Riab_stato7 = sql.Riab_stato7
        Riab_Paz7 = sql.Riab_Paz7
        Auxt_Stato7 = sql.Auxt_Stato7
        Auxt_paz7 = sql.Auxt_paz7
        Altro_stato7 = sql.Altro_stato7
        Altro_Paz7 = sql.Altro_Paz7
        ClasseA8 = sql.ClasseA8
        ClasseB8 = sql.ClasseB8
        ClasseC8 = sql.ClasseC8
        ClasseH8 = sql.ClasseH8
        Eslab_stato8 = sql.Eslab_stato8
        Eslab_Paz8 = sql.Eslab_Paz8
        Acc_Stato8 = sql.Acc_Stato8
        Acc_Paz8 = sql.Acc_Paz8
        Vspec_Stato8 = sql.Vspec_Stato8
        Vspec_Paz8 = sql.Vspec_Paz8
        Pspec_Stato8 = sql.Pspec_Stato8
        Pspec_Paz8 = sql.Pspec_Paz8
        Riab_stato8 = sql.Riab_stato8
        Riab_Paz8 = sql.Riab_Paz8
        Auxt_Stato8 = sql.Auxt_Stato8
        Auxt_paz8 = sql.Auxt_paz8
        Altro_stato8 = sql.Altro_stato8
        Altro_Paz8 = sql.Altro_Paz8
        ClasseA9 = sql.ClasseA9
        ClasseB9 = sql.ClasseB9
        ClasseC9 = sql.ClasseC9
        ClasseH9 = sql.ClasseH9
        Eslab_stato9 = sql.Eslab_stato9
        Eslab_Paz9 = sql.Eslab_Paz9
        Acc_Stato9 = sql.Acc_Stato9
        Acc_Paz9 = sql.Acc_Paz9
        Vspec_Stato9 = sql.Vspec_Stato9
        Vspec_Paz9 = sql.Vspec_Paz9
        Pspec_Stato9 = sql.Pspec_Stato9
        Pspec_Paz9 = sql.Pspec_Paz9
        Riab_stato9 = sql.Riab_stato9
        Riab_Paz9 = sql.Riab_Paz9
        Auxt_Stato9 = sql.Auxt_Stato9
        Auxt_paz9 = sql.Auxt_paz9
        Altro_stato9 = sql.Altro_stato9
        Altro_Paz9 = sql.Altro_Paz9
        ClasseA10 = sql.ClasseA10
        ClasseB10 = sql.ClasseB10
        ClasseC10 = sql.ClasseC10
        ClasseH10 = sql.ClasseH10
        Eslab_stato10 = sql.Eslab_stato10
        Eslab_Paz10 = sql.Eslab_Paz10
        Acc_Stato10 = sql.Acc_Stato10
        Acc_Paz10 = sql.Acc_Paz10
        Vspec_Stato10 = sql.Vspec_Stato10
        Vspec_Paz10 = sql.Vspec_Paz10
        Pspec_Stato10 = sql.Pspec_Stato10
        Pspec_Paz10 = sql.Pspec_Paz10
        Riab_stato10 = sql.Riab_stato10
        Riab_Paz10 = sql.Riab_Paz10
        Auxt_Stato10 = sql.Auxt_Stato10
        Auxt_paz10 = sql.Auxt_paz10
        Altro_stato10 = sql.Altro_stato10
        Altro_Paz10 = sql.Altro_Paz10
        ClasseA11 = sql.ClasseA11
        ClasseB11 = sql.ClasseB11
        ClasseC11 = sql.ClasseC11
        ClasseH11 = sql.ClasseH11
        Eslab_stato11 = sql.Eslab_stato11
        Eslab_Paz11 = sql.Eslab_Paz11
        Acc_Stato11 = sql.Acc_Stato11
        Acc_Paz11 = sql.Acc_Paz11
        Vspec_Stato11 = sql.Vspec_Stato11
        Vspec_Paz11 = sql.Vspec_Paz11
        Pspec_Stato11 = sql.Pspec_Stato11
        Pspec_Paz11 = sql.Pspec_Paz11
        Riab_stato11 = sql.Riab_stato11
        Riab_Paz11 = sql.Riab_Paz11
        Auxt_Stato11 = sql.Auxt_Stato11
        Auxt_paz11 = sql.Auxt_paz11
        Altro_stato11 = sql.Altro_stato11
        Altro_Paz11 = sql.Altro_Paz11
        ' Last group. After it, every field of the record, Filler included, has been set from sql,
        ' so nothing from the instance's earlier state remains.
        ClasseA12 = sql.ClasseA12
        ClasseB12 = sql.ClasseB12
        ClasseC12 = sql.ClasseC12
        ClasseH12 = sql.ClasseH12
        Eslab_stato12 = sql.Eslab_stato12
        Eslab_Paz12 = sql.Eslab_Paz12
        Acc_Stato12 = sql.Acc_Stato12
        Acc_Paz12 = sql.Acc_Paz12
        Vspec_Stato12 = sql.Vspec_Stato12
        Vspec_Paz12 = sql.Vspec_Paz12
        Pspec_Stato12 = sql.Pspec_Stato12
        Pspec_Paz12 = sql.Pspec_Paz12
        Riab_stato12 = sql.Riab_stato12
        Riab_Paz12 = sql.Riab_Paz12
        Auxt_Stato12 = sql.Auxt_Stato12
        Auxt_paz12 = sql.Auxt_paz12
        Altro_stato12 = sql.Altro_stato12
        Altro_Paz12 = sql.Altro_Paz12
    End Sub

    ''' <summary>
    ''' Holds the same two leading fields as Type_spesa, with identical types, the same order and
    ''' Pack:=1. Its 6 bytes (anno at offset 0, codcli at offset 2) therefore line up with the first
    ''' 6 bytes of a record, and changing the head of either class without the other breaks that
    ''' match. CharSet:=Ansi is stated explicitly even though the class holds no char fields.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> Public Class chiave0
        ''' <summary>
        ''' Defaults to 0, so a new instance holds anno = 0 until the caller sets it.
        ''' </summary>
        Public anno As Short = 0
        ''' <summary>
        ''' Also defaults to 0. With anno at 0, a new instance holds the pair (0, 0) until the
        ''' caller sets real values.
        ''' </summary>
        Public codcli As Integer = 0
    End Class

End Class
End Namespace
