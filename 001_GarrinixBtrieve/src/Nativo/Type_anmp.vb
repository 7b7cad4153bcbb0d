Imports System.Runtime.InteropServices

Namespace Nativo
''' <summary>
''' Sequential layout with Pack:=1 puts each field right after the previous one with no alignment
''' padding, and CharSet.Ansi makes each marshalled Char take one byte. For example, etaInFumo lands
''' at byte offset 483, and dalaultmod, a Double, lands at 1649. With default packing these would
''' move to 484 and 1656, and every field after them would shift. Adding up the declared sizes gives
''' 2019 bytes for the whole record, of which the filler takes the last 354.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
Public Class Type_anmp
    '    codcli                as long
    Public codcli As Integer
    ''' <summary>
    ''' A 2-byte Short at offset 4, directly after the 4-byte codcli, so annotazgen begins at offset
    ''' 6 (4 + 2).
    ''' </summary>
    Public flags As Short
    '	annotazgen            as string*(120)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=120)> Public annotazgen As Char() = "                                                                                                                        ".ToCharArray()
    ''' <summary>
    ''' Each Char array's initializer fills it with spaces, so a new instance marshals blank-padded
    ''' text rather than zero bytes. Numeric fields start at zero, as VB defaults them. With 6 bytes
    ''' of numbers and 120 of annotazgen before it, scheletro sits at offset 126.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public scheletro As Char() = " ".ToCharArray()
    ''' <summary>
    ''' From here to sonno_comm, fields come in pairs: a one-character field, then a 60-character
    ''' one. Each pair takes 61 bytes, so the five pairs from appetito to sonno_comm cover offsets
    ''' 127 to 431.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public appetito As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public appetito_comm As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public diuresi As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public diuresi_Comm As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public alvo As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public alvo_comm As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public digestione As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public digestione_comm As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public sonno As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public sonno_comm As Char() = "                                                            ".ToCharArray()
    ''' <summary>
    ''' Uses 50 characters rather than the 60 of the pairs above. It spans offsets 432 to 481, and
    ''' fumo follows at 482.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public peso_Comm As Char() = "                                                  ".ToCharArray()
    '  fumo                   as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public fumo As Char() = " ".ToCharArray()
    ' etaInFumo              as integer
    Public etaInFumo As Short
    '  finefumo               as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public finefumo As Char() = " ".ToCharArray()
    '  Nsigarette             as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public Nsigarette As Char() = " ".ToCharArray()
    '  Nsigari                as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public Nsigari As Char() = " ".ToCharArray()
    '  pipa                   as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public pipa As Char() = " ".ToCharArray()
    '  haSmesso               as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public haSmesso As Char() = "                    ".ToCharArray()
    '  haRidotto              as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public haRidotto As Char() = "                    ".ToCharArray()
    '  alcool                 as string*(1)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public alcool As Char() = " ".ToCharArray()
    ''' <summary>
    ''' Nine consecutive one-character fields, from quantoVino to FineBirra, fill offsets 530 to
    ''' 538. Inserting a field between any two of them would shift all nine and everything after
    ''' them.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public quantoVino As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public etaInVino As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public FineVino As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public quantoAlcool As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public etaInAlcool As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public fineAlcool As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public quantaBirra As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public etaInBirra As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public FineBirra As Char() = " ".ToCharArray()
    ''' <summary>
    ''' Pasti at offset 539 is followed by a 40-character pasti_Comm, not 60. The pair covers
    ''' offsets 539 to 579.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public Pasti As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> Public pasti_Comm As Char() = "                                        ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public caffe As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public caffeNormali As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public caffeCorretti As Char() = " ".ToCharArray()
    ''' <summary>
    ''' attMotoria at 583 and its 60-character text attMotoria_Comm run through offset 643.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public attMotoria As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public attMotoria_Comm As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public Sport As Char() = " ".ToCharArray()
    ''' <summary>
    ''' Animali is declared with 60 characters even though it follows the one-character Sport
    ''' directly. Its size comes only from SizeConst, not from the pairing pattern above.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public Animali As Char() = "                                                            ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public invLavoro As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public InvGuerra As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public InvvCivile As Char() = " ".ToCharArray()
    ''' <summary>
    ''' Four one-character fields, invLavoro through MalattieProf, come before three 50-character
    ''' fields. Those three fill offsets 709 to 858.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public MalattieProf As Char() = " ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public PatolProf As Char() = "                                                  ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public TipoInvCivile As Char() = "                                                  ".ToCharArray()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public AltraInv As Char() = "                                                  ".ToCharArray()
    ''' <summary>
    ''' Stupefacenti, at offset 859, starts a run of seven one-character fields, with the six droga
    ''' fields after it. notaDroghe then begins at 866.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public Stupefacenti As Char() = " ".ToCharArray()
    '   droga_uno              as string((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_uno As Char() = " ".ToCharArray()
    ' droga_1Inizio          as string ((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_1Inizio As Char() = " ".ToCharArray()
    ' droga_1Fine            as string ((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_1Fine As Char() = " ".ToCharArray()
    ' droga_due              as string ((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_due As Char() = " ".ToCharArray()
    ' droga_2inizio          as string ((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_2inizio As Char() = " ".ToCharArray()
    ' droga_2fine            as string ((1))
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public droga_2fine As Char() = " ".ToCharArray()
    '    notaDroghe             as string*(40)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> Public notaDroghe As Char() = "                                        ".ToCharArray()
    '    etaInizioLavoro        as integer
    Public etaInizioLavoro As Short
    '   dalal1                 as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal1 As Char() = "                    ".ToCharArray()
    '   mansione1              as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione1 As Char() = "                         ".ToCharArray()
    '  lavorazione1           as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione1 As Char() = "                         ".ToCharArray()
    '  luogo1                 as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo1 As Char() = "               ".ToCharArray()
    '  fattoriRischio1        as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoriRischio1 As Char() = "                    ".ToCharArray()
    '  dalal2                 as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal2 As Char() = "                    ".ToCharArray()
    '  mansione2              as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione2 As Char() = "                         ".ToCharArray()
    '  lavorazione2           as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione2 As Char() = "                         ".ToCharArray()
    '  luogo2                 as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo2 As Char() = "               ".ToCharArray()
    '  fattoririschio2        as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoririschio2 As Char() = "                    ".ToCharArray()
    '  dalal3                 as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal3 As Char() = "                    ".ToCharArray()
    '  mansione3              as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione3 As Char() = "                         ".ToCharArray()
    '  lavorazione3           as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione3 As Char() = "                         ".ToCharArray()
    '  luogo3                 as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo3 As Char() = "               ".ToCharArray()
    '  fattoririschio3        as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoririschio3 As Char() = "                    ".ToCharArray()
    '  dalal4                 as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal4 As Char() = "                    ".ToCharArray()
    ' mansione4              as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione4 As Char() = "                         ".ToCharArray()
    '  lavorazione4           as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione4 As Char() = "                         ".ToCharArray()
    '  luogo4                 as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo4 As Char() = "               ".ToCharArray()
    '  fattoririschio4        as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoririschio4 As Char() = "                    ".ToCharArray()
    '  dalal5                 as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal5 As Char() = "                    ".ToCharArray()
    '  mansione5              as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione5 As Char() = "                         ".ToCharArray()
    '  lavorazione5           as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione5 As Char() = "                         ".ToCharArray()
    '  luogo5                 as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo5 As Char() = "               ".ToCharArray()
    '  fattoririschio5        
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoririschio5 As Char() = "                    ".ToCharArray()

    '    dalal6                as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public dalal6 As Char() = "                    ".ToCharArray()
    '    mansione6             as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public mansione6 As Char() = "                         ".ToCharArray()
    '    lavorazione6          as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public lavorazione6 As Char() = "                         ".ToCharArray()
    '    luogo6                as string*(15)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public luogo6 As Char() = "               ".ToCharArray()
    '    fattoririschio6       as string*(20)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public fattoririschio6 As Char() = "                    ".ToCharArray()
    '   NoteLavoro             as string*(70)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public notelavoro As Char() = "                                                                      ".ToCharArray()
    '  Terapieincorso         as string*(25)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public terapieincorso As Char() = "                         ".ToCharArray()
    '  nonbevepiuda           as string*(16)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public nonbevepiuda As Char() = "                ".ToCharArray()
    '  dalaultmod             as double
    Public dalaultmod As Double
    '  dataultMRm             as double
    Public dataultMRm As Double

    '  filler                 as string*(354)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=354)> Public filler1 As Char() = "                                                                                                                                                                                                                                                                                                                                                                  ".ToCharArray()

    ''' <summary>
    ''' Copies every field of an MSSQL.anmp into this instance in place, without creating a new
    ''' record. Text fields are copied first, then the six numeric fields. Each statement writes a
    ''' different field, so the order has no effect on the result. If sql is Nothing, the first
    ''' member access throws a NullReferenceException. Because arguments are evaluated before
    ''' CharsFromString runs, annotazgen is still unchanged when that happens.
    ''' </summary>
    Public Sub FromMSSQL(sql As MSSQL.anmp)
        ' Each call passes this instance's own preallocated array, sized by SizeConst, together
        ' with the string from sql. The length checks and padding are left to
        ' General.CharsFromString.
        General.CharsFromString(annotazgen, sql.annotazgen)
        General.CharsFromString(scheletro, sql.scheletro)
        General.CharsFromString(appetito, sql.appetito)
        General.CharsFromString(appetito_comm, sql.appetito_comm)
        General.CharsFromString(diuresi, sql.diuresi)
        General.CharsFromString(diuresi_Comm, sql.diuresi_Comm)
        General.CharsFromString(alvo, sql.alvo)
        General.CharsFromString(alvo_comm, sql.alvo_comm)
        General.CharsFromString(digestione, sql.digestione)
        General.CharsFromString(digestione_comm, sql.digestione_comm)
        General.CharsFromString(sonno, sql.sonno)
        General.CharsFromString(sonno_comm, sql.sonno_comm)
        General.CharsFromString(peso_Comm, sql.peso_Comm)
        ' The smoking fields are copied here, but etaInFumo is skipped in this text pass. It is a
        ' Short and is assigned with the other numbers further down.
        General.CharsFromString(fumo, sql.fumo)
        General.CharsFromString(finefumo, sql.finefumo)
        General.CharsFromString(Nsigarette, sql.Nsigarette)
        General.CharsFromString(Nsigari, sql.Nsigari)
        General.CharsFromString(pipa, sql.pipa)
        General.CharsFromString(haSmesso, sql.haSmesso)
        General.CharsFromString(haRidotto, sql.haRidotto)
        ' Covers alcool and the nine one-character fields after it, in the same order as their
        ' declarations.
        General.CharsFromString(alcool, sql.alcool)
        General.CharsFromString(quantoVino, sql.quantoVino)
        General.CharsFromString(etaInVino, sql.etaInVino)
        General.CharsFromString(FineVino, sql.FineVino)
        General.CharsFromString(quantoAlcool, sql.quantoAlcool)
        General.CharsFromString(etaInAlcool, sql.etaInAlcool)
        General.CharsFromString(fineAlcool, sql.fineAlcool)
        General.CharsFromString(quantaBirra, sql.quantaBirra)
        General.CharsFromString(etaInBirra, sql.etaInBirra)
        General.CharsFromString(FineBirra, sql.FineBirra)
        General.CharsFromString(Pasti, sql.Pasti)
        General.CharsFromString(pasti_Comm, sql.pasti_Comm)
        General.CharsFromString(caffe, sql.caffe)
        General.CharsFromString(caffeNormali, sql.caffeNormali)
        General.CharsFromString(caffeCorretti, sql.caffeCorretti)
        General.CharsFromString(attMotoria, sql.attMotoria)
        General.CharsFromString(attMotoria_Comm, sql.attMotoria_Comm)
        General.CharsFromString(Sport, sql.Sport)
        General.CharsFromString(Animali, sql.Animali)
        General.CharsFromString(invLavoro, sql.invLavoro)
        General.CharsFromString(InvGuerra, sql.InvGuerra)
        General.CharsFromString(InvvCivile, sql.InvvCivile)
        General.CharsFromString(MalattieProf, sql.MalattieProf)
        General.CharsFromString(PatolProf, sql.PatolProf)
        General.CharsFromString(TipoInvCivile, sql.TipoInvCivile)
        General.CharsFromString(AltraInv, sql.AltraInv)
        ' The drug-related one-character fields and notaDroghe are copied here. etaInizioLavoro,
        ' which comes between notaDroghe and dalal1 in the layout, is handled with the numbers
        ' below.
        General.CharsFromString(Stupefacenti, sql.Stupefacenti)
        General.CharsFromString(droga_uno, sql.droga_uno)
        General.CharsFromString(droga_1Inizio, sql.droga_1Inizio)
        General.CharsFromString(droga_1Fine, sql.droga_1Fine)
        General.CharsFromString(droga_due, sql.droga_due)
        General.CharsFromString(droga_2inizio, sql.droga_2inizio)
        General.CharsFromString(droga_2fine, sql.droga_2fine)
        General.CharsFromString(notaDroghe, sql.notaDroghe)
        ' The same five-field block, dalalN, mansioneN, lavorazioneN, luogoN and fattoriRischioN,
        ' repeats for N from 1 to 6. Each block takes 105 bytes (20 + 25 + 25 + 15 + 20). VB names
        ' are case-insensitive, so the mixed casing of fattoriRischio1 and fattoririschio2 binds
        ' the same way.
        General.CharsFromString(dalal1, sql.dalal1)
        General.CharsFromString(mansione1, sql.mansione1)
        General.CharsFromString(lavorazione1, sql.lavorazione1)
        General.CharsFromString(luogo1, sql.luogo1)
        General.CharsFromString(fattoriRischio1, sql.fattoriRischio1)
        General.CharsFromString(dalal2, sql.dalal2)
        General.CharsFromString(mansione2, sql.mansione2)
        General.CharsFromString(lavorazione2, sql.lavorazione2)
        General.CharsFromString(luogo2, sql.luogo2)
        General.CharsFromString(fattoririschio2, sql.fattoririschio2)
        General.CharsFromString(dalal3, sql.dalal3)
        General.CharsFromString(mansione3, sql.mansione3)
        General.CharsFromString(lavorazione3, sql.lavorazione3)
        General.CharsFromString(luogo3, sql.luogo3)
        General.CharsFromString(fattoririschio3, sql.fattoririschio3)
        General.CharsFromString(dalal4, sql.dalal4)
        General.CharsFromString(mansione4, sql.mansione4)
        General.CharsFromString(lavorazione4, sql.lavorazione4)
        General.CharsFromString(luogo4, sql.luogo4)
        General.CharsFromString(fattoririschio4, sql.fattoririschio4)
        General.CharsFromString(dalal5, sql.dalal5)
        General.CharsFromString(mansione5, sql.mansione5)
        General.CharsFromString(lavorazione5, sql.lavorazione5)
        General.CharsFromString(luogo5, sql.luogo5)
        General.CharsFromString(fattoririschio5, sql.fattoririschio5)
        General.CharsFromString(dalal6, sql.dalal6)
        General.CharsFromString(mansione6, sql.mansione6)
        General.CharsFromString(lavorazione6, sql.lavorazione6)
        General.CharsFromString(luogo6, sql.luogo6)
        General.CharsFromString(fattoririschio6, sql.fattoririschio6)
        ' These are the last text fields before the two Doubles in the layout: notelavoro (70),
        ' terapieincorso (25) and nonbevepiuda (16).
        General.CharsFromString(notelavoro, sql.notelavoro)
        General.CharsFromString(terapieincorso, sql.terapieincorso)
        General.CharsFromString(nonbevepiuda, sql.nonbevepiuda)
        ' The filler is copied like any other field, so whatever text sql.filler1 holds is carried
        ' into the trailing 354-byte area.
        General.CharsFromString(filler1, sql.filler1)
        ' The numeric fields are assigned directly from sql, one statement per field, because they
        ' need no fixed-width char conversion.
        Me.codcli = sql.codcli
        Me.flags = sql.flags
        Me.etaInFumo = sql.etaInFumo
        Me.etaInizioLavoro = sql.etaInizioLavoro
        ' These two Double values fill offsets 1649 to 1664, between nonbevepiuda and the filler.
        Me.dalaultmod = sql.dalaultmod
        Me.dataultMRm = sql.dataultMRm

    End Sub
    ''' <summary>
    ''' Builds and returns a new MSSQL.anmp from this record. It is the reverse of FromMSSQL and
    ''' covers the same set of fields. Text goes through General.StringFromChars and numbers are
    ''' assigned directly. This instance itself is never modified.
    ''' </summary>
    Public Function ToMSSQL() As MSSQL.anmp
        ' A fresh object is created on each call, so the caller never receives a reference shared
        ' with an earlier result. Any member of MSSQL.anmp that is not assigned below keeps
        ' whatever its constructor gives it.
        Dim eVar As New MSSQL.anmp
        ' The text fields are converted in the same order as in FromMSSQL, which makes it easy to
        ' check the two methods line by line. Any field added to only one of them will not survive
        ' a round trip.
        eVar.annotazgen = General.StringFromChars(annotazgen)
        eVar.scheletro = General.StringFromChars(scheletro)
        eVar.appetito = General.StringFromChars(appetito)
        eVar.appetito_comm = General.StringFromChars(appetito_comm)
        eVar.diuresi = General.StringFromChars(diuresi)
        eVar.diuresi_Comm = General.StringFromChars(diuresi_Comm)
        eVar.alvo = General.StringFromChars(alvo)
        eVar.alvo_comm = General.StringFromChars(alvo_comm)
        eVar.digestione = General.StringFromChars(digestione)
        eVar.digestione_comm = General.StringFromChars(digestione_comm)
        eVar.sonno = General.StringFromChars(sonno)
        eVar.sonno_comm = General.StringFromChars(sonno_comm)
        eVar.peso_Comm = General.StringFromChars(peso_Comm)
        ' The smoking fields again leave out etaInFumo, which is set with the numbers at the end.
        eVar.fumo = General.StringFromChars(fumo)
        eVar.finefumo = General.StringFromChars(finefumo)
        eVar.Nsigarette = General.StringFromChars(Nsigarette)
        eVar.Nsigari = General.StringFromChars(Nsigari)
        eVar.pipa = General.StringFromChars(pipa)
        eVar.haSmesso = General.StringFromChars(haSmesso)
        eVar.haRidotto = General.StringFromChars(haRidotto)
        eVar.alcool = General.StringFromChars(alcool)
        eVar.quantoVino = General.StringFromChars(quantoVino)
        eVar.etaInVino = General.StringFromChars(etaInVino)
        eVar.FineVino = General.StringFromChars(FineVino)
        eVar.quantoAlcool = General.StringFromChars(quantoAlcool)
        eVar.etaInAlcool = General.StringFromChars(etaInAlcool)
        eVar.fineAlcool = General.StringFromChars(fineAlcool)
        eVar.quantaBirra = General.StringFromChars(quantaBirra)
        eVar.etaInBirra = General.StringFromChars(etaInBirra)
        eVar.FineBirra = General.StringFromChars(FineBirra)
        eVar.Pasti = General.StringFromChars(Pasti)
        eVar.pasti_Comm = General.StringFromChars(pasti_Comm)
        eVar.caffe = General.StringFromChars(caffe)
        eVar.caffeNormali = General.StringFromChars(caffeNormali)
        eVar.caffeCorretti = General.StringFromChars(caffeCorretti)
        eVar.attMotoria = General.StringFromChars(attMotoria)
        eVar.attMotoria_Comm = General.StringFromChars(attMotoria_Comm)
        eVar.Sport = General.StringFromChars(Sport)
        eVar.Animali = General.StringFromChars(Animali)
        eVar.invLavoro = General.StringFromChars(invLavoro)
        eVar.InvGuerra = General.StringFromChars(InvGuerra)
        eVar.InvvCivile = General.StringFromChars(InvvCivile)
        eVar.MalattieProf = General.StringFromChars(MalattieProf)
        eVar.PatolProf = General.StringFromChars(PatolProf)
        eVar.TipoInvCivile = General.StringFromChars(TipoInvCivile)
        eVar.AltraInv = General.StringFromChars(AltraInv)
        eVar.Stupefacenti = General.StringFromChars(Stupefacenti)
        ' The six one-character drug fields, then notaDroghe. etaInizioLavoro is again deferred to
        ' the numeric block.
        eVar.droga_uno = General.StringFromChars(droga_uno)
        eVar.droga_1Inizio = General.StringFromChars(droga_1Inizio)
        eVar.droga_1Fine = General.StringFromChars(droga_1Fine)
        eVar.droga_due = General.StringFromChars(droga_due)
        eVar.droga_2inizio = General.StringFromChars(droga_2inizio)
        eVar.droga_2fine = General.StringFromChars(droga_2fine)
        eVar.notaDroghe = General.StringFromChars(notaDroghe)
        ' The first of the six repeated five-field blocks. Blocks 4 to 6 below are separated by
        ' blank lines, but each block is written the same way.
        eVar.dalal1 = General.StringFromChars(dalal1)
        eVar.mansione1 = General.StringFromChars(mansione1)
        eVar.lavorazione1 = General.StringFromChars(lavorazione1)
        eVar.luogo1 = General.StringFromChars(luogo1)
        eVar.fattoriRischio1 = General.StringFromChars(fattoriRischio1)
        eVar.dalal2 = General.StringFromChars(dalal2)
        eVar.mansione2 = General.StringFromChars(mansione2)
        eVar.lavorazione2 = General.StringFromChars(lavorazione2)
        eVar.luogo2 = General.StringFromChars(luogo2)
        eVar.fattoririschio2 = General.StringFromChars(fattoririschio2)
        eVar.dalal3 = General.StringFromChars(dalal3)
        eVar.mansione3 = General.StringFromChars(mansione3)
        eVar.lavorazione3 = General.StringFromChars(lavorazione3)
        eVar.luogo3 = General.StringFromChars(luogo3)
        eVar.fattoririschio3 = General.StringFromChars(fattoririschio3)

        ' The fourth block follows the same pattern, converting each fixed-width array to a
        ' string.
        eVar.dalal4 = General.StringFromChars(dalal4)
        eVar.mansione4 = General.StringFromChars(mansione4)
        eVar.lavorazione4 = General.StringFromChars(lavorazione4)
        eVar.luogo4 = General.StringFromChars(luogo4)
        eVar.fattoririschio4 = General.StringFromChars(fattoririschio4)

        ' The fifth block. Its fattoririschio5 field is declared with 20 characters like the
        ' others, even though its comment in the declarations gives no size.
        eVar.dalal5 = General.StringFromChars(dalal5)
        eVar.mansione5 = General.StringFromChars(mansione5)
        eVar.lavorazione5 = General.StringFromChars(lavorazione5)
        eVar.luogo5 = General.StringFromChars(luogo5)
        eVar.fattoririschio5 = General.StringFromChars(fattoririschio5)

        ' The sixth and last block. It ends the repeated section, which spans offsets 908 to 1537
        ' in the record.
        eVar.dalal6 = General.StringFromChars(dalal6)
        eVar.mansione6 = General.StringFromChars(mansione6)
        eVar.lavorazione6 = General.StringFromChars(lavorazione6)
        eVar.luogo6 = General.StringFromChars(luogo6)
        eVar.fattoririschio6 = General.StringFromChars(fattoririschio6)


        ' notelavoro is converted on its own before terapieincorso and nonbevepiuda. All three
        ' keep the order they have in the layout.
        eVar.notelavoro = General.StringFromChars(notelavoro)

        eVar.terapieincorso = General.StringFromChars(terapieincorso)
        eVar.nonbevepiuda = General.StringFromChars(nonbevepiuda)
        ' The filler is converted and returned as well, so the caller sees the full 354 characters
        ' of the trailing area as text.
        eVar.filler1 = General.StringFromChars(filler1)
        ' The numeric fields are copied last. codcli and flags come from the start of the record,
        ' and etaInFumo and etaInizioLavoro from the middle.
        eVar.codcli = Me.codcli
        eVar.flags = Me.flags
        eVar.etaInFumo = Me.etaInFumo
        eVar.etaInizioLavoro = Me.etaInizioLavoro
        ' These are the two Double fields. They are copied as values with no conversion.
        eVar.dalaultmod = Me.dalaultmod
        eVar.dataultMRm = Me.dataultMRm

        ' The returned object holds its own string values. Later changes to this instance's Char
        ' arrays do not touch the returned strings, because assigning a new array or calling
        ' CharsFromString does not reach strings that were already produced.
        Return eVar
    End Function

End Class
End Namespace
