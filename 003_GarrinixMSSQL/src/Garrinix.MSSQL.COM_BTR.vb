Imports System.Runtime.InteropServices

Partial Public Class BTR
    ''' <summary>
    ''' The Guid fixes this interface's identity for COM clients. No InterfaceType is set, so .NET
    ''' exposes the interface as dual. Early-bound clients that are already compiled call members by
    ''' their position in this list, while late-bound clients call them by DispId. Adding members at
    ''' the end keeps both kinds of client working. Inserting, removing or reordering members, or
    ''' changing a signature, breaks existing clients unless the Guid changes too.
    ''' </summary>
    <ComVisible(True), Guid("b004ac1a-1ba2-4a49-9f80-5171f6d9527f")>
    Public Interface _BTR
        ''' <summary>
        ''' Every member has the same shape: idGarrinixBTR first, results returned through ByRef
        ''' arguments, errore last and ByRef, and a Boolean return value. DispIds run from 1 to 245
        ''' with no gaps, in declaration order. A new member should take 246 and go below
        ''' DecryptaDb, so that its position and its DispId stay in step.
        ''' </summary>
        <DispId(1)> Function QueryAnagpazDaCodcli(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByRef Anagpaz As anagpaz, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Op is a plain Int32 with no enum behind it, so this contract does not limit which values
        ''' a caller may pass. The same is true for every other member that takes Op.
        ''' </summary>
        <DispId(2)> Function QueryAnagpazDacognomeEnome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal cognome As String, ByVal nome As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Adds nucleo as an Int32 between Op and cognome. A call adapted from DispId 2 must put
        ''' the extra argument in that slot, because appending it after nome would shift cognome and
        ''' nome into the wrong parameters.
        ''' </summary>
        <DispId(3)> Function QueryAnagpazDanucleoEcognomeEnome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal nucleo As Int32, ByVal cognome As String, ByVal nome As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same shape as DispId 3, except that the extra filter gp is a String. Since cognome and
        ''' nome are Strings too, a value put in the wrong slot among these three is not caught by
        ''' any type check.
        ''' </summary>
        <DispId(4)> Function QueryAnagpazDagpEcognomeEnome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal gp As String, ByVal cognome As String, ByVal nome As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Identical to DispId 4 apart from the name of the third filter. Only the DispId, or the
        ''' member name a late-bound caller uses, decides whether that value is matched as status or
        ''' as gp.
        ''' </summary>
        <DispId(5)> Function QueryAnagpazDastatusEcognomeEnome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal status As String, ByVal cognome As String, ByVal nome As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes codreg as a String, with Op, and fills a List. DispId 1 instead takes codcli as an
        ''' Int32, has no Op, and returns a single anagpaz.
        ''' </summary>
        <DispId(6)> Function QueryAnagpazDacodreg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codreg As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' These take no filter and no Op. DispIds 7 to 9 differ only in the ordering their names
        ''' describe.
        ''' </summary>
        <DispId(7)> Function QueryAnagpazOrderByCodreg(ByVal idGarrinixBTR As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Anagpazs is ByRef, so the caller must pass a variable. In Visual Basic a ByRef argument
        ''' given as a property or an expression is copied into a temporary, and the list the
        ''' implementation assigns is then lost to the caller.
        ''' </summary>
        <DispId(8)> Function QueryAnagpazOrderByCodcliDescending(ByVal idGarrinixBTR As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same three parameters as DispIds 7 and 8. Nothing in the signature tells the three
        ''' orderings apart, so only the member chosen decides which one the caller gets.
        ''' </summary>
        <DispId(9)> Function QueryAnagpazOrderByCognomeENomeDescending(ByVal idGarrinixBTR As String, ByRef Anagpazs As List(Of anagpaz), ByRef errore As String) As Boolean

        ''' <summary>
        ''' data is a Double, and the contract fixes only its type, so caller and implementation
        ''' must agree on how a date becomes that number. From here to DispId 17, every filtered
        ''' prescriz lookup starts with Op and codcli, except DispId 13.
        ''' </summary>
        <DispId(10)> Function QueryPrescrizDacodcliEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data As Double, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' numpresc is an Int32 placed right after codcli, which is also an Int32. Passing the two
        ''' in the wrong order compiles and filters on the swapped values.
        ''' </summary>
        <DispId(11)> Function QueryPrescrizDacodcliEnumpresc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal numpresc As Int32, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' codpat is a String. Under Option Strict On, a codpat swapped with codcli is a compile
        ''' error for early-bound callers, unlike the Int32 pair in DispId 11.
        ''' </summary>
        <DispId(12)> Function QueryPrescrizDacodcliEcodpat(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codpat As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' The only filtered prescriz lookup that leaves out codcli. data keeps the same Double
        ''' type used in DispIds 10, 14 and 17.
        ''' </summary>
        <DispId(13)> Function QueryPrescrizDadata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal data As Double, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Four filters follow Op. tipo and codprest are adjacent Strings, so exchanging them goes
        ''' unnoticed by the compiler, and data comes last, after both.
        ''' </summary>
        <DispId(14)> Function QueryPrescrizDacodcliEtipoEcodprestEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByVal codprest As String, ByVal data As Double, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Shares codcli and tipo with DispId 14, but ends with keyfarm as an Int32 instead of
        ''' codprest and data.
        ''' </summary>
        <DispId(15)> Function QueryPrescrizDacodcliEtipoEkeyfarm(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByVal keyfarm As Int32, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' The shortest lookup in the codcli-and-tipo group. DispIds 14, 15 and 17 take these same
        ''' leading arguments and add one or two more filters after tipo.
        ''' </summary>
        <DispId(16)> Function QueryPrescrizDacodcliEtipo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispId 16 with data appended as a Double. Compare DispId 14, which puts codprest before
        ''' data.
        ''' </summary>
        <DispId(17)> Function QueryPrescrizDacodcliEtipoEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByVal data As Double, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no Op and no filter, so the result is the whole set in the ordering the name
        ''' describes. DispIds 18 to 22 all share this three-parameter shape.
        ''' </summary>
        <DispId(18)> Function QueryprescrizOrderByCodcliEData(ByVal idGarrinixBTR As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same signature as DispIds 18 and 20, so switching between these orderings changes only
        ''' the member called, never the arguments.
        ''' </summary>
        <DispId(19)> Function QueryprescrizOrderByCodcliETipoEKeyfarm(ByVal idGarrinixBTR As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Like the other ordered prescriz members, it returns its rows only through the ByRef
        ''' Prescrizs, with the Boolean and errore as the other results.
        ''' </summary>
        <DispId(20)> Function QueryprescrizOrderByCodcliETipoEData(ByVal idGarrinixBTR As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Prescrizs is ByRef, so whatever list reference the implementation assigns replaces the
        ''' one the caller passed in.
        ''' </summary>
        <DispId(21)> Function QueryPrescrizOrderByDataDescending(ByVal idGarrinixBTR As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Its name carries codcli and codpat, the same fields DispId 12 filters on, but this
        ''' member takes neither value as input.
        ''' </summary>
        <DispId(22)> Function QueryPrescrizOrderByCodcliECodpatDescending(ByVal idGarrinixBTR As String, ByRef Prescrizs As List(Of prescriz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' prescri is ByRef, so any object the implementation assigns to it reaches the caller
        ''' after the call and replaces the reference the caller passed in.
        ''' </summary>
        <DispId(23)> Function InsertPrescriz(ByVal idGarrinixBTR As String, ByRef prescri As prescriz, ByRef errore As String) As Boolean

        ''' <summary>
        ''' Single-record lookups such as this one return one entity through a ByRef argument.
        ''' Multi-record lookups such as DispId 25 fill a List instead, so callers must declare the
        ''' matching type.
        ''' </summary>
        <DispId(24)> Function QueryPdasqDaAsqcod(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Pdasq As pdasq, ByRef errore As String) As Boolean
        ''' <summary>
        ''' The member name ends in Asqdes, while its only filter is named codice, so a late-bound
        ''' caller using named arguments must write codice. Unlike DispId 24, which returns one
        ''' pdasq, this fills a List.
        ''' </summary>
        <DispId(25)> Function QueryPdasqDaAsqdes(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef Pdasqs As List(Of pdasq), ByRef errore As String) As Boolean

        ''' <summary>
        ''' The only esDaReg member. codcli and npresc are adjacent Int32s, so a swapped pair
        ''' compiles and filters on the wrong fields.
        ''' </summary>
        <DispId(26)> Function QueryesDaRegDacodcliEnpresc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc As Int32, ByRef esDaRegs As List(Of esDaReg), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same filters as DispId 26, applied to esdat1. As there, codcli and npresc are both
        ''' Int32, so their order is not checked by type.
        ''' </summary>
        <DispId(27)> Function Queryesdat1DacodcliEnpresc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc As Int32, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispId 27 without npresc. DispIds 29 to 32 build on codcli by adding status, tipo,
        ''' dataesec or further keys.
        ''' </summary>
        <DispId(28)> Function Queryesdat1Dacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Unlike the other esdat1 lookups by codcli, this one takes no Op.
        ''' </summary>
        <DispId(29)> Function Queryesdat1DacodcliEstatus(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal status As String, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' status and tipo are adjacent Strings, so reversing them is not caught by any type check.
        ''' </summary>
        <DispId(30)> Function Queryesdat1DacodcliEstatusEtipo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal status As String, ByVal tipo As String, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' dataesec is a Double after the status String. Under Option Strict On, a value swapped
        ''' between the two is a compile error for early-bound callers.
        ''' </summary>
        <DispId(31)> Function Queryesdat1DacodcliEstatusEdataesec(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal status As String, ByVal dataesec As Double, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no Op. Only the four key values in the name select the rows.
        ''' </summary>
        <DispId(32)> Function Queryesdat1DacodcliEnprescEtipoEcodes(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal npresc As Int32, ByVal tipo As String, ByVal codes As String, ByRef esdat1s As List(Of esdat1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' esdat1 is ByRef, so whatever the implementation assigns to it replaces the caller's
        ''' reference.
        ''' </summary>
        <DispId(33)> Function InsertEsdat1(ByVal idGarrinixBTR As String, ByRef esdat1 As esdat1, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Both the edited esdat1 and esdat1Originaria are ByRef, so the implementation can replace
        ''' either of them. DispIds 51, 116 and 157 pass their original instance by value instead.
        ''' </summary>
        <DispId(34)> Function UpdateEsdat1(ByVal idGarrinixBTR As String, ByRef esdat1 As esdat1, ByRef esdat1Originaria As esdat1, ByRef errore As String) As Boolean

        ''' <summary>
        ''' The esdat2 counterpart of DispId 27: Op, codcli and npresc, with codcli and npresc both
        ''' Int32.
        ''' </summary>
        <DispId(35)> Function Queryesdat2DacodcliEnpresc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc As Int32, ByRef esdat2s As List(Of esdat2), ByRef errore As String) As Boolean
        ''' <summary>
        ''' codcli is an Int32, codes a String and dataes a Double, so every adjacent pair of
        ''' filters differs in type.
        ''' </summary>
        <DispId(36)> Function Queryesdat2DacodcliEcodesEdataes(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codes As String, ByVal dataes As Double, ByRef esdat2s As List(Of esdat2), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispId 36 without dataes. Both return their rows through a ByRef List(Of esdat2).
        ''' </summary>
        <DispId(37)> Function Queryesdat2DacodcliEcodes(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codes As String, ByRef esdat2s As List(Of esdat2), ByRef errore As String) As Boolean
        ''' <summary>
        ''' As with DispId 34, both esdat2 and esdat2Originaria are ByRef.
        ''' </summary>
        <DispId(38)> Function UpdateEsdat2(ByVal idGarrinixBTR As String, ByRef esdat2 As esdat2, ByRef esdat2Originaria As esdat2, ByRef errore As String) As Boolean
        ''' <summary>
        ''' esd2 is ByRef, so any object the implementation assigns to it reaches the caller.
        ''' </summary>
        <DispId(39)> Function InsertEsdat2(ByVal idGarrinixBTR As String, ByRef esd2 As esdat2, ByRef errore As String) As Boolean

        ''' <summary>
        ''' There is no Op, so codcli alone selects the rows. The result is still a List, not a
        ''' single esenz.
        ''' </summary>
        <DispId(40)> Function QueryesenzDacodcli(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByRef esenzs As List(Of esenz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no filter, so every esenz comes back in one List through the ByRef esenzs.
        ''' </summary>
        <DispId(41)> Function QueryesenzOrderbycodcli(ByVal idGarrinixBTR As String, ByRef esenzs As List(Of esenz), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Four filters follow Op: med_codreg is a String, amb_codstu and app_giorno are Int32s,
        ''' and app_orario is a String. The two Int32s are adjacent, so swapping them compiles.
        ''' </summary>
        <DispId(42)> Function QueryageappDamed_codregEamb_codstuEapp_giornoEapp_orario(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal med_codreg As String, ByVal amb_codstu As Int32, ByVal app_giorno As Int32, ByVal app_orario As String, ByRef ageapps As List(Of ageapp), ByRef errore As String) As Boolean
        ''' <summary>
        ''' pit_datapi is an Int32, while most date-named parameters in this interface are Double.
        ''' </summary>
        <DispId(43)> Function QueryagepitDamed_codregEamb_codstuEpit_datapiEpit_progre(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal med_codreg As String, ByVal amb_codstu As Int32, ByVal pit_datapi As Int32, ByVal pit_progre As Int32, ByRef agepits As List(Of agepit), ByRef errore As String) As Boolean

        ''' <summary>
        ''' A single-filter lookup with no Op. The element type is spelled altrEse, while the
        ''' parameter altreses follows the member name.
        ''' </summary>
        <DispId(44)> Function QueryaltreseDacodcli(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByRef altreses As List(Of altrEse), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Returns one anmp through the ByRef anmp argument rather than a List, so the caller
        ''' declares a single anmp variable.
        ''' </summary>
        <DispId(45)> Function QueryanmpDacodcli(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByRef anmp As anmp, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Unlike DispId 45, this takes Op and fills a List. lcodcli and ldatril are adjacent
        ''' Int32s, so a swapped pair compiles and filters on the wrong fields.
        ''' </summary>
        <DispId(46)> Function QueryanmpstoDalcodcliEldatril(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal lcodcli As Int32, ByVal ldatril As Int32, ByRef anmpstos As List(Of anmpsto), ByRef errore As String) As Boolean

        ''' <summary>
        ''' No Op. codcli alone selects the apftesta rows, which come back in a List.
        ''' </summary>
        <DispId(47)> Function QueryapftestaDacodcli(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByRef apftestas As List(Of apftesta), ByRef errore As String) As Boolean

        ''' <summary>
        ''' anno, mese and gg are passed as three separate Strings rather than as one date value.
        ''' The same holds for DispIds 49 and 50.
        ''' </summary>
        <DispId(48)> Function QueryapremotaDacodcliEcodpatEannoEmeseEgg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codpat As String, ByVal anno As String, ByVal mese As String, ByVal gg As String, ByRef apremotas As List(Of apremota), ByRef errore As String) As Boolean
        ''' <summary>
        ''' patologia is a String in the slot where DispId 48 has codpat. The two members accept
        ''' identical arguments, so only the member chosen decides which field is matched.
        ''' </summary>
        <DispId(49)> Function QueryapremotaDacodcliEpatologiaEannoEmeseEgg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal patologia As String, ByVal anno As String, ByVal mese As String, ByVal gg As String, ByRef apremotas As List(Of apremota), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispId 48 without the codpat filter. anno, mese and gg keep their String type and their
        ''' order.
        ''' </summary>
        <DispId(50)> Function QueryapremotaDacodcliEannoEmeseEgg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal anno As String, ByVal mese As String, ByVal gg As String, ByRef apremotas As List(Of apremota), ByRef errore As String) As Boolean
        ''' <summary>
        ''' apremotaOriginaria has no ByRef or ByVal keyword, so it defaults to ByVal and is an
        ''' in-only parameter over COM. The implementation cannot replace the caller's reference
        ''' here, unlike esdat1Originaria and esdat2Originaria in DispIds 34 and 38.
        ''' </summary>
        <DispId(51)> Function Updateapremota(ByVal idGarrinixBTR As String, ByRef apremota As apremota, apremotaOriginaria As apremota, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codpriatt01 and codpriatt02 are adjacent Strings, so exchanging them compiles. The
        ''' element type is spelled intPF.
        ''' </summary>
        <DispId(52)> Function QueryintpfDacodcliEcodpriatt01Ecodpriatt02(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codpriatt01 As String, ByVal codpriatt02 As String, ByRef intpfs As List(Of intPF), ByRef errore As String) As Boolean

        ''' <summary>
        ''' No Op. lnkdes is the only filter, and the result is a List(Of arcLnk).
        ''' </summary>
        <DispId(53)> Function QueryarclnkDalnkdes(ByVal idGarrinixBTR As String, ByVal lnkdes As String, ByRef arclnks As List(Of arcLnk), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Returns a single auRemote keyed by utente as a String and codcli as an Int32, with no
        ''' Op. The differing types let Option Strict On catch a swapped pair.
        ''' </summary>
        <DispId(54)> Function QueryauremoteDautenteEcodcli(ByVal idGarrinixBTR As String, ByVal utente As String, ByVal codcli As Int32, ByRef auremote As auRemote, ByRef errore As String) As Boolean

        ''' <summary>
        ''' One call fills four separate result lists, one for each certificate type. Each list must
        ''' be passed as its own variable.
        ''' </summary>
        <DispId(55)> Function QuerycertifDacodcliEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data As Double, ByRef certif_Ridottos As List(Of certif_Ridotto), ByRef certifs As List(Of certif), ByRef certif_MalatTELEs As List(Of certif_MalatTELE), ByRef certif_InvalTELEs As List(Of certif_InvalTELE), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Uses the same filters as DispId 55 but returns arrays instead of Lists. It has no
        ''' certif_Ridotto output, so callers switching from DispId 55 do not get that set here.
        ''' </summary>
        <DispId(56)> Function QuerycertifDacodcliEdataArray(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data As Double, ByRef certifs As certif(), ByRef certif_MalatTELEs As certif_MalatTELE(), ByRef certif_InvalTELEs As certif_InvalTELE(), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Adds codcert between codcli and data. codcli and codcert are adjacent Int32s, so a
        ''' swapped pair is not caught. It fills the same four Lists as DispId 55, each of which
        ''' must be its own variable.
        ''' </summary>
        <DispId(57)> Function QuerycertifDacodcliEcodcertEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal codcert As Int32, ByVal data As Double, ByRef certif_Ridottos As List(Of certif_Ridotto), ByRef certifs As List(Of certif), ByRef certif_MalatTELEs As List(Of certif_MalatTELE), ByRef certif_InvalTELEs As List(Of certif_InvalTELE), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Filters on data alone, without codcli, and still fills all four certificate Lists in the
        ''' same order as DispIds 55 and 57.
        ''' </summary>
        <DispId(58)> Function QuerycertifDadata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal data As Double, ByRef certif_Ridottos As List(Of certif_Ridotto), ByRef certifs As List(Of certif), ByRef certif_MalatTELEs As List(Of certif_MalatTELE), ByRef certif_InvalTELEs As List(Of certif_InvalTELE), ByRef errore As String) As Boolean

        ''' <summary>
        ''' dataora is a Double, the same type as data in the certif lookups above it.
        ''' </summary>
        <DispId(59)> Function QuerycertrtfDacodcliEdataora(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal dataora As Double, ByRef certrtfs As List(Of certrtf), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes no Op and returns a single crtanm. codcli and codcert are adjacent Int32s here
        ''' too, as in DispId 57.
        ''' </summary>
        <DispId(60)> Function QuerycrtanmDacodcliEcodcertEdata(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal codcert As Int32, ByVal data As Double, ByRef crtanm As crtanm, ByRef errore As String) As Boolean

        ''' <summary>
        ''' np is an Int32, and the result is one diario. DispIds 62 to 67 all return Lists instead.
        ''' </summary>
        <DispId(61)> Function QuerydiarioDanp(ByVal idGarrinixBTR As String, ByVal np As Int32, ByRef diario As diario, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no filter. DispId 64 has the identical signature, so only the member chosen
        ''' decides the ordering.
        ''' </summary>
        <DispId(62)> Function QuerydiarioOrderBynpDescending(ByVal idGarrinixBTR As String, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean
        ''' <summary>
        ''' dataA is a Double after codcli. DispId 66 takes dataA without codcli.
        ''' </summary>
        <DispId(63)> Function QuerydiarioDacodcliEdataA(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal dataA As Double, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same three-parameter shape as DispId 62. The result arrives only through the ByRef
        ''' diarios.
        ''' </summary>
        <DispId(64)> Function QuerydiarioOrderBycodcliEdataADescending(ByVal idGarrinixBTR As String, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean
        ''' <summary>
        ''' diagnosi is a String. DispId 114 takes the same codcli and diagnosi arguments for
        ''' problemi, so the two calls differ only in the member and in the list type.
        ''' </summary>
        <DispId(65)> Function QuerydiarioDacodcliEdiagnosi(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal diagnosi As String, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Of the diario lookups that take Op, the only one without codcli.
        ''' </summary>
        <DispId(66)> Function QuerydiarioDadataA(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal dataA As Double, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean

        ''' <summary>
        ''' cronico is passed as a String, not a Boolean, so the contract puts no limit on its
        ''' values.
        ''' </summary>
        <DispId(67)> Function QuerydiarioDacodcliEcronico(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal cronico As String, ByRef diarios As List(Of diario), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Two adjacent Strings, docfunz and docnome, select one docRelaz. Swapping them compiles.
        ''' </summary>
        <DispId(68)> Function QuerydocrelazDadocfunzEdocnome(ByVal idGarrinixBTR As String, ByVal docfunz As String, ByVal docnome As String, ByRef docrelaz As docRelaz, ByRef errore As String) As Boolean
        ''' <summary>
        ''' docKCli and docKPre are adjacent Int32s, and docKEsa is a String, so only the first pair
        ''' can be swapped unnoticed. Unlike DispId 68, this one takes Op and fills a List.
        ''' </summary>
        <DispId(69)> Function QuerydocrelazDadocKCliEdocKPreEdocKEsa(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal docKCli As Int32, ByVal docKPre As Int32, ByVal docKEsa As String, ByRef docrelazs As List(Of docRelaz), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Four keys with no Op return one dypl_agg. lcodcli and lcodvis are adjacent Int32s, and
        ''' scodbra and scodvoc are adjacent Strings, so a swap within either pair compiles.
        ''' </summary>
        <DispId(70)> Function Querydypl_aggDalcodcliElcodvisEscodbraEscodvoc(ByVal idGarrinixBTR As String, ByVal lcodcli As Int32, ByVal lcodvis As Int32, ByVal scodbra As String, ByVal scodvoc As String, ByRef dypl_agg As dypl_agg, ByRef errore As String) As Boolean
        ''' <summary>
        ''' lcodcli alone returns one dypl_ana, with no Op.
        ''' </summary>
        <DispId(71)> Function Querydypl_anaDalcodcli(ByVal idGarrinixBTR As String, ByVal lcodcli As Int32, ByRef dypl_ana As dypl_ana, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes the same two Int32 keys as DispId 73, plus ctpocomm as a String, and returns one
        ''' dypl_cap.
        ''' </summary>
        <DispId(72)> Function Querydypl_capDalcodcliElcodvisEctpocomm(ByVal idGarrinixBTR As String, ByVal lcodcli As Int32, ByVal lcodvis As Int32, ByVal ctpocomm As String, ByRef dypl_cap As dypl_cap, ByRef errore As String) As Boolean
        ''' <summary>
        ''' lcodcli and lcodvis select one dypl_pie. DispId 75 takes the same pair, but with Op and
        ''' a List result.
        ''' </summary>
        <DispId(73)> Function Querydypl_pieDalcodcliElcodvis(ByVal idGarrinixBTR As String, ByVal lcodcli As Int32, ByVal lcodvis As Int32, ByRef dypl_pie As dypl_pie, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Three adjacent Int32 keys, lcodcli, lcodvis and lcodpre, come before scodesa. Any
        ''' ordering mistake among the three Int32s compiles.
        ''' </summary>
        <DispId(74)> Function Querydypl_preDalcodcliElcodvisElcodpreEscodesa(ByVal idGarrinixBTR As String, ByVal lcodcli As Int32, ByVal lcodvis As Int32, ByVal lcodpre As Int32, ByVal scodesa As String, ByRef dypl_pre As dypl_pre, ByRef errore As String) As Boolean

        ''' <summary>
        ''' Of the dypl_ members from DispId 70 to 75, the only one that takes Op and returns a
        ''' List.
        ''' </summary>
        <DispId(75)> Function Querydypl_visDalcodcliElcodvis(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal lcodcli As Int32, ByVal lcodvis As Int32, ByRef dypl_viss As List(Of dypl_vis), ByRef errore As String) As Boolean

        ''' <summary>
        ''' data, a Double, sits between codcli and apparato, both Int32s. DispId 77 takes the same
        ''' three values with apparato before data.
        ''' </summary>
        <DispId(76)> Function QueryesobDacodcliEdataEapparato(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data As Double, ByVal apparato As Int32, ByRef esobs As List(Of esob), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes the same two values as DispId 109 in the opposite order. Since one is Int32 and
        ''' the other String, passing them in the wrong order shows up as a type mismatch.
        ''' </summary>
        <DispId(77)> Function QueryesobDacodcliEapparatoEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal apparato As Int32, ByVal data As Double, ByRef esobs As List(Of esob), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Looks up farmcont by codcli with Op. DispId 79 narrows the same lookup with keyfarm.
        ''' </summary>
        <DispId(78)> Function QueryfarmcontDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef farmconts As List(Of farmcont), ByRef errore As String) As Boolean
        ''' <summary>
        ''' codcli and keyfarm are adjacent Int32s, so swapping them compiles. DispId 81 has the
        ''' same shape for farmSosp.
        ''' </summary>
        <DispId(79)> Function QueryfarmcontDacodcliEkeyfarm(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal keyfarm As Int32, ByRef farmconts As List(Of farmcont), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Mirrors DispId 78 for farmSosp. Only the element type of the ByRef List differs.
        ''' </summary>
        <DispId(80)> Function QueryfarmsospDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef farmsosps As List(Of farmSosp), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same arguments as DispId 79. The caller's list must be declared as List(Of farmSosp),
        ''' not List(Of farmcont).
        ''' </summary>
        <DispId(81)> Function QueryfarmsospDacodcliEkeyfarm(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal keyfarm As Int32, ByRef farmsosps As List(Of farmSosp), ByRef errore As String) As Boolean

        ''' <summary>
        ''' rischio is a String after codcli. The element type is spelled FattRisc.
        ''' </summary>
        <DispId(82)> Function QueryfattriscDacodcliErischio(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal rischio As String, ByRef fattriscs As List(Of FattRisc), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same argument shape as DispId 104 (Op, codcli, then datam as a Double), but it fills a
        ''' List(Of FMisure) rather than a List(Of misure), so callers must pass the matching list
        ''' type.
        ''' </summary>
        <DispId(83)> Function QueryfmisureDacodcliEdatam(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datam As Double, ByRef fmisures As List(Of FMisure), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes only Op and codcli, and returns ginecol rows in a List.
        ''' </summary>
        <DispId(84)> Function QueryginecolDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef ginecols As List(Of ginecol), ByRef errore As String) As Boolean

        ''' <summary>
        ''' nomegrafo is a String after codcli, so the two filters differ in type.
        ''' </summary>
        <DispId(85)> Function QuerygrafiDacodcliEnomegrafo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal nomegrafo As String, ByRef grafis As List(Of grafi), ByRef errore As String) As Boolean

        ''' <summary>
        ''' The parameter is named iatrosdbs, but its element type is GarrinixDB, so callers declare
        ''' a List(Of GarrinixDB).
        ''' </summary>
        <DispId(86)> Function QueryiatrosdbDanome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal nome As String, ByRef iatrosdbs As List(Of GarrinixDB), ByRef errore As String) As Boolean

        ''' <summary>
        ''' key is an Int32 passed with Op.
        ''' </summary>
        <DispId(87)> Function QueryGarrinixIniDakey(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal key As Int32, ByRef GarrinixInis As List(Of GarrinixIni), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same arguments as DispId 87. Only the element type GarrinixIni2 differs, so the ByRef
        ''' list must be declared with that type.
        ''' </summary>
        <DispId(88)> Function QueryGarrinixIni2Dakey(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal key As Int32, ByRef GarrinixIni2s As List(Of GarrinixIni2), ByRef errore As String) As Boolean

        ''' <summary>
        ''' npresc is an Int32 after codcli, which is also an Int32, so swapping them compiles.
        ''' codes follows as a String.
        ''' </summary>
        <DispId(89)> Function QueryimgindxDacodcliEnprescEcodes(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc As Int32, ByVal codes As String, ByRef imgindxs As List(Of imgindx), ByRef errore As String) As Boolean
        ''' <summary>
        ''' nprog replaces both npresc and codes from DispId 89. codcli and nprog are adjacent
        ''' Int32s.
        ''' </summary>
        <DispId(90)> Function QueryimgindxDacodcliEnprog(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal nprog As Int32, ByRef imgindxs As List(Of imgindx), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no Op, unlike the other imgindx lookups.
        ''' </summary>
        <DispId(91)> Function QueryimgindxDacodcliEnprescEdataGreatherThan(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal npresc As Int32, ByVal data As Double, ByRef imgindxs As List(Of imgindx), ByRef errore As String) As Boolean
        ''' <summary>
        ''' jornal is ByRef, so any object the implementation assigns to it replaces the caller's
        ''' reference.
        ''' </summary>
        <DispId(92)> Function Insertjornal(ByVal idGarrinixBTR As String, ByRef jornal As jornal, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codbase and codattr are adjacent Strings. DispId 96 takes the same pair for ioarc02.
        ''' </summary>
        <DispId(93)> Function Queryioarc01DacodbaseEcodattr(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codbase As String, ByVal codattr As String, ByRef ioarc01s As List(Of ioarc01), ByRef errore As String) As Boolean
        ''' <summary>
        ''' descrizione alone, with Op, fills a List(Of ioarc01).
        ''' </summary>
        <DispId(94)> Function Queryioarc01Dadescrizione(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal descrizione As String, ByRef ioarc01s As List(Of ioarc01), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes the same inputs as DispId 138 with datacalc and codcli swapped.
        ''' </summary>
        <DispId(95)> Function Queryioarc02DatpoiatrosEcodiatros(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal tpoiatros As String, ByVal codiatros As String, ByRef ioarc02s As List(Of ioarc02), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same filters as DispId 93, but fills a List(Of ioarc02).
        ''' </summary>
        <DispId(96)> Function Queryioarc02DacodbaseEcodattr(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codbase As String, ByVal codattr As String, ByRef ioarc02s As List(Of ioarc02), ByRef errore As String) As Boolean

        ''' <summary>
        ''' idpaziente and idprescriz are adjacent Int32s, so a swapped pair compiles.
        ''' </summary>
        <DispId(97)> Function Queryioarc03DaidpazienteEidprescriz(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal idpaziente As Int32, ByVal idprescriz As Int32, ByRef ioarc03s As List(Of ioarc03), ByRef errore As String) As Boolean
        ''' <summary>
        ''' No Op or filter. Every ioarc03 comes back in one List.
        ''' </summary>
        <DispId(98)> Function Queryioarc03OrderByidpazienteEidprescrizDescending(ByVal idGarrinixBTR As String, ByRef ioarc03s As List(Of ioarc03), ByRef errore As String) As Boolean
        ''' <summary>
        ''' stinvioeff is a String, passed with Op.
        ''' </summary>
        <DispId(99)> Function Queryioarc03Dastinvioeff(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal stinvioeff As String, ByRef ioarc03s As List(Of ioarc03), ByRef errore As String) As Boolean

        ''' <summary>
        ''' idpaziente alone, with Op. It has the same type as the first key of DispId 97.
        ''' </summary>
        <DispId(100)> Function Queryioarc04Daidpaziente(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal idpaziente As Int32, ByRef ioarc04s As List(Of ioarc04), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice_branca is a String, passed with Op.
        ''' </summary>
        <DispId(101)> Function Queryioarc05Dacodice_branca(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice_branca As String, ByRef ioarc05s As List(Of ioarc05), ByRef errore As String) As Boolean

        ''' <summary>
        ''' cod_esenz and cod_esame are adjacent Strings, so a swap compiles.
        ''' </summary>
        <DispId(102)> Function Queryioarc06Dacod_esenzEcod_esame(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal cod_esenz As String, ByVal cod_esame As String, ByRef ioarc06s As List(Of ioarc06), ByRef errore As String) As Boolean

        ''' <summary>
        ''' idassistito is an Int32, passed with Op.
        ''' </summary>
        <DispId(103)> Function Queryioarc07Daidassistito(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal idassistito As Int32, ByRef ioarc07s As List(Of ioarc07), ByRef errore As String) As Boolean

        ''' <summary>
        ''' datam is a Double. DispId 83 takes the same arguments for FMisure.
        ''' </summary>
        <DispId(104)> Function QuerymisureDacodcliEdatam(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datam As Double, ByRef misures As List(Of misure), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no Op, unlike DispId 104, which filters on the same two fields.
        ''' </summary>
        <DispId(105)> Function QuerymisureDacodcliEdatamLessThan(ByVal idGarrinixBTR As String, ByVal codcli As Int32, ByVal datam As Double, ByRef misures As List(Of misure), ByRef errore As String) As Boolean

        ''' <summary>
        ''' vsdom2Originaria defaults to ByVal, as in DispId 51.
        ''' </summary>
        <DispId(106)> Function QuerynucleiDacodfam(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codfam As Int32, ByRef nucleis As List(Of nuclei), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes no filter, so the result is the whole nuclei set in one List.
        ''' </summary>
        <DispId(107)> Function QuerynucleiOrderbycodfamDesc(ByVal idGarrinixBTR As String, ByRef nucleis As List(Of nuclei), ByRef errore As String) As Boolean

        ''' <summary>
        ''' chiave is a String. The element type is named note.
        ''' </summary>
        <DispId(108)> Function QuerynoteDachiave(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal chiave As String, ByRef notes As List(Of note), ByRef errore As String) As Boolean

        ''' <summary>
        ''' epdpdg is a String and epdpaz an Int32. The result parameter is spelled pdedps, which
        ''' matters only to late-bound callers that pass named arguments.
        ''' </summary>
        <DispId(109)> Function QuerypdepdDaepdpdgEepdpaz(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal epdpdg As String, ByVal epdpaz As Int32, ByRef pdedps As List(Of pdepd), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes epdpdg and epdpaz in the reverse order from DispId 109. Because one is a String
        ''' and the other an Int32, passing them in DispId 109's order is a compile error under
        ''' Option Strict On.
        ''' </summary>
        <DispId(110)> Function QuerypdepdDaepdpazEepdpdg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal epdpaz As Int32, ByVal epdpdg As String, ByRef pdepds As List(Of pdepd), ByRef errore As String) As Boolean

        ''' <summary>
        ''' obbpaz and obbver are adjacent Int32s, so a swapped pair compiles.
        ''' </summary>
        <DispId(111)> Function QuerypdobbDaobbpazEobbver(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal obbpaz As Int32, ByVal obbver As Int32, ByRef pdobbs As List(Of pdobb), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Four keys with no Op return one pdrad: radpdg and radasq are Strings, radpaz an Int32
        ''' and raddat a Double.
        ''' </summary>
        <DispId(112)> Function QuerypdradDaradpdgEradasqEradpazEraddat(ByVal idGarrinixBTR As String, ByVal radpdg As String, ByVal radasq As String, ByVal radpaz As Int32, ByVal raddat As Double, ByRef pdrad As pdrad, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes the last two keys of DispId 112, with Op, and returns a List instead of a single
        ''' pdrad.
        ''' </summary>
        <DispId(113)> Function QuerypdradDaradpazEraddat(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal radpaz As Int32, ByVal raddat As Double, ByRef pdrads As List(Of pdrad), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same codcli and diagnosi arguments as DispId 65, but for problemi.
        ''' </summary>
        <DispId(114)> Function QueryproblemiDacodcliEdiagnosi(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal diagnosi As String, ByRef problemis As List(Of problemi), ByRef errore As String) As Boolean
        ''' <summary>
        ''' dataa, with a lowercase second a, is a Double. Compare dataA in DispIds 63 and 66.
        ''' </summary>
        <DispId(115)> Function QueryproblemiDacodcliEdataa(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal dataa As Double, ByRef problemis As List(Of problemi), ByRef errore As String) As Boolean
        ''' <summary>
        ''' problema is the edited record and problemaOriginario the original. Both are problemi, so
        ''' passing them the wrong way round compiles.
        ''' </summary>
        <DispId(116)> Function Updateproblemi(ByVal idGarrinixBTR As String, ByRef problema As problemi, problemaOriginario As problemi, ByRef errore As String) As Boolean

        ''' <summary>
        ''' tipo is a String after codcli. DispId 118 extends this lookup with data.
        ''' </summary>
        <DispId(117)> Function QueryraDacodcliEtipo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByRef ras As List(Of ra), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispId 117 with data appended as a Double.
        ''' </summary>
        <DispId(118)> Function QueryraDacodcliEtipoEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByVal data As Double, ByRef ras As List(Of ra), ByRef errore As String) As Boolean

        ''' <summary>
        ''' atc is a String after codcli.
        ''' </summary>
        <DispId(119)> Function QueryrafDacodcliEatc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal atc As String, ByRef rafs As List(Of raf), ByRef errore As String) As Boolean
        ''' <summary>
        ''' keyfarm is an Int32 following codcli, which is also an Int32, so a swap compiles.
        ''' </summary>
        <DispId(120)> Function QueryrafDacodcliEkeyfarm(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal keyfarm As Int32, ByRef rafs As List(Of raf), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Looks up raf by codcli alone, with Op. DispIds 119 and 120 each add one more filter.
        ''' </summary>
        <DispId(121)> Function QueryrafDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef rafs As List(Of raf), ByRef errore As String) As Boolean

        ''' <summary>
        ''' datacalc is a Double. DispIds 138 and 139 use the same name and type for rischioCV.
        ''' </summary>
        <DispId(122)> Function QuerytcontrcvDacodcliEdatacalc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datacalc As Double, ByRef tcontrcvs As List(Of tcontrcv), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Codatc and Codes are adjacent Strings, so a swap compiles.
        ''' </summary>
        <DispId(123)> Function QuerytSFBDF16DaCodatcECodes(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Codatc As String, ByVal Codes As String, ByRef tSFBDF16s As List(Of tSFBDF16), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes only Op and codcli, and returns regdiab rows in a List.
        ''' </summary>
        <DispId(124)> Function QueryregdiabDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef regdiabs As List(Of regdiab), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli and keyfarm are adjacent Int32s, as in DispIds 79, 81 and 120.
        ''' </summary>
        <DispId(125)> Function QueryregulsDacodcliEkeyfarm(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal keyfarm As Int32, ByRef regulss As List(Of reguls), ByRef errore As String) As Boolean
        ''' <summary>
        ''' datafine is a Double after codcli.
        ''' </summary>
        <DispId(126)> Function QueryregulsDacodcliEdatafine(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datafine As Double, ByRef regulss As List(Of reguls), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is a String, passed with Op. The result is a List even though the filter is a
        ''' single code.
        ''' </summary>
        <DispId(127)> Function QueryricettariDacodice(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef ricettaris As List(Of ricettari), ByRef errore As String) As Boolean

        ''' <summary>
        ''' dataric is a Double. DispId 131 filters on it without codcli.
        ''' </summary>
        <DispId(128)> Function QueryricetteDacodcliEdataric(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal dataric As Double, ByRef ricettes As List(Of ricette), ByRef errore As String) As Boolean
        ''' <summary>
        ''' DispIds 129 and 130 have identical signatures apart from npresc1 and npresc2, so only
        ''' the member chosen decides which field is matched.
        ''' </summary>
        <DispId(129)> Function QueryricetteDacodcliEnpresc1(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc1 As Int32, ByRef ricettes As List(Of ricette), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same shape as DispId 129. codcli and npresc2 are adjacent Int32s.
        ''' </summary>
        <DispId(130)> Function QueryricetteDacodcliEnpresc2(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc2 As Int32, ByRef ricettes As List(Of ricette), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Of the ricette lookups that take Op, the only one without codcli.
        ''' </summary>
        <DispId(131)> Function QueryricetteDaDataric(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal dataric As Double, ByRef ricettes As List(Of ricette), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Returns one ricette through the ByRef ricetta. nroRicetta is a String, and there is no
        ''' Op.
        ''' </summary>
        <DispId(132)> Function QueryricettaDaNroricetta(ByVal idGarrinixBTR As String, ByVal nroRicetta As String, ByRef ricetta As ricette, ByRef errore As String) As Boolean

        ''' <summary>
        ''' nprogr is an Int32 and datarichiamo a Double. DispId 134 takes the same two in the
        ''' reverse order.
        ''' </summary>
        <DispId(133)> Function QueryricvacinDacodcliEnprogrEdatarichiamo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal nprogr As Int32, ByVal datarichiamo As Double, ByRef ricvacins As List(Of ricvacin), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Reverses nprogr and datarichiamo relative to DispId 133. Under Option Strict On, a
        ''' Double passed into nprogr is a narrowing error, but with Option Strict Off both values
        ''' convert without complaint.
        ''' </summary>
        <DispId(134)> Function QueryricvacinDacodcliEdatarichiamoEnprogr(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datarichiamo As Double, ByVal nprogr As Int32, ByRef ricvacins As List(Of ricvacin), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli alone, with Op. DispIds 136 and 137 add filters after it.
        ''' </summary>
        <DispId(135)> Function QueryripetiDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef ripetis As List(Of ripeti), ByRef errore As String) As Boolean
        ''' <summary>
        ''' tipo and codprest are adjacent Strings, as in DispId 14, so a swap compiles.
        ''' </summary>
        <DispId(136)> Function QueryripetiDacodcliEtipoEcodprest(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal tipo As String, ByVal codprest As String, ByRef ripetis As List(Of ripeti), ByRef errore As String) As Boolean
        ''' <summary>
        ''' npresc follows codcli, and both are Int32s.
        ''' </summary>
        <DispId(137)> Function QueryripetiDacodcliEnpresc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal npresc As Int32, ByRef ripetis As List(Of ripeti), ByRef errore As String) As Boolean

        ''' <summary>
        ''' datacalc is a Double after codcli.
        ''' </summary>
        <DispId(138)> Function QueryrischiocvDacodcliEdatacalc(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datacalc As Double, ByRef rischiocvs As List(Of rischioCV), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes codcli and datacalc in the reverse order from DispId 138. An Int32 widens to a
        ''' Double implicitly, so a call in DispId 138's order is flagged only for the Double
        ''' landing in codcli, and only under Option Strict On.
        ''' </summary>
        <DispId(139)> Function QueryrischiocvDadatacalcEcodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal datacalc As Double, ByVal codcli As Int32, ByRef rischiocvs As List(Of rischioCV), ByRef errore As String) As Boolean

        ''' <summary>
        ''' id_garrinix is an Int32, while id_retemista in DispId 141 is a String.
        ''' </summary>
        <DispId(140)> Function Queryrmarc01Daid_garrinix(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal id_garrinix As Int32, ByRef rmarc01s As List(Of rmarc01), ByRef errore As String) As Boolean
        ''' <summary>
        ''' id_retemista is a String, passed with Op, and results go into the same List(Of rmarc01)
        ''' type as DispId 140.
        ''' </summary>
        <DispId(141)> Function Queryrmarc01Daid_retemista(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal id_retemista As String, ByRef rmarc01s As List(Of rmarc01), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes one String filter, tuttiicampiinsieme, with Op.
        ''' </summary>
        <DispId(142)> Function Queryrmarc02Datuttiicampiinsieme(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal tuttiicampiinsieme As String, ByRef rmarc02s As List(Of rmarc02), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codrout is a String. DispId 144 has the same shape with nomerout.
        ''' </summary>
        <DispId(143)> Function QueryroutinesDacodrout(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codrout As String, ByRef routiness As List(Of routines), ByRef errore As String) As Boolean
        ''' <summary>
        ''' nomerout is a String, passed with Op, into a List(Of routines).
        ''' </summary>
        <DispId(144)> Function QueryroutinesDanomerout(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal nomerout As String, ByRef routiness As List(Of routines), ByRef errore As String) As Boolean

        ''' <summary>
        ''' progr is an Int32. DispId 146 takes the same arguments for rubr.
        ''' </summary>
        <DispId(145)> Function QueryrubnoteDaprogr(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal progr As Int32, ByRef rubnotes As List(Of rubnote), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same arguments as DispId 145. Only the element type of the List differs.
        ''' </summary>
        <DispId(146)> Function QueryrubrDaprogr(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal progr As Int32, ByRef rubrs As List(Of rubr), ByRef errore As String) As Boolean
        ''' <summary>
        ''' nome is a String with Op. DispId 86 has the same shape for GarrinixDB.
        ''' </summary>
        <DispId(147)> Function QueryrubrDanome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal nome As String, ByRef rubrs As List(Of rubr), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli with Op. The element type is sko65_cc.
        ''' </summary>
        <DispId(148)> Function Querysko65_ccDacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef sko65_ccs As List(Of sko65_cc), ByRef errore As String) As Boolean
        ''' <summary>
        ''' data_ins is an Int32, while most date-named parameters here are Double.
        ''' </summary>
        <DispId(149)> Function Querysko65_ttDacodcliEdata_insEtipologia(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data_ins As Int32, ByVal tipologia As String, ByRef sko65_tts As List(Of sko65_tt), ByRef errore As String) As Boolean

        ''' <summary>
        ''' anno comes before codcli, and both are Int32s, so reversing them compiles. Here anno is
        ''' an Int32, while DispIds 48 to 50 pass it as a String.
        ''' </summary>
        <DispId(150)> Function QueryspesaDaannoEcodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal anno As Int32, ByVal codcli As Int32, ByRef spesas As List(Of spesa), ByRef errore As String) As Boolean

        ''' <summary>
        ''' data is a Double after codcli.
        ''' </summary>
        <DispId(151)> Function QuerytaoDacodcliEdata(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal data As Double, ByRef taos As List(Of tao), ByRef errore As String) As Boolean

        ''' <summary>
        ''' uterem_psw is a plain String passed by value, with Op, and the result is a List.
        ''' </summary>
        <DispId(152)> Function QueryutremotiDauterem_psw(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal uterem_psw As String, ByRef utremotis As List(Of utRemoti), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli and nprog are adjacent Int32s, so a swap compiles.
        ''' </summary>
        <DispId(153)> Function QueryvaccinazDacodcliEnprog(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal nprog As Int32, ByRef vaccinazs As List(Of vaccinaz), ByRef errore As String) As Boolean
        ''' <summary>
        ''' datavaccinaz is an Int32, while datarichiamo and most other date-named parameters in
        ''' this interface are Double.
        ''' </summary>
        <DispId(154)> Function QueryvaccinazDacodcliEdatavaccinaz(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datavaccinaz As Int32, ByRef vaccinazs As List(Of vaccinaz), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli alone, with Op, returning vsdom1 rows in a List.
        ''' </summary>
        <DispId(155)> Function Queryvsdom1Dacodcli(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByRef vsdom1s As List(Of vsdom1), ByRef errore As String) As Boolean
        ''' <summary>
        ''' datavs is a Double after codcli.
        ''' </summary>
        <DispId(156)> Function Queryvsdom2DacodcliEdatavs(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As Int32, ByVal datavs As Double, ByRef vsdom2s As List(Of vsdom2), ByRef errore As String) As Boolean
        ''' <summary>
        ''' vsdom2 is ByRef and comes first, and the original record follows. Both are vsdom2, so
        ''' type checking does not catch them in the wrong order.
        ''' </summary>
        <DispId(157)> Function Updatevsdom2(ByVal idGarrinixBTR As String, ByRef vsdom2 As vsdom2, vsdom2Originaria As vsdom2, ByRef errore As String) As Boolean

        ''' <summary>
        ''' Both tr_esa members take tipo plus one more String and fill the same List type, and
        ''' neither takes Op. Only the member chosen decides whether the second value is matched as
        ''' codiceEnte or as codiceGarrinix.
        ''' </summary>
        <DispId(158)> Function Querytr_esaDatipoEcodiceEnte(ByVal idGarrinixBTR As String, ByVal tipo As String, ByVal codiceEnte As String, ByRef tr_esas As List(Of tr_esa), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same shape as DispId 158, with the second filter named codiceGarrinix.
        ''' </summary>
        <DispId(159)> Function Querytr_esaDatipoEcodiceGarrinix(ByVal idGarrinixBTR As String, ByVal tipo As String, ByVal codiceGarrinix As String, ByRef tr_esas As List(Of tr_esa), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codcli is a String here, while every other codcli in this interface is an Int32.
        ''' </summary>
        <DispId(160)> Function QueryapfrigheDacodcliEcodPat(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codcli As String, ByVal codPat As String, ByRef apfrighes As List(Of apfrighe), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is an Int32, and the result is one Diete.
        ''' </summary>
        <DispId(161)> Function QueryDieteDaCoddieta(ByVal idGarrinixBTR As String, ByVal codice As Int32, ByRef diete As Diete, ByRef errore As String) As Boolean
        ''' <summary>
        ''' valore is a String, and it still returns one Diete rather than a List.
        ''' </summary>
        <DispId(162)> Function QueryDieteDaNomedieta(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef diete As Diete, ByRef errore As String) As Boolean

        ''' <summary>
        ''' scodice returns one dypl_bra. DispId 164 searches by sdescriz and fills a List.
        ''' </summary>
        <DispId(163)> Function QueryDypl_braDaScodice(ByVal idGarrinixBTR As String, ByVal scodice As String, ByRef Dypl_bra As dypl_bra, ByRef errore As String) As Boolean
        ''' <summary>
        ''' sdescriz has no Op, and the result is a List(Of dypl_bra).
        ''' </summary>
        <DispId(164)> Function QueryDypl_braDaSdescriz(ByVal idGarrinixBTR As String, ByVal sdescriz As String, ByRef Dypl_bras As List(Of dypl_bra), ByRef errore As String) As Boolean
        ''' <summary>
        ''' protocollo, tipo and esame are three adjacent Strings, so any ordering mistake among
        ''' them compiles.
        ''' </summary>
        <DispId(165)> Function QueryDypl_esaDaprotocolloEtipoEesame(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal protocollo As String, ByVal tipo As String, ByVal esame As String, ByRef Dypl_esas As List(Of dypl_esa), ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice, a String, returns one dypl_pro, with no Op.
        ''' </summary>
        <DispId(166)> Function QueryDypl_proDacodice(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef Dypl_pro As dypl_pro, ByRef errore As String) As Boolean
        ''' <summary>
        ''' descrizione with Op fills a List(Of dypl_pro).
        ''' </summary>
        <DispId(167)> Function QueryDypl_proDadescrizione(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal descrizione As String, ByRef Dypl_pros As List(Of dypl_pro), ByRef errore As String) As Boolean
        ''' <summary>
        ''' sbranca and scodice are adjacent Strings, passed with Op.
        ''' </summary>
        <DispId(168)> Function QueryDypl_sezDasbrancaEscodice(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal sbranca As String, ByVal scodice As String, ByRef Dypl_sezs As List(Of dypl_sez), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is an Int32 and returns one pdver.
        ''' </summary>
        <DispId(169)> Function QueryPdverDaVercod(ByVal idGarrinixBTR As String, ByVal codice As Int32, ByRef Pdver As pdver, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Verpdg and Verdes are adjacent Strings, passed with Op.
        ''' </summary>
        <DispId(170)> Function QueryPdverDaVerpdgEVerdes(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Verpdg As String, ByVal Verdes As String, ByRef Pdvers As List(Of pdver), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Regpdg and Regcod are taken with Op. DispId 172 takes regpdg and regfat with no Op.
        ''' </summary>
        <DispId(171)> Function QueryPdregDaRegpdgERegcod(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Regpdg As String, ByVal Regcod As String, ByRef Pdregs As List(Of pdreg), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Both filters are Strings, and there is no Op, unlike DispId 171.
        ''' </summary>
        <DispId(172)> Function QueryPdregDaRegpdgERegfat(ByVal idGarrinixBTR As String, ByVal regpdg As String, ByVal regfat As String, ByRef Pdregs As List(Of pdreg), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice returns one pdpdg. DispId 174 searches by pdgdes into a List.
        ''' </summary>
        <DispId(173)> Function QueryPdpdgDaPdgcod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef Pdpdg As pdpdg, ByRef errore As String) As Boolean
        ''' <summary>
        ''' pdgdes alone with no Op, returning a List(Of pdpdg).
        ''' </summary>
        <DispId(174)> Function QueryPdpdgDaPdgdes(ByVal idGarrinixBTR As String, ByVal pdgdes As String, ByRef Pdpdgs As List(Of pdpdg), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Esatpo has no ByVal keyword, but it defaults to ByVal like the parameters around it.
        ''' </summary>
        <DispId(175)> Function QueryPdesaDaEsapdgEEsatpoEEsacod(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Esapdg As String, Esatpo As String, ByVal Esacod As String, ByRef Pdesas As List(Of pdesa), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes the same three Strings as DispId 175 in a different order. All three are Strings,
        ''' so passing them in DispId 175's order binds each value to a different parameter, with no
        ''' type error to flag it.
        ''' </summary>
        <DispId(176)> Function QueryPdesaDaEsatpoEEsacodEEsapdg(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Esatpo As String, Esacod As String, ByVal Esapdg As String, ByRef Pdesas As List(Of pdesa), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice returns one EsLab. DispId 178 takes valore and also returns one EsLab, while
        ''' DispId 179 fills a List.
        ''' </summary>
        <DispId(177)> Function QueryEsLabDaCodEs(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef esLab As EsLab, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Single-record lookup whose String filter is named valore, not codice.
        ''' </summary>
        <DispId(178)> Function QueryEsLabDaDexEs(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef esLab As EsLab, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes the same String type as DispId 177, but fills a List(Of EsLab).
        ''' </summary>
        <DispId(179)> Function QueryEsLabDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef esLabs As List(Of EsLab), ByRef errore As String) As Boolean

        ''' <summary>
        ''' DispIds 180 to 183 follow the pattern of 177 to 179, with an extra lookup that fills a
        ''' List at 183.
        ''' </summary>
        <DispId(180)> Function QueryDiastruDaCoddSt(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef diastru As DiaStru, ByRef errore As String) As Boolean
        ''' <summary>
        ''' valore returns one DiaStru.
        ''' </summary>
        <DispId(181)> Function QueryDiastruDaDexdSt(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef diastru As DiaStru, ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice fills a List(Of DiaStru), with no Op.
        ''' </summary>
        <DispId(182)> Function QueryDiastruDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef diastrus As List(Of DiaStru), ByRef errore As String) As Boolean
        ''' <summary>
        ''' The only DiaStru lookup that takes Op. Its filter is named codice.
        ''' </summary>
        <DispId(183)> Function QueryDiastruDaClasse(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef diastrus As List(Of DiaStru), ByRef errore As String) As Boolean

        ''' <summary>
        ''' DispIds 184 to 187 repeat this pattern for AnPat. Unlike DispId 183, DispId 187 takes no
        ''' Op.
        ''' </summary>
        <DispId(184)> Function QueryAnpatDaCod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef anpat As AnPat, ByRef errore As String) As Boolean
        ''' <summary>
        ''' valore returns one AnPat.
        ''' </summary>
        <DispId(185)> Function QueryAnpatDaDex(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef anpat As AnPat, ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice fills a List(Of AnPat).
        ''' </summary>
        <DispId(186)> Function QueryAnpatDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef anpats As List(Of AnPat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same signature as DispId 186, so only the member chosen decides which field codice is
        ''' matched against.
        ''' </summary>
        <DispId(187)> Function QueryAnpatDaClasse(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef anpats As List(Of AnPat), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Takes Op plus codice and returns a List. DispId 189 returns one Comuni.
        ''' </summary>
        <DispId(188)> Function QueryComuniDaComune(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef comunis As List(Of Comuni), ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice, a String with no Op, returns one Comuni.
        ''' </summary>
        <DispId(189)> Function QueryComuniDaCodistat(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef comuni As Comuni, ByRef errore As String) As Boolean

        ''' <summary>
        ''' dyp_tpo and dyp_cod are adjacent Strings, with no Op.
        ''' </summary>
        <DispId(190)> Function QueryId_arc01Dadyp_tpoEdyp_cod(ByVal idGarrinixBTR As String, ByVal dyp_tpo As String, ByVal dyp_cod As String, ByRef Id_arc01s As List(Of id_arc01), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same shape as DispId 190, with iat_tpo and iat_cod, so only the member chosen decides
        ''' which pair is matched.
        ''' </summary>
        <DispId(191)> Function QueryId_arc01Daiat_tpoEiat_cod(ByVal idGarrinixBTR As String, ByVal iat_tpo As String, ByVal iat_cod As String, ByRef Id_arc01s As List(Of id_arc01), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Three adjacent Strings select the rows, with no Op, so an ordering mistake among them
        ''' compiles.
        ''' </summary>
        <DispId(192)> Function QueryIi_arc01DacodINTESANEtpoGarrinixEcodGarrinix(ByVal idGarrinixBTR As String, ByVal codINTESAN As String, ByVal tpoGarrinix As String, ByVal codGarrinix As String, ByRef Ii_arc01s As List(Of ii_arc01), ByRef errore As String) As Boolean

        ''' <summary>
        ''' comistat and aslcodice are adjacent Strings, passed with Op.
        ''' </summary>
        <DispId(193)> Function QueryAslcomuDaComistatEAslcodice(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal comistat As String, ByVal aslcodice As String, ByRef Aslcomus As List(Of AslComu), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Psp follows the same four-member pattern as AnPat at DispIds 184 to 187, again with no
        ''' Op in any of the four.
        ''' </summary>
        <DispId(194)> Function QueryPspDaCodPsp(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef psp As Psp, ByRef errore As String) As Boolean
        ''' <summary>
        ''' valore returns one Psp.
        ''' </summary>
        <DispId(195)> Function QueryPspDaDexpSp(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef psp As Psp, ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice fills a List(Of Psp).
        ''' </summary>
        <DispId(196)> Function QueryPspDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef psps As List(Of Psp), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same signature as DispId 196. Only the member chosen selects the field.
        ''' </summary>
        <DispId(197)> Function QueryPspDaClasse(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef psps As List(Of Psp), ByRef errore As String) As Boolean
        ''' <summary>
        ''' VSpec starts the same pattern, with codice returning one record.
        ''' </summary>
        <DispId(198)> Function QueryVspecDaCodVs(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef vspec As VSpec, ByRef errore As String) As Boolean

        ''' <summary>
        ''' valore returns one VSpec.
        ''' </summary>
        <DispId(199)> Function QueryVspecDaDexVs(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef vspec As VSpec, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice fills a List(Of VSpec). There is no lookup by class for VSpec.
        ''' </summary>
        <DispId(200)> Function QueryVspecDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef vspecs As List(Of VSpec), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is Int16, so it only accepts values from -32768 to 32767. DispIds 204, 205 and
        ''' 208 have the same limit.
        ''' </summary>
        <DispId(201)> Function QuerytabespatDaNumvoce(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabespat As tabespat, ByRef errore As String) As Boolean
        ''' <summary>
        ''' codice here is a String passed with Op, unlike the Int16 codice of DispId 201.
        ''' </summary>
        <DispId(202)> Function QuerytabespatDaDexEsenz(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabespats As List(Of tabespat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same signature as DispId 202, so only the member chosen decides which field the String
        ''' is matched against.
        ''' </summary>
        <DispId(203)> Function QuerytabespatDaArticolo(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabespats As List(Of tabespat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Fills a List for an Int16 codice. DispId 201 returns one tabespat for the same type of
        ''' key.
        ''' </summary>
        <DispId(204)> Function QuerytabespatDaNumes(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabespats As List(Of tabespat), ByRef errore As String) As Boolean

        ''' <summary>
        ''' DispIds 205 to 208 mirror 201 to 204 for tabestat, including the Int16 keys.
        ''' </summary>
        <DispId(205)> Function QueryTabestatDaNumvoce(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabestat As tabestat, ByRef errore As String) As Boolean
        ''' <summary>
        ''' String codice with Op, as in DispId 202.
        ''' </summary>
        <DispId(206)> Function QueryTabestatDaDex(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabestats As List(Of tabestat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Same signature as DispId 206.
        ''' </summary>
        <DispId(207)> Function QueryTabestatDaCodice(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabestats As List(Of tabestat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Int16 codice filling a List, as in DispId 204.
        ''' </summary>
        <DispId(208)> Function QueryTabestatDaNumes(ByVal idGarrinixBTR As String, ByVal codice As Int16, ByRef tabestats As List(Of tabestat), ByRef errore As String) As Boolean

        ''' <summary>
        ''' For tabriabil, codice and valore each return one record, and DispId 211 fills a List.
        ''' </summary>
        <DispId(209)> Function QueryTabriabilDaCod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef tabriabil As tabriabil, ByRef errore As String) As Boolean
        <DispId(210)> Function QueryTabriabilDaDexEs(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef tabriabil As tabriabil, ByRef errore As String) As Boolean
        <DispId(211)> Function QueryTabriabilDaCodNaz(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef tabriabils As List(Of tabriabil), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Two single-record lookups. tabauxt has no List variant.
        ''' </summary>
        <DispId(212)> Function QueryTabauxtDaCod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef tabauxt As tabauxt, ByRef errore As String) As Boolean
        <DispId(213)> Function QueryTabauxtDaDex(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef tabauxt As tabauxt, ByRef errore As String) As Boolean

        ''' <summary>
        ''' tipo and malattia are adjacent Strings, with no Op.
        ''' </summary>
        <DispId(214)> Function QuerytabtermDaTipoeMalattia(ByVal idGarrinixBTR As String, ByVal tipo As String, ByVal malattia As String, ByRef tabterms As List(Of tabterm), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Same two-member pattern as DispIds 212 and 213.
        ''' </summary>
        <DispId(215)> Function QueryTabextraDaCod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef tabextra As TabExtra, ByRef errore As String) As Boolean
        <DispId(216)> Function QueryTabextraDaDex(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef tabextra As TabExtra, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is an Int32 here, returning one tabcert.
        ''' </summary>
        <DispId(217)> Function QueryTabcertDaCodcert(ByVal idGarrinixBTR As String, ByVal codice As Int32, ByRef tabcert As tabcert, ByRef errore As String) As Boolean
        <DispId(218)> Function QueryTabcertDaDexcert(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef tabcert As tabcert, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is a String for Regioni, while DispId 217 takes an Int32.
        ''' </summary>
        <DispId(219)> Function QueryRegioniDaCodregione(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef regioni As Regioni, ByRef errore As String) As Boolean
        <DispId(220)> Function QueryRegioniDaRegione(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef regioni As Regioni, ByRef errore As String) As Boolean

        ''' <summary>
        ''' Both tabmal lookups take Op and a String named codice, so only the member chosen decides
        ''' which field is matched.
        ''' </summary>
        <DispId(221)> Function QueryTabmalDaCodmal(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabmals As List(Of tabmal), ByRef errore As String) As Boolean
        <DispId(222)> Function QueryTabmalDaDexmal(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef tabmals As List(Of tabmal), ByRef errore As String) As Boolean

        ''' <summary>
        ''' tipo and ctg1 are adjacent Strings, and the result is a List, while DispId 224 returns
        ''' one patIndex.
        ''' </summary>
        <DispId(223)> Function QueryPatindexDaTipoEctg1(ByVal idGarrinixBTR As String, ByVal tipo As String, ByVal ctg1 As String, ByRef patindexs As List(Of patIndex), ByRef errore As String) As Boolean
        <DispId(224)> Function QueryPatindexDaDex(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef patindex As patIndex, ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice is an Int32 and returns one tabapf.
        ''' </summary>
        <DispId(225)> Function QueryTabapfDaCodpat(ByVal idGarrinixBTR As String, ByVal codice As Int32, ByRef tabapf As tabapf, ByRef errore As String) As Boolean

        ''' <summary>
        ''' The filter is named codice, though the member name says nome.
        ''' </summary>
        <DispId(226)> Function QueryPvarieDanome(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codice As String, ByRef Pvaries As List(Of pvarie), ByRef errore As String) As Boolean

        ''' <summary>
        ''' raetpo and raecod are adjacent Strings that select one raesiti.
        ''' </summary>
        <DispId(227)> Function QueryRaesitiDaRaetpoERaecod(ByVal idGarrinixBTR As String, ByVal raetpo As String, ByVal raecod As String, ByRef Raesiti As raesiti, ByRef errore As String) As Boolean

        ''' <summary>
        ''' cod_Drg returns one tabDRG. DispId 229 fills a List.
        ''' </summary>
        <DispId(228)> Function QueryTabdrgDaCod_Drg(ByVal idGarrinixBTR As String, ByVal cod_Drg As String, ByRef Tabdrg As tabDRG, ByRef errore As String) As Boolean
        <DispId(229)> Function QueryTabdrgDaDex_drg(ByVal idGarrinixBTR As String, ByVal dex_drg As String, ByRef Tabdrgs As List(Of tabDRG), ByRef errore As String) As Boolean

        ''' <summary>
        ''' Both tabFtRsk filters are named valore. DispId 230 returns one record and DispId 231 a
        ''' List.
        ''' </summary>
        <DispId(230)> Function QueryTabFtRskDaCodRischio(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabftrsk As tabFtRsk, ByRef errore As String) As Boolean
        <DispId(231)> Function QueryTabFtRskDaDexRischio(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabftrsks As List(Of tabFtRsk), ByRef errore As String) As Boolean

        ''' <summary>
        ''' tab is an Int32 here, while Tab is a String in DispId 233. The two lookups need
        ''' different argument types for the same-named field.
        ''' </summary>
        <DispId(232)> Function QueryTabistatDaTabECodice(ByVal idGarrinixBTR As String, ByVal tab As Int32, ByVal codice As String, ByRef Tabistats As List(Of tabistat), ByRef errore As String) As Boolean
        ''' <summary>
        ''' Tab and Dex are adjacent Strings, passed with Op.
        ''' </summary>
        <DispId(233)> Function QueryTabistatDaTabEDex(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal Tab As String, ByVal Dex As String, ByRef Tabistats As List(Of tabistat), ByRef errore As String) As Boolean

        ''' <summary>
        ''' valore returns one tabMRare. DispId 235 searches with Op into a List.
        ''' </summary>
        <DispId(234)> Function QueryTabmrareDaCodreg(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabmrare As tabMRare, ByRef errore As String) As Boolean
        <DispId(235)> Function QueryTabmrareDaDescrizione(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal descrizione As String, ByRef Tabmrares As List(Of tabMRare), ByRef errore As String) As Boolean

        ''' <summary>
        ''' valore, a String, returns one TabPos. In DispId 237, valore is an Int32 and fills a
        ''' List.
        ''' </summary>
        <DispId(236)> Function QueryTabposDaDex(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabpos As TabPos, ByRef errore As String) As Boolean
        <DispId(237)> Function QueryTabposDaPos(ByVal idGarrinixBTR As String, ByVal valore As Int32, ByRef Tabposs As List(Of TabPos), ByRef errore As String) As Boolean

        ''' <summary>
        ''' valore is an Int32 and returns one tabCatFar. In DispId 239, valore is a String.
        ''' </summary>
        <DispId(238)> Function QueryTabcatfarDaNumvoce(ByVal idGarrinixBTR As String, ByVal valore As Int32, ByRef Tabcatfar As tabCatFar, ByRef errore As String) As Boolean
        <DispId(239)> Function QueryTabcatfarDaCategorie(ByVal idGarrinixBTR As String, ByVal valore As String, ByRef Tabcatfars As List(Of tabCatFar), ByRef errore As String) As Boolean

        ''' <summary>
        ''' tcktpo and tckkey are adjacent Strings that select one infoTck.
        ''' </summary>
        <DispId(240)> Function QueryInfotckDaTcktpoETckkey(ByVal idGarrinixBTR As String, ByVal tcktpo As String, ByVal tckkey As String, ByRef Infotck As infoTck, ByRef errore As String) As Boolean

        ''' <summary>
        ''' Three adjacent Strings, codVoce, argomento and dex, passed with Op, so an ordering
        ''' mistake among them compiles.
        ''' </summary>
        <DispId(241)> Function QueryTabesobDacodVoceEargomentoEdex(ByVal idGarrinixBTR As String, ByVal Op As Int32, ByVal codVoce As String, ByVal argomento As String, ByVal dex As String, ByRef Tabesobs As List(Of Tabesob), ByRef errore As String) As Boolean

        ''' <summary>
        ''' codice returns one TabICDIX, with no Op.
        ''' </summary>
        <DispId(242)> Function QueryTabicdixDaicdCod(ByVal idGarrinixBTR As String, ByVal codice As String, ByRef tabicdix As TabICDIX, ByRef errore As String) As Boolean

        ''' <summary>
        ''' idTabella is a plain Int32, and this contract does not say which tables the numbers
        ''' refer to.
        ''' </summary>
        <DispId(243)> Function CryptaTabella(ByVal idGarrinixBTR As String, ByVal idTabella As Int32, ByRef errore As String) As Boolean
        ''' <summary>
        ''' CryptaDb and DecryptaDb take identical arguments. passphraseLocal is passed by value as
        ''' an ordinary string.
        ''' </summary>
        <DispId(244)> Function CryptaDb(ByVal idGarrinixBTR As String, ByVal passphraseLocal As String, ByRef errore As String) As Boolean
        ''' <summary>
        ''' Takes exactly the same arguments as DispId 244, so a late-bound call to the wrong member
        ''' of the pair raises no argument error.
        ''' </summary>
        <DispId(245)> Function DecryptaDb(ByVal idGarrinixBTR As String, ByVal passphraseLocal As String, ByRef errore As String) As Boolean
    End Interface


End Class
