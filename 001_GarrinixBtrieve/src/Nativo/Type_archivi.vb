Imports System.Runtime.InteropServices

Namespace Nativo

    ''' <summary>
    ''' Record di garrinix.ini: chiave 0 = key. Dir1 porta il percorso della voce (0 archivi, 2 BDF, 5 tabelle). 948 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_GarrinixIni
        ''' <summary>
        ''' key is the first field, so with Pack:=1 it fills bytes 0–1 and key 0 is just this Short.
        ''' Layout is Sequential with no padding, so each later field's offset is the running sum of
        ''' the sizes before it: nome starts at 2 and albo at 42. A New instance marshals its
        ''' numeric fields as zero and its text fields as spaces, because every Char array is
        ''' initialised with blanks.
        ''' </summary>
        Public key As Short
        ''' <summary>
        ''' With CharSet.Ansi each Char of a ByValArray marshals as one byte, so SizeConst is the
        ''' field's byte width in the record. The blank initializer has exactly SizeConst
        ''' characters. An array shorter than SizeConst cannot be marshalled, so any value assigned
        ''' here must be padded to 40.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public nome As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public albo As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' tckGravRA and buco take one byte each, at 62 and 63. Every one-byte field still counts:
        ''' dropping buco would move intestazione from 64 to 63 and shift every later offset with
        ''' it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tckGravRA As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public buco As Char() = " ".ToCharArray()
        ''' <summary>
        ''' intestazione occupies bytes 64–123. The first address group follows: via 124–163, citta
        ''' 164–203, cap 204–208, pv 209–210.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public intestazione As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public via As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public citta As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public cap As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public pv As Char() = "  ".ToCharArray()
        ''' <summary>
        ''' codifis (16 bytes) is at 211–226 and pi (11 bytes) at 227–237. Both are text, so leading
        ''' zeros and padding are kept exactly as stored.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> _
        Public codifis As Char() = "                ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> _
        Public pi As Char() = "           ".ToCharArray()
        ''' <summary>
        ''' Each of the three further address groups takes 40+40+5+2+20 = 107 bytes. The group
        ''' ending in tel1 starts at 238, the one ending in tel2 at 345, and the one ending in tel3
        ''' at 452, so the last byte of tel3 is 558.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public via1 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public citta1 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public cap1 As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public pv1 As Char() = "  ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public tel1 As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public via2 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public citta2 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public cap2 As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public pv2 As Char() = "  ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public tel2 As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public via3 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> _
        Public citta3 As Char() = "                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
        Public cap3 As Char() = "     ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public pv3 As Char() = "  ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public tel3 As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' Five binary Shorts sit at 559, 561, 563, 565 and 567. Pack:=1 allows them at odd
        ''' offsets; default packing would insert a pad byte before maxnumeslab and shift everything
        ''' after it.
        ''' </summary>
        Public maxnumeslab As Short
        Public maxnumAccDia As Short
        Public MaxNumSpeFarm As Short
        Public MaxNumAntibiotici As Short
        Public MaxNUmVSpec As Short
        ''' <summary>
        ''' Sfondo, FasciaC, Ricetta, RichiedeDia and PrintDia are single bytes at 569–573.
        ''' RegioneULSS (574–576), ProvULSS (577–578) and NULSS (579–581) follow as fixed-width
        ''' text.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Sfondo As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public FasciaC As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Ricetta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public RichiedeDia As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public PrintDia As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public RegioneULSS As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public ProvULSS As Char() = "  ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public NULSS As Char() = "   ".ToCharArray()
        ''' <summary>
        ''' Posologia is at 582. MaxFarmPat (583–584), Eta1 (585–587) and Eta2 (588–590) are Char
        ''' arrays, not Shorts like the limits above. Their contents are space-padded text of fixed
        ''' width and must be parsed, not read as binary numbers.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Posologia As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public MaxFarmPat As Char() = "  ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public Eta1 As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public Eta2 As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Stampante As Char() = " ".ToCharArray()
        ''' <summary>
        ''' DataAgg (592–595) and DataAggFarm (596–599) are 4-byte Integers, unlike the 8-byte
        ''' Double dates used in the other records. MaxNumSedute, also an Integer, sits at 601–604
        ''' after the one-byte TabellaFarmaci at 600.
        ''' </summary>
        Public DataAgg As Integer
        Public DataAggFarm As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public TabellaFarmaci As Char() = " ".ToCharArray()
        Public MaxNumSedute As Integer
        ''' <summary>
        ''' Release (605–614), SN (615–634) and passwd_amm (635–644) are plain fixed-width text. The
        ''' layout applies no transformation to any of them.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public Release As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public SN As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public passwd_amm As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' The three one-byte options stampacodfis, GestioneAssociata and GestioneTicket sit at
        ''' 645–647. CodReg follows at 648–650, then Buff_ut at 651–670 and Passwd_ut at 671–680.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public stampacodfis As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public GestioneAssociata As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public GestioneTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public CodReg As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Buff_ut As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public Passwd_ut As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' Dir1 covers bytes 681–760. A path longer than 80 characters does not fit. A shorter one
        ''' must be padded with spaces to 80, or the array will not marshal.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=80)> _
        Public Dir1 As Char() = "                                                                                ".ToCharArray()
        ''' <summary>
        ''' Flags takes 761–780. The Shorts h and w follow at 781 and 783, then ma, mb, ms and md as
        ''' 3-byte text at 785, 788, 791 and 794.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Flags As Char() = "                    ".ToCharArray()
        Public h As Short
        Public w As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public ma As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public mb As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public ms As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public md As Char() = "   ".ToCharArray()
        ''' <summary>
        ''' font is at 797–816. Three dim/attrib pairs follow, each 3+1 bytes, starting at 817, 821
        ''' and 825.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public font As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public dim1 As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public attrib1 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public dim2 As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public attrib2 As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> _
        Public dim3 As Char() = "   ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public attrib3 As Char() = " ".ToCharArray()
        ''' <summary>
        ''' nomestampante covers 829–888. The five one-byte fields from finestraInizio to nonBiffare
        ''' take 889–893.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public nomestampante As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public finestraInizio As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public biffaRA As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public classeFinRicetta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public usaFormalismi As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public nonBiffare As Char() = " ".ToCharArray()
        ''' <summary>
        ''' franchigia is the last binary field (894–897). The 50-byte filler then brings the total
        ''' to 948. Adding or widening a field without shrinking filler by the same amount changes
        ''' that total and every offset after the change.
        ''' </summary>
        Public franchigia As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> _
        Public filler As Char() = "                                                  ".ToCharArray()
    End Class

    ''' <summary>
    ''' Certificati (certif): chiave 3 = codcli, codcert, data. 2238 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_certif
        ''' <summary>
        ''' codcli (0–3), codcert (4–5) and data (6–13) form key 3. Together they are the same 14
        ''' bytes that the nested chiave3 reproduces.
        ''' </summary>
        Public codcli As Integer
        Public codcert As Short
        ''' <summary>
        ''' data is an 8-byte Double at offset 6 only because of Pack:=1. Default sequential packing
        ''' would align it to 8, insert two pad bytes after codcert and make the record 2240 bytes.
        ''' </summary>
        Public data As Double
        ''' <summary>
        ''' intest covers 14–73. The Integer costo takes 74–77 and the one-byte cValuta sits at 78;
        ''' costo is binary, while cValuta is a separate character.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public intest As Char() = "                                                            ".ToCharArray()
        Public costo As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        ''' <summary>
        ''' FileDoc covers 79–206, so a file path longer than 128 characters does not fit. remota
        ''' (207), utente (208–217) and filler (218–237) follow.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> _
        Public FileDoc As Char() = "                                                                                                                                ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public remota As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public utente As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' testo is the 2000-byte tail at 238–2237, most of the 2238-byte record. Like every other
        ''' text field, its initializer has exactly SizeConst spaces, and any replacement must be
        ''' padded to 2000.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2000)> _
        Public testo As Char() = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                ".ToCharArray()

        ''' <summary>
        ''' chiave3 repeats the three key fields of Type_certif with the same types and Pack:=1, so
        ''' its marshalled size is 14. Its bytes line up with bytes 0–13 of the record. Any change
        ''' to the type or order of codcli, codcert or data in Type_certif must be made here too, or
        ''' the buffer no longer matches the record's key.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave3
            Public codcli As Integer
            Public codcert As Short
            Public data As Double
        End Class
    End Class

    ''' <summary>
    ''' Il record certif letto per la domanda di invalidità telematica: più corto di Type_certif. 1146 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_certif_InvalTELE
        ''' <summary>
        ''' The first 14 bytes have the same layout as Type_certif, so a chiave3 buffer describes
        ''' key 3 for this view as well. From offset 14 the two layouts diverge: here cTpoCertif
        ''' starts, there intest. Reading the same record through both classes gives different
        ''' meanings to the same bytes.
        ''' </summary>
        Public codcli As Integer
        Public codcert As Short
        Public data As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cTpoCertif As Char() = " ".ToCharArray()
        ''' <summary>
        ''' The five 6-byte ICD9 slots start at 15, 21, 27, 33 and 39; the last ends at 44.
        ''' cTpoCertif sits alone at 14.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD9_1 As Char() = "      ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD9_2 As Char() = "      ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD9_3 As Char() = "      ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD9_4 As Char() = "      ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> _
        Public ICD9_5 As Char() = "      ".ToCharArray()
        ''' <summary>
        ''' The ten one-byte flags, five cDomanda_ and five cCertifi_, occupy 45–54 in declaration
        ''' order, so cDomanda_INV is at 45 and cCertifi_CAS at 54.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cDomanda_INV As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cDomanda_CEC As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cDomanda_SOR As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cDomanda_HAN As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cDomanda_DIS As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cCertifi_NDB As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cCertifi_NAQ As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cCertifi_MNP As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cCertifi_SDG As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cCertifi_CAS As Char() = " ".ToCharArray()
        ''' <summary>
        ''' The five 200-byte note fields run back to back: sNote_Anamn 55–254, sNote_Obiet 255–454,
        ''' sNote_Diagn 455–654, sNote_Altro 655–854, sNote_Terap 855–1054.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public sNote_Anamn As Char() = "                                                                                                                                                                                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public sNote_Obiet As Char() = "                                                                                                                                                                                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public sNote_Diagn As Char() = "                                                                                                                                                                                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public sNote_Altro As Char() = "                                                                                                                                                                                                        ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public sNote_Terap As Char() = "                                                                                                                                                                                                        ".ToCharArray()
        ''' <summary>
        ''' protocollo (1055–1084) and exProtocollo (1085–1114) are 30-byte text. They are followed
        ''' by remoto (1115) and utente (1116–1125).
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> _
        Public protocollo As Char() = "                              ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> _
        Public exProtocollo As Char() = "                              ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public remoto As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public utente As Char() = "          ".ToCharArray()
        ''' <summary>
        ''' tesseraSanPaz (1126–1145) is the last field. This layout has no filler, so the record
        ''' ends exactly on it at 1146 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public tesseraSanPaz As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Diario (diariont): chiave 0 = np. 267 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_diario
        ''' <summary>
        ''' Key 0 is np, which is not the first field. codcli occupies bytes 0–3, np 4–7 and dataA
        ''' 8–15, so a key buffer for this record is the 4-byte np alone.
        ''' </summary>
        Public codcli As Integer
        Public np As Integer
        Public dataA As Double
        ''' <summary>
        ''' status sits at 16. The four 7-byte codes diagnosi, patologia, diagnosi1 and diagnosi2
        ''' start at 17, 24, 31 and 38, followed by cronico at 45 and domiclio at 46.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public status As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public diagnosi As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public patologia As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public diagnosi1 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public diagnosi2 As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cronico As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public domiclio As Char() = " ".ToCharArray()
        ''' <summary>
        ''' filler covers 47–66 and commento 67–266, which gives the stated 267 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public commento As Char() = "                                                                                                                                                                                                        ".ToCharArray()
    End Class

    ''' <summary>
    ''' Esenzioni del paziente (esenz): chiave 0 = codcli. 7 esenzioni per patologia e 3 per stato. 647 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_esenz
        ''' <summary>
        ''' codcli (0–3) is the whole key 0. Seven blocks follow, each Short, Short, Double and
        ''' 20-byte text, so 2+2+8+20 = 32 bytes. Block n starts at 4+32·(n−1): block 1 at 4 and
        ''' block 7 at 196. The text fields have differing names from block to block but the same
        ''' 20-byte width.
        ''' </summary>
        Public codcli As Integer
        Public codpat1 As Short
        Public numes1 As Short
        Public datasc1 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numesticket1 As Char() = "                    ".ToCharArray()
        Public codpat2 As Short
        Public numes2 As Short
        Public datasc2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public nnumestick2 As Char() = "                    ".ToCharArray()
        Public codpat3 As Short
        Public numes3 As Short
        Public datasc3 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numesticket3 As Char() = "                    ".ToCharArray()
        Public codpat4 As Short
        Public numes4 As Short
        Public datasc4 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numestick4 As Char() = "                    ".ToCharArray()
        Public codpat5 As Short
        Public numes5 As Short
        Public datasc5 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numestick5 As Char() = "                    ".ToCharArray()
        Public codpat6 As Short
        Public numes6 As Short
        Public datasc6 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numesticket6 As Char() = "                    ".ToCharArray()
        Public codpat7 As Short
        Public numes7 As Short
        Public datasc7 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numesticket7 As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' Three more blocks with the same 32-byte shape start at 228, 260 and 292 and end at 323.
        ''' Code that walks the record by offset can treat all ten blocks alike.
        ''' </summary>
        Public codst1 As Short
        Public numesst1 As Short
        Public datascst1 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numEsTst1 As Char() = "                    ".ToCharArray()
        Public codst2 As Short
        Public numesst2 As Short
        Public datascst2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numEsTst2 As Char() = "                    ".ToCharArray()
        Public codst3 As Short
        Public numesst3 As Short
        Public datascst3 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public numEsTst3 As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' dataScINAIL (324–331) and dataScGravidanza (332–339) are Doubles. NesGravianza follows
        ''' as 20-byte text at 340–359.
        ''' </summary>
        Public dataScINAIL As Double
        Public dataScGravidanza As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public NesGravianza As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' The four 60-byte descriptions start at 360, 420, 480 and 540; dexInfortunio ends at 599.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexStatus1 As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexStatus2 As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexStatus3 As Char() = "                                                            ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexInfortunio As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' cgravdtincerta, cinesexreddito and cgravarischio are single bytes at 600–602, and
        ''' cnrocrtreddito takes 603–622. ldatscareddito is a 4-byte Integer at 623–626, not a
        ''' Double like the other dates in this record. filler closes the record at 627–646.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cgravdtincerta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cinesexreddito As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cgravarischio As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public cnrocrtreddito As Char() = "                    ".ToCharArray()
        Public ldatscareddito As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Visite domiciliari (vsdom2): chiave 0 = codcli, datavs. 247 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_vsdom2
        ''' <summary>
        ''' Key 0 spans codcli (0–3) and datavs (4–11). These are the same 12 bytes that the nested
        ''' chiave0 reproduces.
        ''' </summary>
        Public codcli As Integer
        Public datavs As Double
        ''' <summary>
        ''' codpat covers 12–18, tipo 19 and classe 20–21. The binary Integer prezzo takes 22–25,
        ''' with cValuta as a separate byte at 26.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public codpat As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        Public classe As Char() = "  ".ToCharArray()
        Public prezzo As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        ''' <summary>
        ''' filler covers 27–46 and commento 47–246.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public commento As Char() = "                                                                                                                                                                                                        ".ToCharArray()

        ''' <summary>
        ''' chiave0 has the first two fields of Type_vsdom2 with the same types and Pack:=1, so it
        ''' marshals to 12 bytes matching bytes 0–11 of the record. It must change together with
        ''' them.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
        Public Class chiave0
            Public codcli As Integer
            Public datavs As Double
        End Class
    End Class

    ''' <summary>
    ''' Problemi del paziente (problemi): chiave 0 = codcli, diagnosi. 313 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_problemi
        ''' <summary>
        ''' Key 0 mixes a binary Integer (0–3) with 7-byte text (diagnosi, 4–10), 11 bytes in all.
        ''' Because the text part is compared as stored bytes, a shorter code must be padded with
        ''' spaces exactly as in the record; a 5-character code is stored as the code plus two
        ''' spaces.
        ''' </summary>
        Public codcli As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public diagnosi As Char() = "       ".ToCharArray()
        ''' <summary>
        ''' dataA sits at the odd offset 11–18, which Pack:=1 permits. status (19) and cronico (20)
        ''' follow, then dexDiagnosi 21–80, datam 81–88, np 89–92, filler 93–112 and commento
        ''' 113–312.
        ''' </summary>
        Public dataA As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public status As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cronico As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public dexDiagnosi As Char() = "                                                            ".ToCharArray()
        Public datam As Double
        Public np As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public commento As Char() = "                                                                                                                                                                                                        ".ToCharArray()
    End Class

    ''' <summary>
    ''' Misure del paziente (misure): chiave 0 = codcli, datam. 262 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_misure
        ''' <summary>
        ''' Key 0 is codcli (0–3) plus datam (4–11). pmax, pmin and fc are Shorts at 12, 14 and 16,
        ''' peso is a Single at 18–21, and altezza a Short at 22–23.
        ''' </summary>
        Public codcli As Integer
        Public datam As Double
        Public pmax As Short
        Public pmin As Short
        Public fc As Short
        Public peso As Single
        Public altezza As Short
        ''' <summary>
        ''' braccio sits at 24, mod_ at 25 and ritmo at 26. The trailing underscore is needed
        ''' because Mod is a reserved operator keyword in Visual Basic.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public braccio As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public mod_ As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ritmo As Char() = " ".ToCharArray()
        ''' <summary>
        ''' bmi is a stored Single at 27–30. Nothing in this layout derives it from peso and
        ''' altezza, so it holds whatever was written. remota follows at 31.
        ''' </summary>
        Public bmi As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public remota As Char() = " ".ToCharArray()
        ''' <summary>
        ''' The five girth Shorts sit at 32, 34, 36, 38 and 40. filler covers 42–61 and note 62–261.
        ''' </summary>
        Public torace As Short
        Public addome As Short
        Public vita As Short
        Public bacino As Short
        Public cosce As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> _
        Public note As Char() = "                                                                                                                                                                                                        ".ToCharArray()
    End Class

    ''' <summary>
    ''' Prescrizioni (prescriz): chiave 0 = NumPresc. 186 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_prescriz
        ''' <summary>
        ''' Key 0 is NumPresc at offset 18, not the first field. Codcli takes 0–3, Data 4–11, the
        ''' four one-byte fields Tipo, TIcket, Sugg and BUCO_01 take 12–15, and the Short qta takes
        ''' 16–17.
        ''' </summary>
        Public Codcli As Integer
        Public Data As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Tipo As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public TIcket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Sugg As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public BUCO_01 As Char() = " ".ToCharArray()
        Public qta As Short
        Public NumPresc As Integer
        ''' <summary>
        ''' KeyFarm is an Integer at 22–25. It is followed by SSN (26), Utente (27–36), Diagnosi
        ''' (37–43), CodPat (44–50) and NumTicket (51–70).
        ''' </summary>
        Public KeyFarm As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public SSN As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public Utente As Char() = "          ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public Diagnosi As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodPat As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public NumTicket As Char() = "                    ".ToCharArray()
        ''' <summary>
        ''' Prezzo is a binary Integer at 71–74. It is followed by CodPrest (75–81) and the Shorts
        ''' Tab (82–83) and Eta (84–85).
        ''' </summary>
        Public Prezzo As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodPrest As Char() = "       ".ToCharArray()
        Public Tab As Short
        Public Eta As Short
        ''' <summary>
        ''' AR, Fascia and Ripetibile take 86–88. RegistroULS covers 89–108, CodMEd 109–115 and
        ''' NoteCuf 116–119.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public AR As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Fascia As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Ripetibile As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public RegistroULS As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public CodMEd As Char() = "       ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> _
        Public NoteCuf As Char() = "    ".ToCharArray()
        ''' <summary>
        ''' The six single-byte fields from cValuta to ctpobdf occupy 120–125 in declaration order.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cValuta As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public StrutPriv As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Domicilio As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Urgente As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Esterna As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ctpobdf As Char() = " ".ToCharArray()
        ''' <summary>
        ''' Dex (126–185) ends the record. There is no filler, so the record ends on Dex at 186
        ''' bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public Dex As Char() = "                                                            ".ToCharArray()
    End Class

    ''' <summary>
    ''' Esiti degli esami (esdat2): chiave 0 = Npresc, Codes. 128 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_esdat2
        ''' <summary>
        ''' Key 0 is Npresc (0–3) plus Codes (8–14). The two segments are not contiguous, because
        ''' Codcli sits between them at 4–7.
        ''' </summary>
        Public Npresc As Integer
        Public Codcli As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
        Public Codes As Char() = "       ".ToCharArray()
        ''' <summary>
        ''' Um covers 15–24. Min, Max and Valore are Singles at 25, 29 and 33.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> _
        Public Um As Char() = "          ".ToCharArray()
        Public Min As Single
        Public Max As Single
        Public Valore As Single
        ''' <summary>
        ''' Tipout sits at 37 and the Double DataEs at 38–45, followed by Commento at 46–105.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Tipout As Char() = " ".ToCharArray()
        Public DataEs As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> _
        Public Commento As Char() = "                                                            ".ToCharArray()
        ''' <summary>
        ''' Alert (106) and Valutazione (107) are stored bytes. The layout does not derive them by
        ''' comparing Valore with Min and Max. Filler covers 108–127.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Alert As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public Valutazione As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public Filler As Char() = "                    ".ToCharArray()
    End Class

    ''' <summary>
    ''' Ricette (ricette): chiave 0 = nroRicetta. 80 byte.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)> _
    Public Class Type_ricette
        ''' <summary>
        ''' Key 0 is the text nroRicetta, not the leading Integer. codcli takes 0–3, tipo 4, the
        ''' Double dataric 5–12, and the Integers npresc1 and npresc2 13–16 and 17–20.
        ''' </summary>
        Public codcli As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public tipo As Char() = " ".ToCharArray()
        Public dataric As Double
        Public npresc1 As Integer
        Public npresc2 As Integer
        ''' <summary>
        ''' nroRicetta covers bytes 21–36. As a key it must be padded with spaces to 16 characters
        ''' to match a stored value.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> _
        Public nroRicetta As Char() = "                ".ToCharArray()
        ''' <summary>
        ''' ticket (37) and umTicket (38) are single bytes. codunivoco covers 39–58, cdtcktab sits
        ''' at 59, and filler at 60–79 gives the 80-byte total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public ticket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public umTicket As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public codunivoco As Char() = "                    ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> _
        Public cdtcktab As Char() = " ".ToCharArray()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> _
        Public filler As Char() = "                    ".ToCharArray()
    End Class

End Namespace
