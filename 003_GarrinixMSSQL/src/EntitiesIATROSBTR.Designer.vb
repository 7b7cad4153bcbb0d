Option Strict On
Option Explicit On

Imports System.Data.EntityClient
Imports System.Data.Objects


Public Class EntitiesIATROSBTR
    Inherits System.Data.Objects.ObjectContext
    
    Private _prescrizs As System.Data.Objects.ObjectSet(Of prescriz)
    
    Private _ageapps As System.Data.Objects.ObjectSet(Of ageapp)
    
    Private _agepits As System.Data.Objects.ObjectSet(Of agepit)
    
    Private _agepres As System.Data.Objects.ObjectSet(Of agepre)
    
    Private _anmps As System.Data.Objects.ObjectSet(Of anmp)
    
    Private _anmpstos As System.Data.Objects.ObjectSet(Of anmpsto)
    
    Private _arcLnks As System.Data.Objects.ObjectSet(Of arcLnk)
    
    Private _auRemotes As System.Data.Objects.ObjectSet(Of auRemote)
    
    Private _certrtfs As System.Data.Objects.ObjectSet(Of certrtf)
    
    Private _dypl_aggs As System.Data.Objects.ObjectSet(Of dypl_agg)
    
    Private _dypl_anas As System.Data.Objects.ObjectSet(Of dypl_ana)
    
    Private _dypl_caps As System.Data.Objects.ObjectSet(Of dypl_cap)
    
    Private _dypl_pies As System.Data.Objects.ObjectSet(Of dypl_pie)
    
    Private _dypl_pres As System.Data.Objects.ObjectSet(Of dypl_pre)
    
    Private _dypl_viss As System.Data.Objects.ObjectSet(Of dypl_vis)
    
    Private _intPFs As System.Data.Objects.ObjectSet(Of intPF)
    
    Private _ioarc01s As System.Data.Objects.ObjectSet(Of ioarc01)
    
    Private _ioarc03s As System.Data.Objects.ObjectSet(Of ioarc03)
    
    Private _ioarc04s As System.Data.Objects.ObjectSet(Of ioarc04)
    
    Private _ioarc05s As System.Data.Objects.ObjectSet(Of ioarc05)
    
    Private _ioarc06s As System.Data.Objects.ObjectSet(Of ioarc06)
    
    Private _ioarc07s As System.Data.Objects.ObjectSet(Of ioarc07)
    
    Private _jornals As System.Data.Objects.ObjectSet(Of jornal)
    
    Private _pdasqs As System.Data.Objects.ObjectSet(Of pdasq)
    
    Private _pdepds As System.Data.Objects.ObjectSet(Of pdepd)
    
    Private _pdobbs As System.Data.Objects.ObjectSet(Of pdobb)
    
    Private _pdrads As System.Data.Objects.ObjectSet(Of pdrad)
    
    Private _regdiabs As System.Data.Objects.ObjectSet(Of regdiab)
    
    Private _rischioCVs As System.Data.Objects.ObjectSet(Of rischioCV)
    
    Private _routiness As System.Data.Objects.ObjectSet(Of routines)
    
    Private _rubnotes As System.Data.Objects.ObjectSet(Of rubnote)
    
    Private _sko65_ccs As System.Data.Objects.ObjectSet(Of sko65_cc)
    
    Private _sko65_tts As System.Data.Objects.ObjectSet(Of sko65_tt)
    
    Private _taos As System.Data.Objects.ObjectSet(Of tao)
    
    Private _utRemotis As System.Data.Objects.ObjectSet(Of utRemoti)
    
    Private _esenzs As System.Data.Objects.ObjectSet(Of esenz)
    
    Private _agerips As System.Data.Objects.ObjectSet(Of agerip)
    
    Private _altrEses As System.Data.Objects.ObjectSet(Of altrEse)
    
    Private _docRelazs As System.Data.Objects.ObjectSet(Of docRelaz)
    
    Private _esDaRegs As System.Data.Objects.ObjectSet(Of esDaReg)
    
    Private _esdat2s As System.Data.Objects.ObjectSet(Of esdat2)
    
    Private _esobs As System.Data.Objects.ObjectSet(Of esob)
    
    Private _farmconts As System.Data.Objects.ObjectSet(Of farmcont)
    
    Private _farmSosps As System.Data.Objects.ObjectSet(Of farmSosp)
    
    Private _FattRiscs As System.Data.Objects.ObjectSet(Of FattRisc)
    
    Private _FMisures As System.Data.Objects.ObjectSet(Of FMisure)
    
    Private _ginecols As System.Data.Objects.ObjectSet(Of ginecol)
    
    Private _grafis As System.Data.Objects.ObjectSet(Of grafi)
    
    Private _imgindxs As System.Data.Objects.ObjectSet(Of imgindx)
    
    Private _ioarc02s As System.Data.Objects.ObjectSet(Of ioarc02)
    
    Private _notes As System.Data.Objects.ObjectSet(Of note)
    
    Private _rafs As System.Data.Objects.ObjectSet(Of raf)
    
    Private _regulss As System.Data.Objects.ObjectSet(Of reguls)
    
    Private _ricettaris As System.Data.Objects.ObjectSet(Of ricettari)
    
    Private _ricettes As System.Data.Objects.ObjectSet(Of ricette)
    
    Private _ricvacins As System.Data.Objects.ObjectSet(Of ricvacin)
    
    Private _ripetis As System.Data.Objects.ObjectSet(Of ripeti)
    
    Private _rmarc01s As System.Data.Objects.ObjectSet(Of rmarc01)
    
    Private _spesas As System.Data.Objects.ObjectSet(Of spesa)
    
    Private _tcontrcvs As System.Data.Objects.ObjectSet(Of tcontrcv)
    
    Private _vaccinazs As System.Data.Objects.ObjectSet(Of vaccinaz)
    
    Private _vsdom1s As System.Data.Objects.ObjectSet(Of vsdom1)
    
    Private _vsdom2s As System.Data.Objects.ObjectSet(Of vsdom2)
    
    Private _apftestas As System.Data.Objects.ObjectSet(Of apftesta)
    
    Private _apremotas As System.Data.Objects.ObjectSet(Of apremota)
    
    Private _certifs As System.Data.Objects.ObjectSet(Of certif)
    
    Private _crtanms As System.Data.Objects.ObjectSet(Of crtanm)
    
    Private _misures As System.Data.Objects.ObjectSet(Of misure)
    
    Private _tr_esas As System.Data.Objects.ObjectSet(Of tr_esa)
    
    Private _esdat1s As System.Data.Objects.ObjectSet(Of esdat1)
    
    Private _rmarc02s As System.Data.Objects.ObjectSet(Of rmarc02)
    
    Private _GarrinixDBs As System.Data.Objects.ObjectSet(Of GarrinixDB)
    
    Private _apfrighes As System.Data.Objects.ObjectSet(Of apfrighe)
    
    Private _Dietes As System.Data.Objects.ObjectSet(Of Diete)
    
    Private _dypl_bras As System.Data.Objects.ObjectSet(Of dypl_bra)
    
    Private _dypl_esas As System.Data.Objects.ObjectSet(Of dypl_esa)
    
    Private _dypl_pros As System.Data.Objects.ObjectSet(Of dypl_pro)
    
    Private _dypl_sezs As System.Data.Objects.ObjectSet(Of dypl_sez)
    
    Private _pdesas As System.Data.Objects.ObjectSet(Of pdesa)
    
    Private _pdpdgs As System.Data.Objects.ObjectSet(Of pdpdg)
    
    Private _pdregs As System.Data.Objects.ObjectSet(Of pdreg)
    
    Private _AnPats As System.Data.Objects.ObjectSet(Of AnPat)
    
    Private _AslComus As System.Data.Objects.ObjectSet(Of AslComu)
    
    Private _Comunis As System.Data.Objects.ObjectSet(Of Comuni)
    
    Private _DiaStrus As System.Data.Objects.ObjectSet(Of DiaStru)
    
    Private _EsLabs As System.Data.Objects.ObjectSet(Of EsLab)
    
    Private _infoTcks As System.Data.Objects.ObjectSet(Of infoTck)
    
    Private _patIndexs As System.Data.Objects.ObjectSet(Of patIndex)
    
    Private _Psps As System.Data.Objects.ObjectSet(Of Psp)
    
    Private _pvaries As System.Data.Objects.ObjectSet(Of pvarie)
    
    Private _raesitis As System.Data.Objects.ObjectSet(Of raesiti)
    
    Private _Regionis As System.Data.Objects.ObjectSet(Of Regioni)
    
    Private _tabapfs As System.Data.Objects.ObjectSet(Of tabapf)
    
    Private _tabauxts As System.Data.Objects.ObjectSet(Of tabauxt)
    
    Private _tabCatFars As System.Data.Objects.ObjectSet(Of tabCatFar)
    
    Private _tabcerts As System.Data.Objects.ObjectSet(Of tabcert)
    
    Private _tabDRGs As System.Data.Objects.ObjectSet(Of tabDRG)
    
    Private _tabespats As System.Data.Objects.ObjectSet(Of tabespat)
    
    Private _tabestats As System.Data.Objects.ObjectSet(Of tabestat)
    
    Private _TabExtras As System.Data.Objects.ObjectSet(Of TabExtra)
    
    Private _tabFtRsks As System.Data.Objects.ObjectSet(Of tabFtRsk)
    
    Private _TabICDIXs As System.Data.Objects.ObjectSet(Of TabICDIX)
    
    Private _tabistats As System.Data.Objects.ObjectSet(Of tabistat)
    
    Private _tabmals As System.Data.Objects.ObjectSet(Of tabmal)
    
    Private _tabMRares As System.Data.Objects.ObjectSet(Of tabMRare)
    
    Private _TabPoss As System.Data.Objects.ObjectSet(Of TabPos)
    
    Private _tabriabils As System.Data.Objects.ObjectSet(Of tabriabil)
    
    Private _tabterms As System.Data.Objects.ObjectSet(Of tabterm)
    
    Private _VSpecs As System.Data.Objects.ObjectSet(Of VSpec)
    
    Private _Tabesobs As System.Data.Objects.ObjectSet(Of Tabesob)
    
    Private _problemis As System.Data.Objects.ObjectSet(Of problemi)
    
    Private _ras As System.Data.Objects.ObjectSet(Of ra)
    
    Private _ii_arc01s As System.Data.Objects.ObjectSet(Of ii_arc01)
    
    Private _diarios As System.Data.Objects.ObjectSet(Of diario)
    
    Private _pdvers As System.Data.Objects.ObjectSet(Of pdver)
    
    Private _rubrs As System.Data.Objects.ObjectSet(Of rubr)
    
    Private _nucleis As System.Data.Objects.ObjectSet(Of nuclei)
    
    Private _GarrinixInis As System.Data.Objects.ObjectSet(Of GarrinixIni)
    
    Private _GarrinixIni2s As System.Data.Objects.ObjectSet(Of GarrinixIni2)
    
    Private _tSFBDF16s As System.Data.Objects.ObjectSet(Of tSFBDF16)
    
    Private _id_arc01s As System.Data.Objects.ObjectSet(Of id_arc01)
    
    Private _EsenzioniMEFs As System.Data.Objects.ObjectSet(Of EsenzioniMEF)
    
    Private _RicetteCDA2 As System.Data.Objects.ObjectSet(Of RicetteCDA2)
    
    Private _anagpazs As System.Data.Objects.ObjectSet(Of anagpaz)
    
    Private _certif_InvalTELEs As System.Data.Objects.ObjectSet(Of certif_InvalTELE)
    
    Private _certif_MalatTELEs As System.Data.Objects.ObjectSet(Of certif_MalatTELE)
    
    '''<summary>
    '''Initializes a new EntitiesIATROSBTR object using the connection string found in the 'EntitiesIATROSBTR' section of the application configuration file.
    '''</summary>
    Public Sub New()
        MyBase.New("name=EntitiesIATROSBTR", "EntitiesIATROSBTR")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new EntitiesIATROSBTR object.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "EntitiesIATROSBTR")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    '''<summary>
    '''Initialize a new EntitiesIATROSBTR object.
    '''</summary>
    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "EntitiesIATROSBTR")
        Me.ContextOptions.LazyLoadingEnabled = true
    End Sub
    
    Public ReadOnly Property prescrizs() As System.Data.Objects.ObjectSet(Of prescriz)
        Get
            If (Me._prescrizs Is Nothing) Then
                Me._prescrizs = MyBase.CreateObjectSet(Of prescriz)("prescrizs")
            End If
            Return Me._prescrizs
        End Get
    End Property
    
    Public ReadOnly Property ageapps() As System.Data.Objects.ObjectSet(Of ageapp)
        Get
            If (Me._ageapps Is Nothing) Then
                Me._ageapps = MyBase.CreateObjectSet(Of ageapp)("ageapps")
            End If
            Return Me._ageapps
        End Get
    End Property
    
    Public ReadOnly Property agepits() As System.Data.Objects.ObjectSet(Of agepit)
        Get
            If (Me._agepits Is Nothing) Then
                Me._agepits = MyBase.CreateObjectSet(Of agepit)("agepits")
            End If
            Return Me._agepits
        End Get
    End Property
    
    Public ReadOnly Property agepres() As System.Data.Objects.ObjectSet(Of agepre)
        Get
            If (Me._agepres Is Nothing) Then
                Me._agepres = MyBase.CreateObjectSet(Of agepre)("agepres")
            End If
            Return Me._agepres
        End Get
    End Property
    
    Public ReadOnly Property anmps() As System.Data.Objects.ObjectSet(Of anmp)
        Get
            If (Me._anmps Is Nothing) Then
                Me._anmps = MyBase.CreateObjectSet(Of anmp)("anmps")
            End If
            Return Me._anmps
        End Get
    End Property
    
    Public ReadOnly Property anmpstos() As System.Data.Objects.ObjectSet(Of anmpsto)
        Get
            If (Me._anmpstos Is Nothing) Then
                Me._anmpstos = MyBase.CreateObjectSet(Of anmpsto)("anmpstos")
            End If
            Return Me._anmpstos
        End Get
    End Property
    
    Public ReadOnly Property arcLnks() As System.Data.Objects.ObjectSet(Of arcLnk)
        Get
            If (Me._arcLnks Is Nothing) Then
                Me._arcLnks = MyBase.CreateObjectSet(Of arcLnk)("arcLnks")
            End If
            Return Me._arcLnks
        End Get
    End Property
    
    Public ReadOnly Property auRemotes() As System.Data.Objects.ObjectSet(Of auRemote)
        Get
            If (Me._auRemotes Is Nothing) Then
                Me._auRemotes = MyBase.CreateObjectSet(Of auRemote)("auRemotes")
            End If
            Return Me._auRemotes
        End Get
    End Property
    
    Public ReadOnly Property certrtfs() As System.Data.Objects.ObjectSet(Of certrtf)
        Get
            If (Me._certrtfs Is Nothing) Then
                Me._certrtfs = MyBase.CreateObjectSet(Of certrtf)("certrtfs")
            End If
            Return Me._certrtfs
        End Get
    End Property
    
    Public ReadOnly Property dypl_aggs() As System.Data.Objects.ObjectSet(Of dypl_agg)
        Get
            If (Me._dypl_aggs Is Nothing) Then
                Me._dypl_aggs = MyBase.CreateObjectSet(Of dypl_agg)("dypl_aggs")
            End If
            Return Me._dypl_aggs
        End Get
    End Property
    
    Public ReadOnly Property dypl_anas() As System.Data.Objects.ObjectSet(Of dypl_ana)
        Get
            If (Me._dypl_anas Is Nothing) Then
                Me._dypl_anas = MyBase.CreateObjectSet(Of dypl_ana)("dypl_anas")
            End If
            Return Me._dypl_anas
        End Get
    End Property
    
    Public ReadOnly Property dypl_caps() As System.Data.Objects.ObjectSet(Of dypl_cap)
        Get
            If (Me._dypl_caps Is Nothing) Then
                Me._dypl_caps = MyBase.CreateObjectSet(Of dypl_cap)("dypl_caps")
            End If
            Return Me._dypl_caps
        End Get
    End Property
    
    Public ReadOnly Property dypl_pies() As System.Data.Objects.ObjectSet(Of dypl_pie)
        Get
            If (Me._dypl_pies Is Nothing) Then
                Me._dypl_pies = MyBase.CreateObjectSet(Of dypl_pie)("dypl_pies")
            End If
            Return Me._dypl_pies
        End Get
    End Property
    
    Public ReadOnly Property dypl_pres() As System.Data.Objects.ObjectSet(Of dypl_pre)
        Get
            If (Me._dypl_pres Is Nothing) Then
                Me._dypl_pres = MyBase.CreateObjectSet(Of dypl_pre)("dypl_pres")
            End If
            Return Me._dypl_pres
        End Get
    End Property
    
    Public ReadOnly Property dypl_viss() As System.Data.Objects.ObjectSet(Of dypl_vis)
        Get
            If (Me._dypl_viss Is Nothing) Then
                Me._dypl_viss = MyBase.CreateObjectSet(Of dypl_vis)("dypl_viss")
            End If
            Return Me._dypl_viss
        End Get
    End Property
    
    Public ReadOnly Property intPFs() As System.Data.Objects.ObjectSet(Of intPF)
        Get
            If (Me._intPFs Is Nothing) Then
                Me._intPFs = MyBase.CreateObjectSet(Of intPF)("intPFs")
            End If
            Return Me._intPFs
        End Get
    End Property
    
    Public ReadOnly Property ioarc01s() As System.Data.Objects.ObjectSet(Of ioarc01)
        Get
            If (Me._ioarc01s Is Nothing) Then
                Me._ioarc01s = MyBase.CreateObjectSet(Of ioarc01)("ioarc01s")
            End If
            Return Me._ioarc01s
        End Get
    End Property
    
    Public ReadOnly Property ioarc03s() As System.Data.Objects.ObjectSet(Of ioarc03)
        Get
            If (Me._ioarc03s Is Nothing) Then
                Me._ioarc03s = MyBase.CreateObjectSet(Of ioarc03)("ioarc03s")
            End If
            Return Me._ioarc03s
        End Get
    End Property
    
    Public ReadOnly Property ioarc04s() As System.Data.Objects.ObjectSet(Of ioarc04)
        Get
            If (Me._ioarc04s Is Nothing) Then
                Me._ioarc04s = MyBase.CreateObjectSet(Of ioarc04)("ioarc04s")
            End If
            Return Me._ioarc04s
        End Get
    End Property
    
    Public ReadOnly Property ioarc05s() As System.Data.Objects.ObjectSet(Of ioarc05)
        Get
            If (Me._ioarc05s Is Nothing) Then
                Me._ioarc05s = MyBase.CreateObjectSet(Of ioarc05)("ioarc05s")
            End If
            Return Me._ioarc05s
        End Get
    End Property
    
    Public ReadOnly Property ioarc06s() As System.Data.Objects.ObjectSet(Of ioarc06)
        Get
            If (Me._ioarc06s Is Nothing) Then
                Me._ioarc06s = MyBase.CreateObjectSet(Of ioarc06)("ioarc06s")
            End If
            Return Me._ioarc06s
        End Get
    End Property
    
    Public ReadOnly Property ioarc07s() As System.Data.Objects.ObjectSet(Of ioarc07)
        Get
            If (Me._ioarc07s Is Nothing) Then
                Me._ioarc07s = MyBase.CreateObjectSet(Of ioarc07)("ioarc07s")
            End If
            Return Me._ioarc07s
        End Get
    End Property
    
    Public ReadOnly Property jornals() As System.Data.Objects.ObjectSet(Of jornal)
        Get
            If (Me._jornals Is Nothing) Then
                Me._jornals = MyBase.CreateObjectSet(Of jornal)("jornals")
            End If
            Return Me._jornals
        End Get
    End Property
    
    Public ReadOnly Property pdasqs() As System.Data.Objects.ObjectSet(Of pdasq)
        Get
            If (Me._pdasqs Is Nothing) Then
                Me._pdasqs = MyBase.CreateObjectSet(Of pdasq)("pdasqs")
            End If
            Return Me._pdasqs
        End Get
    End Property
    
    Public ReadOnly Property pdepds() As System.Data.Objects.ObjectSet(Of pdepd)
        Get
            If (Me._pdepds Is Nothing) Then
                Me._pdepds = MyBase.CreateObjectSet(Of pdepd)("pdepds")
            End If
            Return Me._pdepds
        End Get
    End Property
    
    Public ReadOnly Property pdobbs() As System.Data.Objects.ObjectSet(Of pdobb)
        Get
            If (Me._pdobbs Is Nothing) Then
                Me._pdobbs = MyBase.CreateObjectSet(Of pdobb)("pdobbs")
            End If
            Return Me._pdobbs
        End Get
    End Property
    
    Public ReadOnly Property pdrads() As System.Data.Objects.ObjectSet(Of pdrad)
        Get
            If (Me._pdrads Is Nothing) Then
                Me._pdrads = MyBase.CreateObjectSet(Of pdrad)("pdrads")
            End If
            Return Me._pdrads
        End Get
    End Property
    
    Public ReadOnly Property regdiabs() As System.Data.Objects.ObjectSet(Of regdiab)
        Get
            If (Me._regdiabs Is Nothing) Then
                Me._regdiabs = MyBase.CreateObjectSet(Of regdiab)("regdiabs")
            End If
            Return Me._regdiabs
        End Get
    End Property
    
    Public ReadOnly Property rischioCVs() As System.Data.Objects.ObjectSet(Of rischioCV)
        Get
            If (Me._rischioCVs Is Nothing) Then
                Me._rischioCVs = MyBase.CreateObjectSet(Of rischioCV)("rischioCVs")
            End If
            Return Me._rischioCVs
        End Get
    End Property
    
    Public ReadOnly Property routiness() As System.Data.Objects.ObjectSet(Of routines)
        Get
            If (Me._routiness Is Nothing) Then
                Me._routiness = MyBase.CreateObjectSet(Of routines)("routiness")
            End If
            Return Me._routiness
        End Get
    End Property
    
    Public ReadOnly Property rubnotes() As System.Data.Objects.ObjectSet(Of rubnote)
        Get
            If (Me._rubnotes Is Nothing) Then
                Me._rubnotes = MyBase.CreateObjectSet(Of rubnote)("rubnotes")
            End If
            Return Me._rubnotes
        End Get
    End Property
    
    Public ReadOnly Property sko65_ccs() As System.Data.Objects.ObjectSet(Of sko65_cc)
        Get
            If (Me._sko65_ccs Is Nothing) Then
                Me._sko65_ccs = MyBase.CreateObjectSet(Of sko65_cc)("sko65_ccs")
            End If
            Return Me._sko65_ccs
        End Get
    End Property
    
    Public ReadOnly Property sko65_tts() As System.Data.Objects.ObjectSet(Of sko65_tt)
        Get
            If (Me._sko65_tts Is Nothing) Then
                Me._sko65_tts = MyBase.CreateObjectSet(Of sko65_tt)("sko65_tts")
            End If
            Return Me._sko65_tts
        End Get
    End Property
    
    Public ReadOnly Property taos() As System.Data.Objects.ObjectSet(Of tao)
        Get
            If (Me._taos Is Nothing) Then
                Me._taos = MyBase.CreateObjectSet(Of tao)("taos")
            End If
            Return Me._taos
        End Get
    End Property
    
    Public ReadOnly Property utRemotis() As System.Data.Objects.ObjectSet(Of utRemoti)
        Get
            If (Me._utRemotis Is Nothing) Then
                Me._utRemotis = MyBase.CreateObjectSet(Of utRemoti)("utRemotis")
            End If
            Return Me._utRemotis
        End Get
    End Property
    
    Public ReadOnly Property esenzs() As System.Data.Objects.ObjectSet(Of esenz)
        Get
            If (Me._esenzs Is Nothing) Then
                Me._esenzs = MyBase.CreateObjectSet(Of esenz)("esenzs")
            End If
            Return Me._esenzs
        End Get
    End Property
    
    Public ReadOnly Property agerips() As System.Data.Objects.ObjectSet(Of agerip)
        Get
            If (Me._agerips Is Nothing) Then
                Me._agerips = MyBase.CreateObjectSet(Of agerip)("agerips")
            End If
            Return Me._agerips
        End Get
    End Property
    
    Public ReadOnly Property altrEses() As System.Data.Objects.ObjectSet(Of altrEse)
        Get
            If (Me._altrEses Is Nothing) Then
                Me._altrEses = MyBase.CreateObjectSet(Of altrEse)("altrEses")
            End If
            Return Me._altrEses
        End Get
    End Property
    
    Public ReadOnly Property docRelazs() As System.Data.Objects.ObjectSet(Of docRelaz)
        Get
            If (Me._docRelazs Is Nothing) Then
                Me._docRelazs = MyBase.CreateObjectSet(Of docRelaz)("docRelazs")
            End If
            Return Me._docRelazs
        End Get
    End Property
    
    Public ReadOnly Property esDaRegs() As System.Data.Objects.ObjectSet(Of esDaReg)
        Get
            If (Me._esDaRegs Is Nothing) Then
                Me._esDaRegs = MyBase.CreateObjectSet(Of esDaReg)("esDaRegs")
            End If
            Return Me._esDaRegs
        End Get
    End Property
    
    Public ReadOnly Property esdat2s() As System.Data.Objects.ObjectSet(Of esdat2)
        Get
            If (Me._esdat2s Is Nothing) Then
                Me._esdat2s = MyBase.CreateObjectSet(Of esdat2)("esdat2s")
            End If
            Return Me._esdat2s
        End Get
    End Property
    
    Public ReadOnly Property esobs() As System.Data.Objects.ObjectSet(Of esob)
        Get
            If (Me._esobs Is Nothing) Then
                Me._esobs = MyBase.CreateObjectSet(Of esob)("esobs")
            End If
            Return Me._esobs
        End Get
    End Property
    
    Public ReadOnly Property farmconts() As System.Data.Objects.ObjectSet(Of farmcont)
        Get
            If (Me._farmconts Is Nothing) Then
                Me._farmconts = MyBase.CreateObjectSet(Of farmcont)("farmconts")
            End If
            Return Me._farmconts
        End Get
    End Property
    
    Public ReadOnly Property farmSosps() As System.Data.Objects.ObjectSet(Of farmSosp)
        Get
            If (Me._farmSosps Is Nothing) Then
                Me._farmSosps = MyBase.CreateObjectSet(Of farmSosp)("farmSosps")
            End If
            Return Me._farmSosps
        End Get
    End Property
    
    Public ReadOnly Property FattRiscs() As System.Data.Objects.ObjectSet(Of FattRisc)
        Get
            If (Me._FattRiscs Is Nothing) Then
                Me._FattRiscs = MyBase.CreateObjectSet(Of FattRisc)("FattRiscs")
            End If
            Return Me._FattRiscs
        End Get
    End Property
    
    Public ReadOnly Property FMisures() As System.Data.Objects.ObjectSet(Of FMisure)
        Get
            If (Me._FMisures Is Nothing) Then
                Me._FMisures = MyBase.CreateObjectSet(Of FMisure)("FMisures")
            End If
            Return Me._FMisures
        End Get
    End Property
    
    Public ReadOnly Property ginecols() As System.Data.Objects.ObjectSet(Of ginecol)
        Get
            If (Me._ginecols Is Nothing) Then
                Me._ginecols = MyBase.CreateObjectSet(Of ginecol)("ginecols")
            End If
            Return Me._ginecols
        End Get
    End Property
    
    Public ReadOnly Property grafis() As System.Data.Objects.ObjectSet(Of grafi)
        Get
            If (Me._grafis Is Nothing) Then
                Me._grafis = MyBase.CreateObjectSet(Of grafi)("grafis")
            End If
            Return Me._grafis
        End Get
    End Property
    
    Public ReadOnly Property imgindxs() As System.Data.Objects.ObjectSet(Of imgindx)
        Get
            If (Me._imgindxs Is Nothing) Then
                Me._imgindxs = MyBase.CreateObjectSet(Of imgindx)("imgindxs")
            End If
            Return Me._imgindxs
        End Get
    End Property
    
    Public ReadOnly Property ioarc02s() As System.Data.Objects.ObjectSet(Of ioarc02)
        Get
            If (Me._ioarc02s Is Nothing) Then
                Me._ioarc02s = MyBase.CreateObjectSet(Of ioarc02)("ioarc02s")
            End If
            Return Me._ioarc02s
        End Get
    End Property
    
    Public ReadOnly Property notes() As System.Data.Objects.ObjectSet(Of note)
        Get
            If (Me._notes Is Nothing) Then
                Me._notes = MyBase.CreateObjectSet(Of note)("notes")
            End If
            Return Me._notes
        End Get
    End Property
    
    Public ReadOnly Property rafs() As System.Data.Objects.ObjectSet(Of raf)
        Get
            If (Me._rafs Is Nothing) Then
                Me._rafs = MyBase.CreateObjectSet(Of raf)("rafs")
            End If
            Return Me._rafs
        End Get
    End Property
    
    Public ReadOnly Property regulss() As System.Data.Objects.ObjectSet(Of reguls)
        Get
            If (Me._regulss Is Nothing) Then
                Me._regulss = MyBase.CreateObjectSet(Of reguls)("regulss")
            End If
            Return Me._regulss
        End Get
    End Property
    
    Public ReadOnly Property ricettaris() As System.Data.Objects.ObjectSet(Of ricettari)
        Get
            If (Me._ricettaris Is Nothing) Then
                Me._ricettaris = MyBase.CreateObjectSet(Of ricettari)("ricettaris")
            End If
            Return Me._ricettaris
        End Get
    End Property
    
    Public ReadOnly Property ricettes() As System.Data.Objects.ObjectSet(Of ricette)
        Get
            If (Me._ricettes Is Nothing) Then
                Me._ricettes = MyBase.CreateObjectSet(Of ricette)("ricettes")
            End If
            Return Me._ricettes
        End Get
    End Property
    
    Public ReadOnly Property ricvacins() As System.Data.Objects.ObjectSet(Of ricvacin)
        Get
            If (Me._ricvacins Is Nothing) Then
                Me._ricvacins = MyBase.CreateObjectSet(Of ricvacin)("ricvacins")
            End If
            Return Me._ricvacins
        End Get
    End Property
    
    Public ReadOnly Property ripetis() As System.Data.Objects.ObjectSet(Of ripeti)
        Get
            If (Me._ripetis Is Nothing) Then
                Me._ripetis = MyBase.CreateObjectSet(Of ripeti)("ripetis")
            End If
            Return Me._ripetis
        End Get
    End Property
    
    Public ReadOnly Property rmarc01s() As System.Data.Objects.ObjectSet(Of rmarc01)
        Get
            If (Me._rmarc01s Is Nothing) Then
                Me._rmarc01s = MyBase.CreateObjectSet(Of rmarc01)("rmarc01s")
            End If
            Return Me._rmarc01s
        End Get
    End Property
    
    Public ReadOnly Property spesas() As System.Data.Objects.ObjectSet(Of spesa)
        Get
            If (Me._spesas Is Nothing) Then
                Me._spesas = MyBase.CreateObjectSet(Of spesa)("spesas")
            End If
            Return Me._spesas
        End Get
    End Property
    
    Public ReadOnly Property tcontrcvs() As System.Data.Objects.ObjectSet(Of tcontrcv)
        Get
            If (Me._tcontrcvs Is Nothing) Then
                Me._tcontrcvs = MyBase.CreateObjectSet(Of tcontrcv)("tcontrcvs")
            End If
            Return Me._tcontrcvs
        End Get
    End Property
    
    Public ReadOnly Property vaccinazs() As System.Data.Objects.ObjectSet(Of vaccinaz)
        Get
            If (Me._vaccinazs Is Nothing) Then
                Me._vaccinazs = MyBase.CreateObjectSet(Of vaccinaz)("vaccinazs")
            End If
            Return Me._vaccinazs
        End Get
    End Property
    
    Public ReadOnly Property vsdom1s() As System.Data.Objects.ObjectSet(Of vsdom1)
        Get
            If (Me._vsdom1s Is Nothing) Then
                Me._vsdom1s = MyBase.CreateObjectSet(Of vsdom1)("vsdom1s")
            End If
            Return Me._vsdom1s
        End Get
    End Property
    
    Public ReadOnly Property vsdom2s() As System.Data.Objects.ObjectSet(Of vsdom2)
        Get
            If (Me._vsdom2s Is Nothing) Then
                Me._vsdom2s = MyBase.CreateObjectSet(Of vsdom2)("vsdom2s")
            End If
            Return Me._vsdom2s
        End Get
    End Property
    
    Public ReadOnly Property apftestas() As System.Data.Objects.ObjectSet(Of apftesta)
        Get
            If (Me._apftestas Is Nothing) Then
                Me._apftestas = MyBase.CreateObjectSet(Of apftesta)("apftestas")
            End If
            Return Me._apftestas
        End Get
    End Property
    
    Public ReadOnly Property apremotas() As System.Data.Objects.ObjectSet(Of apremota)
        Get
            If (Me._apremotas Is Nothing) Then
                Me._apremotas = MyBase.CreateObjectSet(Of apremota)("apremotas")
            End If
            Return Me._apremotas
        End Get
    End Property
    
    Public ReadOnly Property certifs() As System.Data.Objects.ObjectSet(Of certif)
        Get
            If (Me._certifs Is Nothing) Then
                Me._certifs = MyBase.CreateObjectSet(Of certif)("certifs")
            End If
            Return Me._certifs
        End Get
    End Property
    
    Public ReadOnly Property crtanms() As System.Data.Objects.ObjectSet(Of crtanm)
        Get
            If (Me._crtanms Is Nothing) Then
                Me._crtanms = MyBase.CreateObjectSet(Of crtanm)("crtanms")
            End If
            Return Me._crtanms
        End Get
    End Property
    
    Public ReadOnly Property misures() As System.Data.Objects.ObjectSet(Of misure)
        Get
            If (Me._misures Is Nothing) Then
                Me._misures = MyBase.CreateObjectSet(Of misure)("misures")
            End If
            Return Me._misures
        End Get
    End Property
    
    Public ReadOnly Property tr_esas() As System.Data.Objects.ObjectSet(Of tr_esa)
        Get
            If (Me._tr_esas Is Nothing) Then
                Me._tr_esas = MyBase.CreateObjectSet(Of tr_esa)("tr_esas")
            End If
            Return Me._tr_esas
        End Get
    End Property
    
    Public ReadOnly Property esdat1s() As System.Data.Objects.ObjectSet(Of esdat1)
        Get
            If (Me._esdat1s Is Nothing) Then
                Me._esdat1s = MyBase.CreateObjectSet(Of esdat1)("esdat1s")
            End If
            Return Me._esdat1s
        End Get
    End Property
    
    Public ReadOnly Property rmarc02s() As System.Data.Objects.ObjectSet(Of rmarc02)
        Get
            If (Me._rmarc02s Is Nothing) Then
                Me._rmarc02s = MyBase.CreateObjectSet(Of rmarc02)("rmarc02s")
            End If
            Return Me._rmarc02s
        End Get
    End Property
    
    Public ReadOnly Property GarrinixDBs() As System.Data.Objects.ObjectSet(Of GarrinixDB)
        Get
            If (Me._GarrinixDBs Is Nothing) Then
                Me._GarrinixDBs = MyBase.CreateObjectSet(Of GarrinixDB)("GarrinixDBs")
            End If
            Return Me._GarrinixDBs
        End Get
    End Property
    
    Public ReadOnly Property apfrighes() As System.Data.Objects.ObjectSet(Of apfrighe)
        Get
            If (Me._apfrighes Is Nothing) Then
                Me._apfrighes = MyBase.CreateObjectSet(Of apfrighe)("apfrighes")
            End If
            Return Me._apfrighes
        End Get
    End Property
    
    Public ReadOnly Property Dietes() As System.Data.Objects.ObjectSet(Of Diete)
        Get
            If (Me._Dietes Is Nothing) Then
                Me._Dietes = MyBase.CreateObjectSet(Of Diete)("Dietes")
            End If
            Return Me._Dietes
        End Get
    End Property
    
    Public ReadOnly Property dypl_bras() As System.Data.Objects.ObjectSet(Of dypl_bra)
        Get
            If (Me._dypl_bras Is Nothing) Then
                Me._dypl_bras = MyBase.CreateObjectSet(Of dypl_bra)("dypl_bras")
            End If
            Return Me._dypl_bras
        End Get
    End Property
    
    Public ReadOnly Property dypl_esas() As System.Data.Objects.ObjectSet(Of dypl_esa)
        Get
            If (Me._dypl_esas Is Nothing) Then
                Me._dypl_esas = MyBase.CreateObjectSet(Of dypl_esa)("dypl_esas")
            End If
            Return Me._dypl_esas
        End Get
    End Property
    
    Public ReadOnly Property dypl_pros() As System.Data.Objects.ObjectSet(Of dypl_pro)
        Get
            If (Me._dypl_pros Is Nothing) Then
                Me._dypl_pros = MyBase.CreateObjectSet(Of dypl_pro)("dypl_pros")
            End If
            Return Me._dypl_pros
        End Get
    End Property
    
    Public ReadOnly Property dypl_sezs() As System.Data.Objects.ObjectSet(Of dypl_sez)
        Get
            If (Me._dypl_sezs Is Nothing) Then
                Me._dypl_sezs = MyBase.CreateObjectSet(Of dypl_sez)("dypl_sezs")
            End If
            Return Me._dypl_sezs
        End Get
    End Property
    
    Public ReadOnly Property pdesas() As System.Data.Objects.ObjectSet(Of pdesa)
        Get
            If (Me._pdesas Is Nothing) Then
                Me._pdesas = MyBase.CreateObjectSet(Of pdesa)("pdesas")
            End If
            Return Me._pdesas
        End Get
    End Property
    
    Public ReadOnly Property pdpdgs() As System.Data.Objects.ObjectSet(Of pdpdg)
        Get
            If (Me._pdpdgs Is Nothing) Then
                Me._pdpdgs = MyBase.CreateObjectSet(Of pdpdg)("pdpdgs")
            End If
            Return Me._pdpdgs
        End Get
    End Property
    
    Public ReadOnly Property pdregs() As System.Data.Objects.ObjectSet(Of pdreg)
        Get
            If (Me._pdregs Is Nothing) Then
                Me._pdregs = MyBase.CreateObjectSet(Of pdreg)("pdregs")
            End If
            Return Me._pdregs
        End Get
    End Property
    
    Public ReadOnly Property AnPats() As System.Data.Objects.ObjectSet(Of AnPat)
        Get
            If (Me._AnPats Is Nothing) Then
                Me._AnPats = MyBase.CreateObjectSet(Of AnPat)("AnPats")
            End If
            Return Me._AnPats
        End Get
    End Property
    
    Public ReadOnly Property AslComus() As System.Data.Objects.ObjectSet(Of AslComu)
        Get
            If (Me._AslComus Is Nothing) Then
                Me._AslComus = MyBase.CreateObjectSet(Of AslComu)("AslComus")
            End If
            Return Me._AslComus
        End Get
    End Property
    
    Public ReadOnly Property Comunis() As System.Data.Objects.ObjectSet(Of Comuni)
        Get
            If (Me._Comunis Is Nothing) Then
                Me._Comunis = MyBase.CreateObjectSet(Of Comuni)("Comunis")
            End If
            Return Me._Comunis
        End Get
    End Property
    
    Public ReadOnly Property DiaStrus() As System.Data.Objects.ObjectSet(Of DiaStru)
        Get
            If (Me._DiaStrus Is Nothing) Then
                Me._DiaStrus = MyBase.CreateObjectSet(Of DiaStru)("DiaStrus")
            End If
            Return Me._DiaStrus
        End Get
    End Property
    
    Public ReadOnly Property EsLabs() As System.Data.Objects.ObjectSet(Of EsLab)
        Get
            If (Me._EsLabs Is Nothing) Then
                Me._EsLabs = MyBase.CreateObjectSet(Of EsLab)("EsLabs")
            End If
            Return Me._EsLabs
        End Get
    End Property
    
    Public ReadOnly Property infoTcks() As System.Data.Objects.ObjectSet(Of infoTck)
        Get
            If (Me._infoTcks Is Nothing) Then
                Me._infoTcks = MyBase.CreateObjectSet(Of infoTck)("infoTcks")
            End If
            Return Me._infoTcks
        End Get
    End Property
    
    Public ReadOnly Property patIndexs() As System.Data.Objects.ObjectSet(Of patIndex)
        Get
            If (Me._patIndexs Is Nothing) Then
                Me._patIndexs = MyBase.CreateObjectSet(Of patIndex)("patIndexs")
            End If
            Return Me._patIndexs
        End Get
    End Property
    
    Public ReadOnly Property Psps() As System.Data.Objects.ObjectSet(Of Psp)
        Get
            If (Me._Psps Is Nothing) Then
                Me._Psps = MyBase.CreateObjectSet(Of Psp)("Psps")
            End If
            Return Me._Psps
        End Get
    End Property
    
    Public ReadOnly Property pvaries() As System.Data.Objects.ObjectSet(Of pvarie)
        Get
            If (Me._pvaries Is Nothing) Then
                Me._pvaries = MyBase.CreateObjectSet(Of pvarie)("pvaries")
            End If
            Return Me._pvaries
        End Get
    End Property
    
    Public ReadOnly Property raesitis() As System.Data.Objects.ObjectSet(Of raesiti)
        Get
            If (Me._raesitis Is Nothing) Then
                Me._raesitis = MyBase.CreateObjectSet(Of raesiti)("raesitis")
            End If
            Return Me._raesitis
        End Get
    End Property
    
    Public ReadOnly Property Regionis() As System.Data.Objects.ObjectSet(Of Regioni)
        Get
            If (Me._Regionis Is Nothing) Then
                Me._Regionis = MyBase.CreateObjectSet(Of Regioni)("Regionis")
            End If
            Return Me._Regionis
        End Get
    End Property
    
    Public ReadOnly Property tabapfs() As System.Data.Objects.ObjectSet(Of tabapf)
        Get
            If (Me._tabapfs Is Nothing) Then
                Me._tabapfs = MyBase.CreateObjectSet(Of tabapf)("tabapfs")
            End If
            Return Me._tabapfs
        End Get
    End Property
    
    Public ReadOnly Property tabauxts() As System.Data.Objects.ObjectSet(Of tabauxt)
        Get
            If (Me._tabauxts Is Nothing) Then
                Me._tabauxts = MyBase.CreateObjectSet(Of tabauxt)("tabauxts")
            End If
            Return Me._tabauxts
        End Get
    End Property
    
    Public ReadOnly Property tabCatFars() As System.Data.Objects.ObjectSet(Of tabCatFar)
        Get
            If (Me._tabCatFars Is Nothing) Then
                Me._tabCatFars = MyBase.CreateObjectSet(Of tabCatFar)("tabCatFars")
            End If
            Return Me._tabCatFars
        End Get
    End Property
    
    Public ReadOnly Property tabcerts() As System.Data.Objects.ObjectSet(Of tabcert)
        Get
            If (Me._tabcerts Is Nothing) Then
                Me._tabcerts = MyBase.CreateObjectSet(Of tabcert)("tabcerts")
            End If
            Return Me._tabcerts
        End Get
    End Property
    
    Public ReadOnly Property tabDRGs() As System.Data.Objects.ObjectSet(Of tabDRG)
        Get
            If (Me._tabDRGs Is Nothing) Then
                Me._tabDRGs = MyBase.CreateObjectSet(Of tabDRG)("tabDRGs")
            End If
            Return Me._tabDRGs
        End Get
    End Property
    
    Public ReadOnly Property tabespats() As System.Data.Objects.ObjectSet(Of tabespat)
        Get
            If (Me._tabespats Is Nothing) Then
                Me._tabespats = MyBase.CreateObjectSet(Of tabespat)("tabespats")
            End If
            Return Me._tabespats
        End Get
    End Property
    
    Public ReadOnly Property tabestats() As System.Data.Objects.ObjectSet(Of tabestat)
        Get
            If (Me._tabestats Is Nothing) Then
                Me._tabestats = MyBase.CreateObjectSet(Of tabestat)("tabestats")
            End If
            Return Me._tabestats
        End Get
    End Property
    
    Public ReadOnly Property TabExtras() As System.Data.Objects.ObjectSet(Of TabExtra)
        Get
            If (Me._TabExtras Is Nothing) Then
                Me._TabExtras = MyBase.CreateObjectSet(Of TabExtra)("TabExtras")
            End If
            Return Me._TabExtras
        End Get
    End Property
    
    Public ReadOnly Property tabFtRsks() As System.Data.Objects.ObjectSet(Of tabFtRsk)
        Get
            If (Me._tabFtRsks Is Nothing) Then
                Me._tabFtRsks = MyBase.CreateObjectSet(Of tabFtRsk)("tabFtRsks")
            End If
            Return Me._tabFtRsks
        End Get
    End Property
    
    Public ReadOnly Property TabICDIXs() As System.Data.Objects.ObjectSet(Of TabICDIX)
        Get
            If (Me._TabICDIXs Is Nothing) Then
                Me._TabICDIXs = MyBase.CreateObjectSet(Of TabICDIX)("TabICDIXs")
            End If
            Return Me._TabICDIXs
        End Get
    End Property
    
    Public ReadOnly Property tabistats() As System.Data.Objects.ObjectSet(Of tabistat)
        Get
            If (Me._tabistats Is Nothing) Then
                Me._tabistats = MyBase.CreateObjectSet(Of tabistat)("tabistats")
            End If
            Return Me._tabistats
        End Get
    End Property
    
    Public ReadOnly Property tabmals() As System.Data.Objects.ObjectSet(Of tabmal)
        Get
            If (Me._tabmals Is Nothing) Then
                Me._tabmals = MyBase.CreateObjectSet(Of tabmal)("tabmals")
            End If
            Return Me._tabmals
        End Get
    End Property
    
    Public ReadOnly Property tabMRares() As System.Data.Objects.ObjectSet(Of tabMRare)
        Get
            If (Me._tabMRares Is Nothing) Then
                Me._tabMRares = MyBase.CreateObjectSet(Of tabMRare)("tabMRares")
            End If
            Return Me._tabMRares
        End Get
    End Property
    
    Public ReadOnly Property TabPoss() As System.Data.Objects.ObjectSet(Of TabPos)
        Get
            If (Me._TabPoss Is Nothing) Then
                Me._TabPoss = MyBase.CreateObjectSet(Of TabPos)("TabPoss")
            End If
            Return Me._TabPoss
        End Get
    End Property
    
    Public ReadOnly Property tabriabils() As System.Data.Objects.ObjectSet(Of tabriabil)
        Get
            If (Me._tabriabils Is Nothing) Then
                Me._tabriabils = MyBase.CreateObjectSet(Of tabriabil)("tabriabils")
            End If
            Return Me._tabriabils
        End Get
    End Property
    
    Public ReadOnly Property tabterms() As System.Data.Objects.ObjectSet(Of tabterm)
        Get
            If (Me._tabterms Is Nothing) Then
                Me._tabterms = MyBase.CreateObjectSet(Of tabterm)("tabterms")
            End If
            Return Me._tabterms
        End Get
    End Property
    
    Public ReadOnly Property VSpecs() As System.Data.Objects.ObjectSet(Of VSpec)
        Get
            If (Me._VSpecs Is Nothing) Then
                Me._VSpecs = MyBase.CreateObjectSet(Of VSpec)("VSpecs")
            End If
            Return Me._VSpecs
        End Get
    End Property
    
    Public ReadOnly Property Tabesobs() As System.Data.Objects.ObjectSet(Of Tabesob)
        Get
            If (Me._Tabesobs Is Nothing) Then
                Me._Tabesobs = MyBase.CreateObjectSet(Of Tabesob)("Tabesobs")
            End If
            Return Me._Tabesobs
        End Get
    End Property
    
    Public ReadOnly Property problemis() As System.Data.Objects.ObjectSet(Of problemi)
        Get
            If (Me._problemis Is Nothing) Then
                Me._problemis = MyBase.CreateObjectSet(Of problemi)("problemis")
            End If
            Return Me._problemis
        End Get
    End Property
    
    Public ReadOnly Property ras() As System.Data.Objects.ObjectSet(Of ra)
        Get
            If (Me._ras Is Nothing) Then
                Me._ras = MyBase.CreateObjectSet(Of ra)("ras")
            End If
            Return Me._ras
        End Get
    End Property
    
    Public ReadOnly Property ii_arc01s() As System.Data.Objects.ObjectSet(Of ii_arc01)
        Get
            If (Me._ii_arc01s Is Nothing) Then
                Me._ii_arc01s = MyBase.CreateObjectSet(Of ii_arc01)("ii_arc01s")
            End If
            Return Me._ii_arc01s
        End Get
    End Property
    
    Public ReadOnly Property diarios() As System.Data.Objects.ObjectSet(Of diario)
        Get
            If (Me._diarios Is Nothing) Then
                Me._diarios = MyBase.CreateObjectSet(Of diario)("diarios")
            End If
            Return Me._diarios
        End Get
    End Property
    
    Public ReadOnly Property pdvers() As System.Data.Objects.ObjectSet(Of pdver)
        Get
            If (Me._pdvers Is Nothing) Then
                Me._pdvers = MyBase.CreateObjectSet(Of pdver)("pdvers")
            End If
            Return Me._pdvers
        End Get
    End Property
    
    Public ReadOnly Property rubrs() As System.Data.Objects.ObjectSet(Of rubr)
        Get
            If (Me._rubrs Is Nothing) Then
                Me._rubrs = MyBase.CreateObjectSet(Of rubr)("rubrs")
            End If
            Return Me._rubrs
        End Get
    End Property
    
    Public ReadOnly Property nucleis() As System.Data.Objects.ObjectSet(Of nuclei)
        Get
            If (Me._nucleis Is Nothing) Then
                Me._nucleis = MyBase.CreateObjectSet(Of nuclei)("nucleis")
            End If
            Return Me._nucleis
        End Get
    End Property
    
    Public ReadOnly Property GarrinixInis() As System.Data.Objects.ObjectSet(Of GarrinixIni)
        Get
            If (Me._GarrinixInis Is Nothing) Then
                Me._GarrinixInis = MyBase.CreateObjectSet(Of GarrinixIni)("GarrinixInis")
            End If
            Return Me._GarrinixInis
        End Get
    End Property
    
    Public ReadOnly Property GarrinixIni2s() As System.Data.Objects.ObjectSet(Of GarrinixIni2)
        Get
            If (Me._GarrinixIni2s Is Nothing) Then
                Me._GarrinixIni2s = MyBase.CreateObjectSet(Of GarrinixIni2)("GarrinixIni2s")
            End If
            Return Me._GarrinixIni2s
        End Get
    End Property
    
    Public ReadOnly Property tSFBDF16s() As System.Data.Objects.ObjectSet(Of tSFBDF16)
        Get
            If (Me._tSFBDF16s Is Nothing) Then
                Me._tSFBDF16s = MyBase.CreateObjectSet(Of tSFBDF16)("tSFBDF16s")
            End If
            Return Me._tSFBDF16s
        End Get
    End Property
    
    Public ReadOnly Property id_arc01s() As System.Data.Objects.ObjectSet(Of id_arc01)
        Get
            If (Me._id_arc01s Is Nothing) Then
                Me._id_arc01s = MyBase.CreateObjectSet(Of id_arc01)("id_arc01s")
            End If
            Return Me._id_arc01s
        End Get
    End Property
    
    Public ReadOnly Property EsenzioniMEFs() As System.Data.Objects.ObjectSet(Of EsenzioniMEF)
        Get
            If (Me._EsenzioniMEFs Is Nothing) Then
                Me._EsenzioniMEFs = MyBase.CreateObjectSet(Of EsenzioniMEF)("EsenzioniMEFs")
            End If
            Return Me._EsenzioniMEFs
        End Get
    End Property
    
    Public ReadOnly Property RicetteCDA2() As System.Data.Objects.ObjectSet(Of RicetteCDA2)
        Get
            If (Me._RicetteCDA2 Is Nothing) Then
                Me._RicetteCDA2 = MyBase.CreateObjectSet(Of RicetteCDA2)("RicetteCDA2")
            End If
            Return Me._RicetteCDA2
        End Get
    End Property
    
    Public ReadOnly Property anagpazs() As System.Data.Objects.ObjectSet(Of anagpaz)
        Get
            If (Me._anagpazs Is Nothing) Then
                Me._anagpazs = MyBase.CreateObjectSet(Of anagpaz)("anagpazs")
            End If
            Return Me._anagpazs
        End Get
    End Property
    
    Public ReadOnly Property certif_InvalTELEs() As System.Data.Objects.ObjectSet(Of certif_InvalTELE)
        Get
            If (Me._certif_InvalTELEs Is Nothing) Then
                Me._certif_InvalTELEs = MyBase.CreateObjectSet(Of certif_InvalTELE)("certif_InvalTELEs")
            End If
            Return Me._certif_InvalTELEs
        End Get
    End Property
    
    Public ReadOnly Property certif_MalatTELEs() As System.Data.Objects.ObjectSet(Of certif_MalatTELE)
        Get
            If (Me._certif_MalatTELEs Is Nothing) Then
                Me._certif_MalatTELEs = MyBase.CreateObjectSet(Of certif_MalatTELE)("certif_MalatTELEs")
            End If
            Return Me._certif_MalatTELEs
        End Get
    End Property
    
    Public Sub AddToprescrizs(ByVal prescriz As prescriz)
        MyBase.AddObject("prescrizs", prescriz)
    End Sub
    
    Public Sub AddToageapps(ByVal ageapp As ageapp)
        MyBase.AddObject("ageapps", ageapp)
    End Sub
    
    Public Sub AddToagepits(ByVal agepit As agepit)
        MyBase.AddObject("agepits", agepit)
    End Sub
    
    Public Sub AddToagepres(ByVal agepre As agepre)
        MyBase.AddObject("agepres", agepre)
    End Sub
    
    Public Sub AddToanmps(ByVal anmp As anmp)
        MyBase.AddObject("anmps", anmp)
    End Sub
    
    Public Sub AddToanmpstos(ByVal anmpsto As anmpsto)
        MyBase.AddObject("anmpstos", anmpsto)
    End Sub
    
    Public Sub AddToarcLnks(ByVal arcLnk As arcLnk)
        MyBase.AddObject("arcLnks", arcLnk)
    End Sub
    
    Public Sub AddToauRemotes(ByVal auRemote As auRemote)
        MyBase.AddObject("auRemotes", auRemote)
    End Sub
    
    Public Sub AddTocertrtfs(ByVal certrtf As certrtf)
        MyBase.AddObject("certrtfs", certrtf)
    End Sub
    
    Public Sub AddTodypl_aggs(ByVal dypl_agg As dypl_agg)
        MyBase.AddObject("dypl_aggs", dypl_agg)
    End Sub
    
    Public Sub AddTodypl_anas(ByVal dypl_ana As dypl_ana)
        MyBase.AddObject("dypl_anas", dypl_ana)
    End Sub
    
    Public Sub AddTodypl_caps(ByVal dypl_cap As dypl_cap)
        MyBase.AddObject("dypl_caps", dypl_cap)
    End Sub
    
    Public Sub AddTodypl_pies(ByVal dypl_pie As dypl_pie)
        MyBase.AddObject("dypl_pies", dypl_pie)
    End Sub
    
    Public Sub AddTodypl_pres(ByVal dypl_pre As dypl_pre)
        MyBase.AddObject("dypl_pres", dypl_pre)
    End Sub
    
    Public Sub AddTodypl_viss(ByVal dypl_vis As dypl_vis)
        MyBase.AddObject("dypl_viss", dypl_vis)
    End Sub
    
    Public Sub AddTointPFs(ByVal intPF As intPF)
        MyBase.AddObject("intPFs", intPF)
    End Sub
    
    Public Sub AddToioarc01s(ByVal ioarc01 As ioarc01)
        MyBase.AddObject("ioarc01s", ioarc01)
    End Sub
    
    Public Sub AddToioarc03s(ByVal ioarc03 As ioarc03)
        MyBase.AddObject("ioarc03s", ioarc03)
    End Sub
    
    Public Sub AddToioarc04s(ByVal ioarc04 As ioarc04)
        MyBase.AddObject("ioarc04s", ioarc04)
    End Sub
    
    Public Sub AddToioarc05s(ByVal ioarc05 As ioarc05)
        MyBase.AddObject("ioarc05s", ioarc05)
    End Sub
    
    Public Sub AddToioarc06s(ByVal ioarc06 As ioarc06)
        MyBase.AddObject("ioarc06s", ioarc06)
    End Sub
    
    Public Sub AddToioarc07s(ByVal ioarc07 As ioarc07)
        MyBase.AddObject("ioarc07s", ioarc07)
    End Sub
    
    Public Sub AddTojornals(ByVal jornal As jornal)
        MyBase.AddObject("jornals", jornal)
    End Sub
    
    Public Sub AddTopdasqs(ByVal pdasq As pdasq)
        MyBase.AddObject("pdasqs", pdasq)
    End Sub
    
    Public Sub AddTopdepds(ByVal pdepd As pdepd)
        MyBase.AddObject("pdepds", pdepd)
    End Sub
    
    Public Sub AddTopdobbs(ByVal pdobb As pdobb)
        MyBase.AddObject("pdobbs", pdobb)
    End Sub
    
    Public Sub AddTopdrads(ByVal pdrad As pdrad)
        MyBase.AddObject("pdrads", pdrad)
    End Sub
    
    Public Sub AddToregdiabs(ByVal regdiab As regdiab)
        MyBase.AddObject("regdiabs", regdiab)
    End Sub
    
    Public Sub AddTorischioCVs(ByVal rischioCV As rischioCV)
        MyBase.AddObject("rischioCVs", rischioCV)
    End Sub
    
    Public Sub AddToroutiness(ByVal routines As routines)
        MyBase.AddObject("routiness", routines)
    End Sub
    
    Public Sub AddTorubnotes(ByVal rubnote As rubnote)
        MyBase.AddObject("rubnotes", rubnote)
    End Sub
    
    Public Sub AddTosko65_ccs(ByVal sko65_cc As sko65_cc)
        MyBase.AddObject("sko65_ccs", sko65_cc)
    End Sub
    
    Public Sub AddTosko65_tts(ByVal sko65_tt As sko65_tt)
        MyBase.AddObject("sko65_tts", sko65_tt)
    End Sub
    
    Public Sub AddTotaos(ByVal tao As tao)
        MyBase.AddObject("taos", tao)
    End Sub
    
    Public Sub AddToutRemotis(ByVal utRemoti As utRemoti)
        MyBase.AddObject("utRemotis", utRemoti)
    End Sub
    
    Public Sub AddToesenzs(ByVal esenz As esenz)
        MyBase.AddObject("esenzs", esenz)
    End Sub
    
    Public Sub AddToagerips(ByVal agerip As agerip)
        MyBase.AddObject("agerips", agerip)
    End Sub
    
    Public Sub AddToaltrEses(ByVal altrEse As altrEse)
        MyBase.AddObject("altrEses", altrEse)
    End Sub
    
    Public Sub AddTodocRelazs(ByVal docRelaz As docRelaz)
        MyBase.AddObject("docRelazs", docRelaz)
    End Sub
    
    Public Sub AddToesDaRegs(ByVal esDaReg As esDaReg)
        MyBase.AddObject("esDaRegs", esDaReg)
    End Sub
    
    Public Sub AddToesdat2s(ByVal esdat2 As esdat2)
        MyBase.AddObject("esdat2s", esdat2)
    End Sub
    
    Public Sub AddToesobs(ByVal esob As esob)
        MyBase.AddObject("esobs", esob)
    End Sub
    
    Public Sub AddTofarmconts(ByVal farmcont As farmcont)
        MyBase.AddObject("farmconts", farmcont)
    End Sub
    
    Public Sub AddTofarmSosps(ByVal farmSosp As farmSosp)
        MyBase.AddObject("farmSosps", farmSosp)
    End Sub
    
    Public Sub AddToFattRiscs(ByVal fattRisc As FattRisc)
        MyBase.AddObject("FattRiscs", fattRisc)
    End Sub
    
    Public Sub AddToFMisures(ByVal fMisure As FMisure)
        MyBase.AddObject("FMisures", fMisure)
    End Sub
    
    Public Sub AddToginecols(ByVal ginecol As ginecol)
        MyBase.AddObject("ginecols", ginecol)
    End Sub
    
    Public Sub AddTografis(ByVal grafi As grafi)
        MyBase.AddObject("grafis", grafi)
    End Sub
    
    Public Sub AddToimgindxs(ByVal imgindx As imgindx)
        MyBase.AddObject("imgindxs", imgindx)
    End Sub
    
    Public Sub AddToioarc02s(ByVal ioarc02 As ioarc02)
        MyBase.AddObject("ioarc02s", ioarc02)
    End Sub
    
    Public Sub AddTonotes(ByVal note As note)
        MyBase.AddObject("notes", note)
    End Sub
    
    Public Sub AddTorafs(ByVal raf As raf)
        MyBase.AddObject("rafs", raf)
    End Sub
    
    Public Sub AddToregulss(ByVal reguls As reguls)
        MyBase.AddObject("regulss", reguls)
    End Sub
    
    Public Sub AddToricettaris(ByVal ricettari As ricettari)
        MyBase.AddObject("ricettaris", ricettari)
    End Sub
    
    Public Sub AddToricettes(ByVal ricette As ricette)
        MyBase.AddObject("ricettes", ricette)
    End Sub
    
    Public Sub AddToricvacins(ByVal ricvacin As ricvacin)
        MyBase.AddObject("ricvacins", ricvacin)
    End Sub
    
    Public Sub AddToripetis(ByVal ripeti As ripeti)
        MyBase.AddObject("ripetis", ripeti)
    End Sub
    
    Public Sub AddTormarc01s(ByVal rmarc01 As rmarc01)
        MyBase.AddObject("rmarc01s", rmarc01)
    End Sub
    
    Public Sub AddTospesas(ByVal spesa As spesa)
        MyBase.AddObject("spesas", spesa)
    End Sub
    
    Public Sub AddTotcontrcvs(ByVal tcontrcv As tcontrcv)
        MyBase.AddObject("tcontrcvs", tcontrcv)
    End Sub
    
    Public Sub AddTovaccinazs(ByVal vaccinaz As vaccinaz)
        MyBase.AddObject("vaccinazs", vaccinaz)
    End Sub
    
    Public Sub AddTovsdom1s(ByVal vsdom1 As vsdom1)
        MyBase.AddObject("vsdom1s", vsdom1)
    End Sub
    
    Public Sub AddTovsdom2s(ByVal vsdom2 As vsdom2)
        MyBase.AddObject("vsdom2s", vsdom2)
    End Sub
    
    Public Sub AddToapftestas(ByVal apftesta As apftesta)
        MyBase.AddObject("apftestas", apftesta)
    End Sub
    
    Public Sub AddToapremotas(ByVal apremota As apremota)
        MyBase.AddObject("apremotas", apremota)
    End Sub
    
    Public Sub AddTocertifs(ByVal certif As certif)
        MyBase.AddObject("certifs", certif)
    End Sub
    
    Public Sub AddTocrtanms(ByVal crtanm As crtanm)
        MyBase.AddObject("crtanms", crtanm)
    End Sub
    
    Public Sub AddTomisures(ByVal misure As misure)
        MyBase.AddObject("misures", misure)
    End Sub
    
    Public Sub AddTotr_esas(ByVal tr_esa As tr_esa)
        MyBase.AddObject("tr_esas", tr_esa)
    End Sub
    
    Public Sub AddToesdat1s(ByVal esdat1 As esdat1)
        MyBase.AddObject("esdat1s", esdat1)
    End Sub
    
    Public Sub AddTormarc02s(ByVal rmarc02 As rmarc02)
        MyBase.AddObject("rmarc02s", rmarc02)
    End Sub
    
    Public Sub AddToGarrinixDBs(ByVal garrinixDB As GarrinixDB)
        MyBase.AddObject("GarrinixDBs", garrinixDB)
    End Sub
    
    Public Sub AddToapfrighes(ByVal apfrighe As apfrighe)
        MyBase.AddObject("apfrighes", apfrighe)
    End Sub
    
    Public Sub AddToDietes(ByVal diete As Diete)
        MyBase.AddObject("Dietes", diete)
    End Sub
    
    Public Sub AddTodypl_bras(ByVal dypl_bra As dypl_bra)
        MyBase.AddObject("dypl_bras", dypl_bra)
    End Sub
    
    Public Sub AddTodypl_esas(ByVal dypl_esa As dypl_esa)
        MyBase.AddObject("dypl_esas", dypl_esa)
    End Sub
    
    Public Sub AddTodypl_pros(ByVal dypl_pro As dypl_pro)
        MyBase.AddObject("dypl_pros", dypl_pro)
    End Sub
    
    Public Sub AddTodypl_sezs(ByVal dypl_sez As dypl_sez)
        MyBase.AddObject("dypl_sezs", dypl_sez)
    End Sub
    
    Public Sub AddTopdesas(ByVal pdesa As pdesa)
        MyBase.AddObject("pdesas", pdesa)
    End Sub
    
    Public Sub AddTopdpdgs(ByVal pdpdg As pdpdg)
        MyBase.AddObject("pdpdgs", pdpdg)
    End Sub
    
    Public Sub AddTopdregs(ByVal pdreg As pdreg)
        MyBase.AddObject("pdregs", pdreg)
    End Sub
    
    Public Sub AddToAnPats(ByVal anPat As AnPat)
        MyBase.AddObject("AnPats", anPat)
    End Sub
    
    Public Sub AddToAslComus(ByVal aslComu As AslComu)
        MyBase.AddObject("AslComus", aslComu)
    End Sub
    
    Public Sub AddToComunis(ByVal comuni As Comuni)
        MyBase.AddObject("Comunis", comuni)
    End Sub
    
    Public Sub AddToDiaStrus(ByVal diaStru As DiaStru)
        MyBase.AddObject("DiaStrus", diaStru)
    End Sub
    
    Public Sub AddToEsLabs(ByVal esLab As EsLab)
        MyBase.AddObject("EsLabs", esLab)
    End Sub
    
    Public Sub AddToinfoTcks(ByVal infoTck As infoTck)
        MyBase.AddObject("infoTcks", infoTck)
    End Sub
    
    Public Sub AddTopatIndexs(ByVal patIndex As patIndex)
        MyBase.AddObject("patIndexs", patIndex)
    End Sub
    
    Public Sub AddToPsps(ByVal psp As Psp)
        MyBase.AddObject("Psps", psp)
    End Sub
    
    Public Sub AddTopvaries(ByVal pvarie As pvarie)
        MyBase.AddObject("pvaries", pvarie)
    End Sub
    
    Public Sub AddToraesitis(ByVal raesiti As raesiti)
        MyBase.AddObject("raesitis", raesiti)
    End Sub
    
    Public Sub AddToRegionis(ByVal regioni As Regioni)
        MyBase.AddObject("Regionis", regioni)
    End Sub
    
    Public Sub AddTotabapfs(ByVal tabapf As tabapf)
        MyBase.AddObject("tabapfs", tabapf)
    End Sub
    
    Public Sub AddTotabauxts(ByVal tabauxt As tabauxt)
        MyBase.AddObject("tabauxts", tabauxt)
    End Sub
    
    Public Sub AddTotabCatFars(ByVal tabCatFar As tabCatFar)
        MyBase.AddObject("tabCatFars", tabCatFar)
    End Sub
    
    Public Sub AddTotabcerts(ByVal tabcert As tabcert)
        MyBase.AddObject("tabcerts", tabcert)
    End Sub
    
    Public Sub AddTotabDRGs(ByVal tabDRG As tabDRG)
        MyBase.AddObject("tabDRGs", tabDRG)
    End Sub
    
    Public Sub AddTotabespats(ByVal tabespat As tabespat)
        MyBase.AddObject("tabespats", tabespat)
    End Sub
    
    Public Sub AddTotabestats(ByVal tabestat As tabestat)
        MyBase.AddObject("tabestats", tabestat)
    End Sub
    
    Public Sub AddToTabExtras(ByVal tabExtra As TabExtra)
        MyBase.AddObject("TabExtras", tabExtra)
    End Sub
    
    Public Sub AddTotabFtRsks(ByVal tabFtRsk As tabFtRsk)
        MyBase.AddObject("tabFtRsks", tabFtRsk)
    End Sub
    
    Public Sub AddToTabICDIXs(ByVal tabICDIX As TabICDIX)
        MyBase.AddObject("TabICDIXs", tabICDIX)
    End Sub
    
    Public Sub AddTotabistats(ByVal tabistat As tabistat)
        MyBase.AddObject("tabistats", tabistat)
    End Sub
    
    Public Sub AddTotabmals(ByVal tabmal As tabmal)
        MyBase.AddObject("tabmals", tabmal)
    End Sub
    
    Public Sub AddTotabMRares(ByVal tabMRare As tabMRare)
        MyBase.AddObject("tabMRares", tabMRare)
    End Sub
    
    Public Sub AddToTabPoss(ByVal tabPos As TabPos)
        MyBase.AddObject("TabPoss", tabPos)
    End Sub
    
    Public Sub AddTotabriabils(ByVal tabriabil As tabriabil)
        MyBase.AddObject("tabriabils", tabriabil)
    End Sub
    
    Public Sub AddTotabterms(ByVal tabterm As tabterm)
        MyBase.AddObject("tabterms", tabterm)
    End Sub
    
    Public Sub AddToVSpecs(ByVal vSpec As VSpec)
        MyBase.AddObject("VSpecs", vSpec)
    End Sub
    
    Public Sub AddToTabesobs(ByVal tabesob As Tabesob)
        MyBase.AddObject("Tabesobs", tabesob)
    End Sub
    
    Public Sub AddToproblemis(ByVal problemi As problemi)
        MyBase.AddObject("problemis", problemi)
    End Sub
    
    Public Sub AddToras(ByVal ra As ra)
        MyBase.AddObject("ras", ra)
    End Sub
    
    Public Sub AddToii_arc01s(ByVal ii_arc01 As ii_arc01)
        MyBase.AddObject("ii_arc01s", ii_arc01)
    End Sub
    
    Public Sub AddTodiarios(ByVal diario As diario)
        MyBase.AddObject("diarios", diario)
    End Sub
    
    Public Sub AddTopdvers(ByVal pdver As pdver)
        MyBase.AddObject("pdvers", pdver)
    End Sub
    
    Public Sub AddTorubrs(ByVal rubr As rubr)
        MyBase.AddObject("rubrs", rubr)
    End Sub
    
    Public Sub AddTonucleis(ByVal nuclei As nuclei)
        MyBase.AddObject("nucleis", nuclei)
    End Sub
    
    Public Sub AddToGarrinixInis(ByVal garrinixIni As GarrinixIni)
        MyBase.AddObject("GarrinixInis", garrinixIni)
    End Sub
    
    Public Sub AddToGarrinixIni2s(ByVal garrinixIni2 As GarrinixIni2)
        MyBase.AddObject("GarrinixIni2s", garrinixIni2)
    End Sub
    
    Public Sub AddTotSFBDF16s(ByVal tSFBDF16 As tSFBDF16)
        MyBase.AddObject("tSFBDF16s", tSFBDF16)
    End Sub
    
    Public Sub AddToid_arc01s(ByVal id_arc01 As id_arc01)
        MyBase.AddObject("id_arc01s", id_arc01)
    End Sub
    
    Public Sub AddToEsenzioniMEFs(ByVal esenzioniMEF As EsenzioniMEF)
        MyBase.AddObject("EsenzioniMEFs", esenzioniMEF)
    End Sub
    
    Public Sub AddToRicetteCDA2(ByVal ricetteCDA2 As RicetteCDA2)
        MyBase.AddObject("RicetteCDA2", ricetteCDA2)
    End Sub
    
    Public Sub AddToanagpazs(ByVal anagpaz As anagpaz)
        MyBase.AddObject("anagpazs", anagpaz)
    End Sub
    
    Public Sub AddTocertif_InvalTELEs(ByVal certif_InvalTELE As certif_InvalTELE)
        MyBase.AddObject("certif_InvalTELEs", certif_InvalTELE)
    End Sub
    
    Public Sub AddTocertif_MalatTELEs(ByVal certif_MalatTELE As certif_MalatTELE)
        MyBase.AddObject("certif_MalatTELEs", certif_MalatTELE)
    End Sub
    
    Public Function anagpaz_chiara(ByVal p1 As String) As System.Data.Objects.ObjectResult(Of anagpaz)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of anagpaz)("anagpaz_chiara", p1Parameter)
    End Function
    
    Public Function anagpaz_chiara(ByVal p1 As String, ByVal mergeOption As System.Data.Objects.MergeOption) As System.Data.Objects.ObjectResult(Of anagpaz)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of anagpaz)("anagpaz_chiara", mergeOption, p1Parameter)
    End Function
    
    Public Function ioarc07_chiara(ByVal p1 As String) As System.Data.Objects.ObjectResult(Of ioarc07)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of ioarc07)("ioarc07_chiara", p1Parameter)
    End Function
    
    Public Function ioarc07_chiara(ByVal p1 As String, ByVal mergeOption As System.Data.Objects.MergeOption) As System.Data.Objects.ObjectResult(Of ioarc07)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of ioarc07)("ioarc07_chiara", mergeOption, p1Parameter)
    End Function
    
    Public Function anagpaz_chiara_upd(ByVal p1 As String, ByVal codcli As Global.System.Nullable(Of Integer), ByVal status As String, ByVal cognome As String, ByVal nome As String, ByVal sesso As String, ByVal datan As Global.System.Nullable(Of Double), ByVal luogon As String, ByVal vianum As String, ByVal citta As String, ByVal pv As String, ByVal cap As String, ByVal codfis As String, ByVal npi As String, ByVal tel1 As String, ByVal tel2 As String, ByVal smil As String, ByVal stciv As String, ByVal prof As String, ByVal titStud As String, ByVal rel As String, ByVal cittad As String, ByVal nucleo As Global.System.Nullable(Of Short), ByVal gp As String, ByVal uls As String, ByVal distretto As String, ByVal codreg As String, ByVal datas As Global.System.Nullable(Of Double), ByVal codmed As String, ByVal regione As Global.System.Nullable(Of Short), ByVal datar As Global.System.Nullable(Of Double), ByVal datad As Global.System.Nullable(Of Double), ByVal causadecesso As String, ByVal luogodecesso As String, ByVal motivo As String, ByVal gruppos As String, ByVal rh As String, ByVal avis As String, ByVal aido As String, ByVal admo As String, ByVal hbs As String, ByVal hiv As String, ByVal hav As String, ByVal hcv As String, ByVal pvis As String, ByVal pvismax As Global.System.Nullable(Of Short), ByVal memofarma As String, ByVal ls675 As String, ByVal domusvianum As String, ByVal domuscitta As String, ByVal domuspv As String, ByVal domuscap As String, ByVal domusuls As String, ByVal domusdistretto As String, ByVal checkinfluenza As String, ByVal acconsenterete As String, ByVal pazientetao As String, ByVal catassssn As String, ByVal consensoASL As String, ByVal consensoA89 As String, ByVal filler As String) As Integer
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Dim codcliParameter As System.Data.Objects.ObjectParameter
        If codcli.HasValue Then
            codcliParameter = New System.Data.Objects.ObjectParameter("codcli", codcli)
        Else
            codcliParameter = New System.Data.Objects.ObjectParameter("codcli", GetType(Integer))
        End If
        Dim statusParameter As System.Data.Objects.ObjectParameter
        If (Not (status) Is Nothing) Then
            statusParameter = New System.Data.Objects.ObjectParameter("status", status)
        Else
            statusParameter = New System.Data.Objects.ObjectParameter("status", GetType(String))
        End If
        Dim cognomeParameter As System.Data.Objects.ObjectParameter
        If (Not (cognome) Is Nothing) Then
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", cognome)
        Else
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", GetType(String))
        End If
        Dim nomeParameter As System.Data.Objects.ObjectParameter
        If (Not (nome) Is Nothing) Then
            nomeParameter = New System.Data.Objects.ObjectParameter("Nome", nome)
        Else
            nomeParameter = New System.Data.Objects.ObjectParameter("Nome", GetType(String))
        End If
        Dim sessoParameter As System.Data.Objects.ObjectParameter
        If (Not (sesso) Is Nothing) Then
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", sesso)
        Else
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", GetType(String))
        End If
        Dim datanParameter As System.Data.Objects.ObjectParameter
        If datan.HasValue Then
            datanParameter = New System.Data.Objects.ObjectParameter("datan", datan)
        Else
            datanParameter = New System.Data.Objects.ObjectParameter("datan", GetType(Double))
        End If
        Dim luogonParameter As System.Data.Objects.ObjectParameter
        If (Not (luogon) Is Nothing) Then
            luogonParameter = New System.Data.Objects.ObjectParameter("luogon", luogon)
        Else
            luogonParameter = New System.Data.Objects.ObjectParameter("luogon", GetType(String))
        End If
        Dim vianumParameter As System.Data.Objects.ObjectParameter
        If (Not (vianum) Is Nothing) Then
            vianumParameter = New System.Data.Objects.ObjectParameter("vianum", vianum)
        Else
            vianumParameter = New System.Data.Objects.ObjectParameter("vianum", GetType(String))
        End If
        Dim citaParameter As System.Data.Objects.ObjectParameter
        If (Not (citta) Is Nothing) Then
            citaParameter = New System.Data.Objects.ObjectParameter("citta", citta)
        Else
            citaParameter = New System.Data.Objects.ObjectParameter("citta", GetType(String))
        End If
        Dim pvParameter As System.Data.Objects.ObjectParameter
        If (Not (pv) Is Nothing) Then
            pvParameter = New System.Data.Objects.ObjectParameter("pv", pv)
        Else
            pvParameter = New System.Data.Objects.ObjectParameter("pv", GetType(String))
        End If
        Dim capParameter As System.Data.Objects.ObjectParameter
        If (Not (cap) Is Nothing) Then
            capParameter = New System.Data.Objects.ObjectParameter("cap", cap)
        Else
            capParameter = New System.Data.Objects.ObjectParameter("cap", GetType(String))
        End If
        Dim codfisParameter As System.Data.Objects.ObjectParameter
        If (Not (codfis) Is Nothing) Then
            codfisParameter = New System.Data.Objects.ObjectParameter("codfis", codfis)
        Else
            codfisParameter = New System.Data.Objects.ObjectParameter("codfis", GetType(String))
        End If
        Dim npiParameter As System.Data.Objects.ObjectParameter
        If (Not (npi) Is Nothing) Then
            npiParameter = New System.Data.Objects.ObjectParameter("npi", npi)
        Else
            npiParameter = New System.Data.Objects.ObjectParameter("npi", GetType(String))
        End If
        Dim tel1Parameter As System.Data.Objects.ObjectParameter
        If (Not (tel1) Is Nothing) Then
            tel1Parameter = New System.Data.Objects.ObjectParameter("tel1", tel1)
        Else
            tel1Parameter = New System.Data.Objects.ObjectParameter("tel1", GetType(String))
        End If
        Dim tel2Parameter As System.Data.Objects.ObjectParameter
        If (Not (tel2) Is Nothing) Then
            tel2Parameter = New System.Data.Objects.ObjectParameter("tel2", tel2)
        Else
            tel2Parameter = New System.Data.Objects.ObjectParameter("tel2", GetType(String))
        End If
        Dim smilParameter As System.Data.Objects.ObjectParameter
        If (Not (smil) Is Nothing) Then
            smilParameter = New System.Data.Objects.ObjectParameter("smil", smil)
        Else
            smilParameter = New System.Data.Objects.ObjectParameter("smil", GetType(String))
        End If
        Dim stcivParameter As System.Data.Objects.ObjectParameter
        If (Not (stciv) Is Nothing) Then
            stcivParameter = New System.Data.Objects.ObjectParameter("stciv", stciv)
        Else
            stcivParameter = New System.Data.Objects.ObjectParameter("stciv", GetType(String))
        End If
        Dim profParameter As System.Data.Objects.ObjectParameter
        If (Not (prof) Is Nothing) Then
            profParameter = New System.Data.Objects.ObjectParameter("Prof", prof)
        Else
            profParameter = New System.Data.Objects.ObjectParameter("Prof", GetType(String))
        End If
        Dim titStudParameter As System.Data.Objects.ObjectParameter
        If (Not (titStud) Is Nothing) Then
            titStudParameter = New System.Data.Objects.ObjectParameter("TitStud", titStud)
        Else
            titStudParameter = New System.Data.Objects.ObjectParameter("TitStud", GetType(String))
        End If
        Dim relParameter As System.Data.Objects.ObjectParameter
        If (Not (rel) Is Nothing) Then
            relParameter = New System.Data.Objects.ObjectParameter("Rel", rel)
        Else
            relParameter = New System.Data.Objects.ObjectParameter("Rel", GetType(String))
        End If
        Dim cittadParameter As System.Data.Objects.ObjectParameter
        If (Not (cittad) Is Nothing) Then
            cittadParameter = New System.Data.Objects.ObjectParameter("Cittad", cittad)
        Else
            cittadParameter = New System.Data.Objects.ObjectParameter("Cittad", GetType(String))
        End If
        Dim nucleoParameter As System.Data.Objects.ObjectParameter
        If nucleo.HasValue Then
            nucleoParameter = New System.Data.Objects.ObjectParameter("nucleo", nucleo)
        Else
            nucleoParameter = New System.Data.Objects.ObjectParameter("nucleo", GetType(Short))
        End If
        Dim gpParameter As System.Data.Objects.ObjectParameter
        If (Not (gp) Is Nothing) Then
            gpParameter = New System.Data.Objects.ObjectParameter("Gp", gp)
        Else
            gpParameter = New System.Data.Objects.ObjectParameter("Gp", GetType(String))
        End If
        Dim ulsParameter As System.Data.Objects.ObjectParameter
        If (Not (uls) Is Nothing) Then
            ulsParameter = New System.Data.Objects.ObjectParameter("uls", uls)
        Else
            ulsParameter = New System.Data.Objects.ObjectParameter("uls", GetType(String))
        End If
        Dim distrettoParameter As System.Data.Objects.ObjectParameter
        If (Not (distretto) Is Nothing) Then
            distrettoParameter = New System.Data.Objects.ObjectParameter("distretto", distretto)
        Else
            distrettoParameter = New System.Data.Objects.ObjectParameter("distretto", GetType(String))
        End If
        Dim codregParameter As System.Data.Objects.ObjectParameter
        If (Not (codreg) Is Nothing) Then
            codregParameter = New System.Data.Objects.ObjectParameter("codreg", codreg)
        Else
            codregParameter = New System.Data.Objects.ObjectParameter("codreg", GetType(String))
        End If
        Dim datasParameter As System.Data.Objects.ObjectParameter
        If datas.HasValue Then
            datasParameter = New System.Data.Objects.ObjectParameter("datas", datas)
        Else
            datasParameter = New System.Data.Objects.ObjectParameter("datas", GetType(Double))
        End If
        Dim codmedParameter As System.Data.Objects.ObjectParameter
        If (Not (codmed) Is Nothing) Then
            codmedParameter = New System.Data.Objects.ObjectParameter("codmed", codmed)
        Else
            codmedParameter = New System.Data.Objects.ObjectParameter("codmed", GetType(String))
        End If
        Dim regioneParameter As System.Data.Objects.ObjectParameter
        If regione.HasValue Then
            regioneParameter = New System.Data.Objects.ObjectParameter("regione", regione)
        Else
            regioneParameter = New System.Data.Objects.ObjectParameter("regione", GetType(Short))
        End If
        Dim datarParameter As System.Data.Objects.ObjectParameter
        If datar.HasValue Then
            datarParameter = New System.Data.Objects.ObjectParameter("datar", datar)
        Else
            datarParameter = New System.Data.Objects.ObjectParameter("datar", GetType(Double))
        End If
        Dim dataxParameter As System.Data.Objects.ObjectParameter
        If datad.HasValue Then
            dataxParameter = New System.Data.Objects.ObjectParameter("datad", datad)
        Else
            dataxParameter = New System.Data.Objects.ObjectParameter("datad", GetType(Double))
        End If
        Dim causadecessoParameter As System.Data.Objects.ObjectParameter
        If (Not (causadecesso) Is Nothing) Then
            causadecessoParameter = New System.Data.Objects.ObjectParameter("causadecesso", causadecesso)
        Else
            causadecessoParameter = New System.Data.Objects.ObjectParameter("causadecesso", GetType(String))
        End If
        Dim luogodecessoParameter As System.Data.Objects.ObjectParameter
        If (Not (luogodecesso) Is Nothing) Then
            luogodecessoParameter = New System.Data.Objects.ObjectParameter("luogodecesso", luogodecesso)
        Else
            luogodecessoParameter = New System.Data.Objects.ObjectParameter("luogodecesso", GetType(String))
        End If
        Dim motivoParameter As System.Data.Objects.ObjectParameter
        If (Not (motivo) Is Nothing) Then
            motivoParameter = New System.Data.Objects.ObjectParameter("motivo", motivo)
        Else
            motivoParameter = New System.Data.Objects.ObjectParameter("motivo", GetType(String))
        End If
        Dim gruppossParameter As System.Data.Objects.ObjectParameter
        If (Not (gruppos) Is Nothing) Then
            gruppossParameter = New System.Data.Objects.ObjectParameter("gruppos", gruppos)
        Else
            gruppossParameter = New System.Data.Objects.ObjectParameter("gruppos", GetType(String))
        End If
        Dim rhParameter As System.Data.Objects.ObjectParameter
        If (Not (rh) Is Nothing) Then
            rhParameter = New System.Data.Objects.ObjectParameter("rh", rh)
        Else
            rhParameter = New System.Data.Objects.ObjectParameter("rh", GetType(String))
        End If
        Dim avisParameter As System.Data.Objects.ObjectParameter
        If (Not (avis) Is Nothing) Then
            avisParameter = New System.Data.Objects.ObjectParameter("avis", avis)
        Else
            avisParameter = New System.Data.Objects.ObjectParameter("avis", GetType(String))
        End If
        Dim aidoParameter As System.Data.Objects.ObjectParameter
        If (Not (aido) Is Nothing) Then
            aidoParameter = New System.Data.Objects.ObjectParameter("aido", aido)
        Else
            aidoParameter = New System.Data.Objects.ObjectParameter("aido", GetType(String))
        End If
        Dim admoParameter As System.Data.Objects.ObjectParameter
        If (Not (admo) Is Nothing) Then
            admoParameter = New System.Data.Objects.ObjectParameter("admo", admo)
        Else
            admoParameter = New System.Data.Objects.ObjectParameter("admo", GetType(String))
        End If
        Dim hbsParameter As System.Data.Objects.ObjectParameter
        If (Not (hbs) Is Nothing) Then
            hbsParameter = New System.Data.Objects.ObjectParameter("hbs", hbs)
        Else
            hbsParameter = New System.Data.Objects.ObjectParameter("hbs", GetType(String))
        End If
        Dim hivParameter As System.Data.Objects.ObjectParameter
        If (Not (hiv) Is Nothing) Then
            hivParameter = New System.Data.Objects.ObjectParameter("hiv", hiv)
        Else
            hivParameter = New System.Data.Objects.ObjectParameter("hiv", GetType(String))
        End If
        Dim havParameter As System.Data.Objects.ObjectParameter
        If (Not (hav) Is Nothing) Then
            havParameter = New System.Data.Objects.ObjectParameter("hav", hav)
        Else
            havParameter = New System.Data.Objects.ObjectParameter("hav", GetType(String))
        End If
        Dim hcvParameter As System.Data.Objects.ObjectParameter
        If (Not (hcv) Is Nothing) Then
            hcvParameter = New System.Data.Objects.ObjectParameter("hcv", hcv)
        Else
            hcvParameter = New System.Data.Objects.ObjectParameter("hcv", GetType(String))
        End If
        Dim pvisParameter As System.Data.Objects.ObjectParameter
        If (Not (pvis) Is Nothing) Then
            pvisParameter = New System.Data.Objects.ObjectParameter("pvis", pvis)
        Else
            pvisParameter = New System.Data.Objects.ObjectParameter("pvis", GetType(String))
        End If
        Dim pvismaxParameter As System.Data.Objects.ObjectParameter
        If pvismax.HasValue Then
            pvismaxParameter = New System.Data.Objects.ObjectParameter("pvismax", pvismax)
        Else
            pvismaxParameter = New System.Data.Objects.ObjectParameter("pvismax", GetType(Short))
        End If
        Dim memofarmaParameter As System.Data.Objects.ObjectParameter
        If (Not (memofarma) Is Nothing) Then
            memofarmaParameter = New System.Data.Objects.ObjectParameter("memofarma", memofarma)
        Else
            memofarmaParameter = New System.Data.Objects.ObjectParameter("memofarma", GetType(String))
        End If
        Dim ls675Parameter As System.Data.Objects.ObjectParameter
        If (Not (ls675) Is Nothing) Then
            ls675Parameter = New System.Data.Objects.ObjectParameter("ls675", ls675)
        Else
            ls675Parameter = New System.Data.Objects.ObjectParameter("ls675", GetType(String))
        End If
        Dim domusvianumParameter As System.Data.Objects.ObjectParameter
        If (Not (domusvianum) Is Nothing) Then
            domusvianumParameter = New System.Data.Objects.ObjectParameter("domusvianum", domusvianum)
        Else
            domusvianumParameter = New System.Data.Objects.ObjectParameter("domusvianum", GetType(String))
        End If
        Dim domuscittaParameter As System.Data.Objects.ObjectParameter
        If (Not (domuscitta) Is Nothing) Then
            domuscittaParameter = New System.Data.Objects.ObjectParameter("domuscitta", domuscitta)
        Else
            domuscittaParameter = New System.Data.Objects.ObjectParameter("domuscitta", GetType(String))
        End If
        Dim domuspvParameter As System.Data.Objects.ObjectParameter
        If (Not (domuspv) Is Nothing) Then
            domuspvParameter = New System.Data.Objects.ObjectParameter("domuspv", domuspv)
        Else
            domuspvParameter = New System.Data.Objects.ObjectParameter("domuspv", GetType(String))
        End If
        Dim domuscapParameter As System.Data.Objects.ObjectParameter
        If (Not (domuscap) Is Nothing) Then
            domuscapParameter = New System.Data.Objects.ObjectParameter("domuscap", domuscap)
        Else
            domuscapParameter = New System.Data.Objects.ObjectParameter("domuscap", GetType(String))
        End If
        Dim domusulsParameter As System.Data.Objects.ObjectParameter
        If (Not (domusuls) Is Nothing) Then
            domusulsParameter = New System.Data.Objects.ObjectParameter("domusuls", domusuls)
        Else
            domusulsParameter = New System.Data.Objects.ObjectParameter("domusuls", GetType(String))
        End If
        Dim domusdistrettoParameter As System.Data.Objects.ObjectParameter
        If (Not (domusdistretto) Is Nothing) Then
            domusdistrettoParameter = New System.Data.Objects.ObjectParameter("domusdistretto", domusdistretto)
        Else
            domusdistrettoParameter = New System.Data.Objects.ObjectParameter("domusdistretto", GetType(String))
        End If
        Dim checkinfluenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (checkinfluenza) Is Nothing) Then
            checkinfluenzaParameter = New System.Data.Objects.ObjectParameter("checkinfluenza", checkinfluenza)
        Else
            checkinfluenzaParameter = New System.Data.Objects.ObjectParameter("checkinfluenza", GetType(String))
        End If
        Dim acconsenteretaeParameter As System.Data.Objects.ObjectParameter
        If (Not (acconsenterete) Is Nothing) Then
            acconsenteretaeParameter = New System.Data.Objects.ObjectParameter("acconsenterete", acconsenterete)
        Else
            acconsenteretaeParameter = New System.Data.Objects.ObjectParameter("acconsenterete", GetType(String))
        End If
        Dim pazientetaoParameter As System.Data.Objects.ObjectParameter
        If (Not (pazientetao) Is Nothing) Then
            pazientetaoParameter = New System.Data.Objects.ObjectParameter("pazientetao", pazientetao)
        Else
            pazientetaoParameter = New System.Data.Objects.ObjectParameter("pazientetao", GetType(String))
        End If
        Dim catassssnParameter As System.Data.Objects.ObjectParameter
        If (Not (catassssn) Is Nothing) Then
            catassssnParameter = New System.Data.Objects.ObjectParameter("catassssn", catassssn)
        Else
            catassssnParameter = New System.Data.Objects.ObjectParameter("catassssn", GetType(String))
        End If
        Dim consensoASLParameter As System.Data.Objects.ObjectParameter
        If (Not (consensoASL) Is Nothing) Then
            consensoASLParameter = New System.Data.Objects.ObjectParameter("consensoASL", consensoASL)
        Else
            consensoASLParameter = New System.Data.Objects.ObjectParameter("consensoASL", GetType(String))
        End If
        Dim consensoA89Parameter As System.Data.Objects.ObjectParameter
        If (Not (consensoA89) Is Nothing) Then
            consensoA89Parameter = New System.Data.Objects.ObjectParameter("consensoA89", consensoA89)
        Else
            consensoA89Parameter = New System.Data.Objects.ObjectParameter("consensoA89", GetType(String))
        End If
        Dim fillerParameter As System.Data.Objects.ObjectParameter
        If (Not (filler) Is Nothing) Then
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", filler)
        Else
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", GetType(String))
        End If
        Return MyBase.ExecuteFunction("anagpaz_chiara_upd", p1Parameter, codcliParameter, statusParameter, cognomeParameter, nomeParameter, sessoParameter, datanParameter, luogonParameter, vianumParameter, citaParameter, pvParameter, capParameter, codfisParameter, npiParameter, tel1Parameter, tel2Parameter, smilParameter, stcivParameter, profParameter, titStudParameter, relParameter, cittadParameter, nucleoParameter, gpParameter, ulsParameter, distrettoParameter, codregParameter, datasParameter, codmedParameter, regioneParameter, datarParameter, dataxParameter, causadecessoParameter, luogodecessoParameter, motivoParameter, gruppossParameter, rhParameter, avisParameter, aidoParameter, admoParameter, hbsParameter, hivParameter, havParameter, hcvParameter, pvisParameter, pvismaxParameter, memofarmaParameter, ls675Parameter, domusvianumParameter, domuscittaParameter, domuspvParameter, domuscapParameter, domusulsParameter, domusdistrettoParameter, checkinfluenzaParameter, acconsenteretaeParameter, pazientetaoParameter, catassssnParameter, consensoASLParameter, consensoA89Parameter, fillerParameter)
    End Function
    
    Public Function ioarc07_chiara_upd(ByVal p1 As String, ByVal idassistito As Global.System.Nullable(Of Integer), ByVal cognome As String, ByVal nome As String, ByVal datanascita As String, ByVal sesso As String, ByVal codicefiscale As String, ByVal codicessn As String, ByVal codiceulsassistenza As String, ByVal descrizioneulsassist As String, ByVal codiceulsappartenenz As String, ByVal descrizioneulsappart As String, ByVal codicearchivioconsen As String, ByVal descrizionearchivioc As String, ByVal luogonascita As String, ByVal provincianascita As String, ByVal capnascita As String, ByVal codiceluogonascita As String, ByVal codicestatonasita As String, ByVal indirizzoresidenza As String, ByVal comuneresidenza As String, ByVal capresidenza As String, ByVal provinciaresidenza As String, ByVal codicecomuneresidenz As String, ByVal codicestatoresidenza As String, ByVal indirizzodomicilio As String, ByVal comunedomicilio As String, ByVal capdomicilio As String, ByVal provinciadomicilio As String, ByVal codicecomunedomicili As String, ByVal codicestatodomicilio As String, ByVal email As String, ByVal previssointtelefono As String, ByVal numerotelefono As String, ByVal codicecittadinanza As String, ByVal statocittadinanza As String, ByVal cfmedico As String, ByVal cognomemedico As String, ByVal nomemedico As String, ByVal distrettomedico As String, ByVal datainizioassistenza As String, ByVal datafineassistenza As String, ByVal codiceultimanotifica As String, ByVal dataultimoaggiorname As String, ByVal status As String, ByVal consentiinvioricette As String, ByVal consentiricezioneref As String, ByVal anagraficacriptata As String, ByVal filler As String) As Integer
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Dim idassistitoParameter As System.Data.Objects.ObjectParameter
        If idassistito.HasValue Then
            idassistitoParameter = New System.Data.Objects.ObjectParameter("idassistito", idassistito)
        Else
            idassistitoParameter = New System.Data.Objects.ObjectParameter("idassistito", GetType(Integer))
        End If
        Dim cognomeParameter As System.Data.Objects.ObjectParameter
        If (Not (cognome) Is Nothing) Then
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", cognome)
        Else
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", GetType(String))
        End If
        Dim nomeParameter As System.Data.Objects.ObjectParameter
        If (Not (nome) Is Nothing) Then
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", nome)
        Else
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", GetType(String))
        End If
        Dim datanascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (datanascita) Is Nothing) Then
            datanascitaParameter = New System.Data.Objects.ObjectParameter("datanascita", datanascita)
        Else
            datanascitaParameter = New System.Data.Objects.ObjectParameter("datanascita", GetType(String))
        End If
        Dim sessoParameter As System.Data.Objects.ObjectParameter
        If (Not (sesso) Is Nothing) Then
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", sesso)
        Else
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", GetType(String))
        End If
        Dim codicefiscaleParameter As System.Data.Objects.ObjectParameter
        If (Not (codicefiscale) Is Nothing) Then
            codicefiscaleParameter = New System.Data.Objects.ObjectParameter("codicefiscale", codicefiscale)
        Else
            codicefiscaleParameter = New System.Data.Objects.ObjectParameter("codicefiscale", GetType(String))
        End If
        Dim codicessnParameter As System.Data.Objects.ObjectParameter
        If (Not (codicessn) Is Nothing) Then
            codicessnParameter = New System.Data.Objects.ObjectParameter("codicessn", codicessn)
        Else
            codicessnParameter = New System.Data.Objects.ObjectParameter("codicessn", GetType(String))
        End If
        Dim codiceulsassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceulsassistenza) Is Nothing) Then
            codiceulsassistenzaParameter = New System.Data.Objects.ObjectParameter("codiceulsassistenza", codiceulsassistenza)
        Else
            codiceulsassistenzaParameter = New System.Data.Objects.ObjectParameter("codiceulsassistenza", GetType(String))
        End If
        Dim descrizioneulsassistParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizioneulsassist) Is Nothing) Then
            descrizioneulsassistParameter = New System.Data.Objects.ObjectParameter("descrizioneulsassist", descrizioneulsassist)
        Else
            descrizioneulsassistParameter = New System.Data.Objects.ObjectParameter("descrizioneulsassist", GetType(String))
        End If
        Dim codiceulsappartenenzParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceulsappartenenz) Is Nothing) Then
            codiceulsappartenenzParameter = New System.Data.Objects.ObjectParameter("codiceulsappartenenz", codiceulsappartenenz)
        Else
            codiceulsappartenenzParameter = New System.Data.Objects.ObjectParameter("codiceulsappartenenz", GetType(String))
        End If
        Dim descrizioneulsappartParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizioneulsappart) Is Nothing) Then
            descrizioneulsappartParameter = New System.Data.Objects.ObjectParameter("descrizioneulsappart", descrizioneulsappart)
        Else
            descrizioneulsappartParameter = New System.Data.Objects.ObjectParameter("descrizioneulsappart", GetType(String))
        End If
        Dim codicearchivioconsenParameter As System.Data.Objects.ObjectParameter
        If (Not (codicearchivioconsen) Is Nothing) Then
            codicearchivioconsenParameter = New System.Data.Objects.ObjectParameter("codicearchivioconsen", codicearchivioconsen)
        Else
            codicearchivioconsenParameter = New System.Data.Objects.ObjectParameter("codicearchivioconsen", GetType(String))
        End If
        Dim descrizionearchiviocParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizionearchivioc) Is Nothing) Then
            descrizionearchiviocParameter = New System.Data.Objects.ObjectParameter("descrizionearchivioc", descrizionearchivioc)
        Else
            descrizionearchiviocParameter = New System.Data.Objects.ObjectParameter("descrizionearchivioc", GetType(String))
        End If
        Dim luogonascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (luogonascita) Is Nothing) Then
            luogonascitaParameter = New System.Data.Objects.ObjectParameter("luogonascita", luogonascita)
        Else
            luogonascitaParameter = New System.Data.Objects.ObjectParameter("luogonascita", GetType(String))
        End If
        Dim provincianascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (provincianascita) Is Nothing) Then
            provincianascitaParameter = New System.Data.Objects.ObjectParameter("provincianascita", provincianascita)
        Else
            provincianascitaParameter = New System.Data.Objects.ObjectParameter("provincianascita", GetType(String))
        End If
        Dim capnascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (capnascita) Is Nothing) Then
            capnascitaParameter = New System.Data.Objects.ObjectParameter("capnascita", capnascita)
        Else
            capnascitaParameter = New System.Data.Objects.ObjectParameter("capnascita", GetType(String))
        End If
        Dim codiceluogonascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceluogonascita) Is Nothing) Then
            codiceluogonascitaParameter = New System.Data.Objects.ObjectParameter("codiceluogonascita", codiceluogonascita)
        Else
            codiceluogonascitaParameter = New System.Data.Objects.ObjectParameter("codiceluogonascita", GetType(String))
        End If
        Dim codicestatonasitaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatonasita) Is Nothing) Then
            codicestatonasitaParameter = New System.Data.Objects.ObjectParameter("codicestatonasita", codicestatonasita)
        Else
            codicestatonasitaParameter = New System.Data.Objects.ObjectParameter("codicestatonasita", GetType(String))
        End If
        Dim indirizzoresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (indirizzoresidenza) Is Nothing) Then
            indirizzoresidenzaParameter = New System.Data.Objects.ObjectParameter("indirizzoresidenza", indirizzoresidenza)
        Else
            indirizzoresidenzaParameter = New System.Data.Objects.ObjectParameter("indirizzoresidenza", GetType(String))
        End If
        Dim comuneresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (comuneresidenza) Is Nothing) Then
            comuneresidenzaParameter = New System.Data.Objects.ObjectParameter("comuneresidenza", comuneresidenza)
        Else
            comuneresidenzaParameter = New System.Data.Objects.ObjectParameter("comuneresidenza", GetType(String))
        End If
        Dim capresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (capresidenza) Is Nothing) Then
            capresidenzaParameter = New System.Data.Objects.ObjectParameter("capresidenza", capresidenza)
        Else
            capresidenzaParameter = New System.Data.Objects.ObjectParameter("capresidenza", GetType(String))
        End If
        Dim provinciaresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (provinciaresidenza) Is Nothing) Then
            provinciaresidenzaParameter = New System.Data.Objects.ObjectParameter("provinciaresidenza", provinciaresidenza)
        Else
            provinciaresidenzaParameter = New System.Data.Objects.ObjectParameter("provinciaresidenza", GetType(String))
        End If
        Dim codicecomuneresidenzParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecomuneresidenz) Is Nothing) Then
            codicecomuneresidenzParameter = New System.Data.Objects.ObjectParameter("codicecomuneresidenz", codicecomuneresidenz)
        Else
            codicecomuneresidenzParameter = New System.Data.Objects.ObjectParameter("codicecomuneresidenz", GetType(String))
        End If
        Dim codicestatoresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatoresidenza) Is Nothing) Then
            codicestatoresidenzaParameter = New System.Data.Objects.ObjectParameter("codicestatoresidenza", codicestatoresidenza)
        Else
            codicestatoresidenzaParameter = New System.Data.Objects.ObjectParameter("codicestatoresidenza", GetType(String))
        End If
        Dim indirizzodomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (indirizzodomicilio) Is Nothing) Then
            indirizzodomicilioParameter = New System.Data.Objects.ObjectParameter("indirizzodomicilio", indirizzodomicilio)
        Else
            indirizzodomicilioParameter = New System.Data.Objects.ObjectParameter("indirizzodomicilio", GetType(String))
        End If
        Dim comunedomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (comunedomicilio) Is Nothing) Then
            comunedomicilioParameter = New System.Data.Objects.ObjectParameter("comunedomicilio", comunedomicilio)
        Else
            comunedomicilioParameter = New System.Data.Objects.ObjectParameter("comunedomicilio", GetType(String))
        End If
        Dim capdomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (capdomicilio) Is Nothing) Then
            capdomicilioParameter = New System.Data.Objects.ObjectParameter("capdomicilio", capdomicilio)
        Else
            capdomicilioParameter = New System.Data.Objects.ObjectParameter("capdomicilio", GetType(String))
        End If
        Dim provinciadomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (provinciadomicilio) Is Nothing) Then
            provinciadomicilioParameter = New System.Data.Objects.ObjectParameter("provinciadomicilio", provinciadomicilio)
        Else
            provinciadomicilioParameter = New System.Data.Objects.ObjectParameter("provinciadomicilio", GetType(String))
        End If
        Dim codicecomunedomiciliParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecomunedomicili) Is Nothing) Then
            codicecomunedomiciliParameter = New System.Data.Objects.ObjectParameter("codicecomunedomicili", codicecomunedomicili)
        Else
            codicecomunedomiciliParameter = New System.Data.Objects.ObjectParameter("codicecomunedomicili", GetType(String))
        End If
        Dim codicestatodomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatodomicilio) Is Nothing) Then
            codicestatodomicilioParameter = New System.Data.Objects.ObjectParameter("codicestatodomicilio", codicestatodomicilio)
        Else
            codicestatodomicilioParameter = New System.Data.Objects.ObjectParameter("codicestatodomicilio", GetType(String))
        End If
        Dim emailParameter As System.Data.Objects.ObjectParameter
        If (Not (email) Is Nothing) Then
            emailParameter = New System.Data.Objects.ObjectParameter("email", email)
        Else
            emailParameter = New System.Data.Objects.ObjectParameter("email", GetType(String))
        End If
        Dim previssointtelefonoParameter As System.Data.Objects.ObjectParameter
        If (Not (previssointtelefono) Is Nothing) Then
            previssointtelefonoParameter = New System.Data.Objects.ObjectParameter("previssointtelefono", previssointtelefono)
        Else
            previssointtelefonoParameter = New System.Data.Objects.ObjectParameter("previssointtelefono", GetType(String))
        End If
        Dim numerotelefonoParameter As System.Data.Objects.ObjectParameter
        If (Not (numerotelefono) Is Nothing) Then
            numerotelefonoParameter = New System.Data.Objects.ObjectParameter("numerotelefono", numerotelefono)
        Else
            numerotelefonoParameter = New System.Data.Objects.ObjectParameter("numerotelefono", GetType(String))
        End If
        Dim codicecittadinanzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecittadinanza) Is Nothing) Then
            codicecittadinanzaParameter = New System.Data.Objects.ObjectParameter("codicecittadinanza", codicecittadinanza)
        Else
            codicecittadinanzaParameter = New System.Data.Objects.ObjectParameter("codicecittadinanza", GetType(String))
        End If
        Dim statocittadinanzaParameter As System.Data.Objects.ObjectParameter
        If (Not (statocittadinanza) Is Nothing) Then
            statocittadinanzaParameter = New System.Data.Objects.ObjectParameter("statocittadinanza", statocittadinanza)
        Else
            statocittadinanzaParameter = New System.Data.Objects.ObjectParameter("statocittadinanza", GetType(String))
        End If
        Dim cfmedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (cfmedico) Is Nothing) Then
            cfmedicoParameter = New System.Data.Objects.ObjectParameter("cfmedico", cfmedico)
        Else
            cfmedicoParameter = New System.Data.Objects.ObjectParameter("cfmedico", GetType(String))
        End If
        Dim cognomemedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (cognomemedico) Is Nothing) Then
            cognomemedicoParameter = New System.Data.Objects.ObjectParameter("cognomemedico", cognomemedico)
        Else
            cognomemedicoParameter = New System.Data.Objects.ObjectParameter("cognomemedico", GetType(String))
        End If
        Dim nomemedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (nomemedico) Is Nothing) Then
            nomemedicoParameter = New System.Data.Objects.ObjectParameter("nomemedico", nomemedico)
        Else
            nomemedicoParameter = New System.Data.Objects.ObjectParameter("nomemedico", GetType(String))
        End If
        Dim distrettomedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (distrettomedico) Is Nothing) Then
            distrettomedicoParameter = New System.Data.Objects.ObjectParameter("distrettomedico", distrettomedico)
        Else
            distrettomedicoParameter = New System.Data.Objects.ObjectParameter("distrettomedico", GetType(String))
        End If
        Dim datainizioassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (datainizioassistenza) Is Nothing) Then
            datainizioassistenzaParameter = New System.Data.Objects.ObjectParameter("datainizioassistenza", datainizioassistenza)
        Else
            datainizioassistenzaParameter = New System.Data.Objects.ObjectParameter("datainizioassistenza", GetType(String))
        End If
        Dim datafineassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (datafineassistenza) Is Nothing) Then
            datafineassistenzaParameter = New System.Data.Objects.ObjectParameter("datafineassistenza", datafineassistenza)
        Else
            datafineassistenzaParameter = New System.Data.Objects.ObjectParameter("datafineassistenza", GetType(String))
        End If
        Dim codiceultimanotificaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceultimanotifica) Is Nothing) Then
            codiceultimanotificaParameter = New System.Data.Objects.ObjectParameter("codiceultimanotifica", codiceultimanotifica)
        Else
            codiceultimanotificaParameter = New System.Data.Objects.ObjectParameter("codiceultimanotifica", GetType(String))
        End If
        Dim dataultimoaggiornameParameter As System.Data.Objects.ObjectParameter
        If (Not (dataultimoaggiorname) Is Nothing) Then
            dataultimoaggiornameParameter = New System.Data.Objects.ObjectParameter("dataultimoaggiorname", dataultimoaggiorname)
        Else
            dataultimoaggiornameParameter = New System.Data.Objects.ObjectParameter("dataultimoaggiorname", GetType(String))
        End If
        Dim statusParameter As System.Data.Objects.ObjectParameter
        If (Not (status) Is Nothing) Then
            statusParameter = New System.Data.Objects.ObjectParameter("status", status)
        Else
            statusParameter = New System.Data.Objects.ObjectParameter("status", GetType(String))
        End If
        Dim consentiinvioricetteParameter As System.Data.Objects.ObjectParameter
        If (Not (consentiinvioricette) Is Nothing) Then
            consentiinvioricetteParameter = New System.Data.Objects.ObjectParameter("consentiinvioricette", consentiinvioricette)
        Else
            consentiinvioricetteParameter = New System.Data.Objects.ObjectParameter("consentiinvioricette", GetType(String))
        End If
        Dim consentiricezionerefParameter As System.Data.Objects.ObjectParameter
        If (Not (consentiricezioneref) Is Nothing) Then
            consentiricezionerefParameter = New System.Data.Objects.ObjectParameter("consentiricezioneref", consentiricezioneref)
        Else
            consentiricezionerefParameter = New System.Data.Objects.ObjectParameter("consentiricezioneref", GetType(String))
        End If
        Dim anagraficacriptataParameter As System.Data.Objects.ObjectParameter
        If (Not (anagraficacriptata) Is Nothing) Then
            anagraficacriptataParameter = New System.Data.Objects.ObjectParameter("anagraficacriptata", anagraficacriptata)
        Else
            anagraficacriptataParameter = New System.Data.Objects.ObjectParameter("anagraficacriptata", GetType(String))
        End If
        Dim fillerParameter As System.Data.Objects.ObjectParameter
        If (Not (filler) Is Nothing) Then
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", filler)
        Else
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", GetType(String))
        End If
        Return MyBase.ExecuteFunction("ioarc07_chiara_upd", p1Parameter, idassistitoParameter, cognomeParameter, nomeParameter, datanascitaParameter, sessoParameter, codicefiscaleParameter, codicessnParameter, codiceulsassistenzaParameter, descrizioneulsassistParameter, codiceulsappartenenzParameter, descrizioneulsappartParameter, codicearchivioconsenParameter, descrizionearchiviocParameter, luogonascitaParameter, provincianascitaParameter, capnascitaParameter, codiceluogonascitaParameter, codicestatonasitaParameter, indirizzoresidenzaParameter, comuneresidenzaParameter, capresidenzaParameter, provinciaresidenzaParameter, codicecomuneresidenzParameter, codicestatoresidenzaParameter, indirizzodomicilioParameter, comunedomicilioParameter, capdomicilioParameter, provinciadomicilioParameter, codicecomunedomiciliParameter, codicestatodomicilioParameter, emailParameter, previssointtelefonoParameter, numerotelefonoParameter, codicecittadinanzaParameter, statocittadinanzaParameter, cfmedicoParameter, cognomemedicoParameter, nomemedicoParameter, distrettomedicoParameter, datainizioassistenzaParameter, datafineassistenzaParameter, codiceultimanotificaParameter, dataultimoaggiornameParameter, statusParameter, consentiinvioricetteParameter, consentiricezionerefParameter, anagraficacriptataParameter, fillerParameter)
    End Function
    
    Public Function ioarc07_chiara_ins(ByVal p1 As String, ByVal idassistito As Global.System.Nullable(Of Integer), ByVal cognome As String, ByVal nome As String, ByVal datanascita As String, ByVal sesso As String, ByVal codicefiscale As String, ByVal codicessn As String, ByVal codiceulsassistenza As String, ByVal descrizioneulsassist As String, ByVal codiceulsappartenenz As String, ByVal descrizioneulsappart As String, ByVal codicearchivioconsen As String, ByVal descrizionearchivioc As String, ByVal luogonascita As String, ByVal provincianascita As String, ByVal capnascita As String, ByVal codiceluogonascita As String, ByVal codicestatonasita As String, ByVal indirizzoresidenza As String, ByVal comuneresidenza As String, ByVal capresidenza As String, ByVal provinciaresidenza As String, ByVal codicecomuneresidenz As String, ByVal codicestatoresidenza As String, ByVal indirizzodomicilio As String, ByVal comunedomicilio As String, ByVal capdomicilio As String, ByVal provinciadomicilio As String, ByVal codicecomunedomicili As String, ByVal codicestatodomicilio As String, ByVal email As String, ByVal previssointtelefono As String, ByVal numerotelefono As String, ByVal codicecittadinanza As String, ByVal statocittadinanza As String, ByVal cfmedico As String, ByVal cognomemedico As String, ByVal nomemedico As String, ByVal distrettomedico As String, ByVal datainizioassistenza As String, ByVal datafineassistenza As String, ByVal codiceultimanotifica As String, ByVal dataultimoaggiorname As String, ByVal status As String, ByVal consentiinvioricette As String, ByVal consentiricezioneref As String, ByVal anagraficacriptata As String, ByVal filler As String) As Integer
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Dim idassistitoParameter As System.Data.Objects.ObjectParameter
        If idassistito.HasValue Then
            idassistitoParameter = New System.Data.Objects.ObjectParameter("idassistito", idassistito)
        Else
            idassistitoParameter = New System.Data.Objects.ObjectParameter("idassistito", GetType(Integer))
        End If
        Dim cognomeParameter As System.Data.Objects.ObjectParameter
        If (Not (cognome) Is Nothing) Then
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", cognome)
        Else
            cognomeParameter = New System.Data.Objects.ObjectParameter("cognome", GetType(String))
        End If
        Dim nomeParameter As System.Data.Objects.ObjectParameter
        If (Not (nome) Is Nothing) Then
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", nome)
        Else
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", GetType(String))
        End If
        Dim datanascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (datanascita) Is Nothing) Then
            datanascitaParameter = New System.Data.Objects.ObjectParameter("datanascita", datanascita)
        Else
            datanascitaParameter = New System.Data.Objects.ObjectParameter("datanascita", GetType(String))
        End If
        Dim sessoParameter As System.Data.Objects.ObjectParameter
        If (Not (sesso) Is Nothing) Then
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", sesso)
        Else
            sessoParameter = New System.Data.Objects.ObjectParameter("sesso", GetType(String))
        End If
        Dim codicefiscaleParameter As System.Data.Objects.ObjectParameter
        If (Not (codicefiscale) Is Nothing) Then
            codicefiscaleParameter = New System.Data.Objects.ObjectParameter("codicefiscale", codicefiscale)
        Else
            codicefiscaleParameter = New System.Data.Objects.ObjectParameter("codicefiscale", GetType(String))
        End If
        Dim codicessnParameter As System.Data.Objects.ObjectParameter
        If (Not (codicessn) Is Nothing) Then
            codicessnParameter = New System.Data.Objects.ObjectParameter("codicessn", codicessn)
        Else
            codicessnParameter = New System.Data.Objects.ObjectParameter("codicessn", GetType(String))
        End If
        Dim codiceulsassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceulsassistenza) Is Nothing) Then
            codiceulsassistenzaParameter = New System.Data.Objects.ObjectParameter("codiceulsassistenza", codiceulsassistenza)
        Else
            codiceulsassistenzaParameter = New System.Data.Objects.ObjectParameter("codiceulsassistenza", GetType(String))
        End If
        Dim descrizioneulsassistParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizioneulsassist) Is Nothing) Then
            descrizioneulsassistParameter = New System.Data.Objects.ObjectParameter("descrizioneulsassist", descrizioneulsassist)
        Else
            descrizioneulsassistParameter = New System.Data.Objects.ObjectParameter("descrizioneulsassist", GetType(String))
        End If
        Dim codiceulsappartenenzParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceulsappartenenz) Is Nothing) Then
            codiceulsappartenenzParameter = New System.Data.Objects.ObjectParameter("codiceulsappartenenz", codiceulsappartenenz)
        Else
            codiceulsappartenenzParameter = New System.Data.Objects.ObjectParameter("codiceulsappartenenz", GetType(String))
        End If
        Dim descrizioneulsappartParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizioneulsappart) Is Nothing) Then
            descrizioneulsappartParameter = New System.Data.Objects.ObjectParameter("descrizioneulsappart", descrizioneulsappart)
        Else
            descrizioneulsappartParameter = New System.Data.Objects.ObjectParameter("descrizioneulsappart", GetType(String))
        End If
        Dim codicearchivioconsenParameter As System.Data.Objects.ObjectParameter
        If (Not (codicearchivioconsen) Is Nothing) Then
            codicearchivioconsenParameter = New System.Data.Objects.ObjectParameter("codicearchivioconsen", codicearchivioconsen)
        Else
            codicearchivioconsenParameter = New System.Data.Objects.ObjectParameter("codicearchivioconsen", GetType(String))
        End If
        Dim descrizionearchiviocParameter As System.Data.Objects.ObjectParameter
        If (Not (descrizionearchivioc) Is Nothing) Then
            descrizionearchiviocParameter = New System.Data.Objects.ObjectParameter("descrizionearchivioc", descrizionearchivioc)
        Else
            descrizionearchiviocParameter = New System.Data.Objects.ObjectParameter("descrizionearchivioc", GetType(String))
        End If
        Dim luogonascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (luogonascita) Is Nothing) Then
            luogonascitaParameter = New System.Data.Objects.ObjectParameter("luogonascita", luogonascita)
        Else
            luogonascitaParameter = New System.Data.Objects.ObjectParameter("luogonascita", GetType(String))
        End If
        Dim provincianascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (provincianascita) Is Nothing) Then
            provincianascitaParameter = New System.Data.Objects.ObjectParameter("provincianascita", provincianascita)
        Else
            provincianascitaParameter = New System.Data.Objects.ObjectParameter("provincianascita", GetType(String))
        End If
        Dim capnascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (capnascita) Is Nothing) Then
            capnascitaParameter = New System.Data.Objects.ObjectParameter("capnascita", capnascita)
        Else
            capnascitaParameter = New System.Data.Objects.ObjectParameter("capnascita", GetType(String))
        End If
        Dim codiceluogonascitaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceluogonascita) Is Nothing) Then
            codiceluogonascitaParameter = New System.Data.Objects.ObjectParameter("codiceluogonascita", codiceluogonascita)
        Else
            codiceluogonascitaParameter = New System.Data.Objects.ObjectParameter("codiceluogonascita", GetType(String))
        End If
        Dim codicestatonasitaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatonasita) Is Nothing) Then
            codicestatonasitaParameter = New System.Data.Objects.ObjectParameter("codicestatonasita", codicestatonasita)
        Else
            codicestatonasitaParameter = New System.Data.Objects.ObjectParameter("codicestatonasita", GetType(String))
        End If
        Dim indirizzoresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (indirizzoresidenza) Is Nothing) Then
            indirizzoresidenzaParameter = New System.Data.Objects.ObjectParameter("indirizzoresidenza", indirizzoresidenza)
        Else
            indirizzoresidenzaParameter = New System.Data.Objects.ObjectParameter("indirizzoresidenza", GetType(String))
        End If
        Dim comuneresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (comuneresidenza) Is Nothing) Then
            comuneresidenzaParameter = New System.Data.Objects.ObjectParameter("comuneresidenza", comuneresidenza)
        Else
            comuneresidenzaParameter = New System.Data.Objects.ObjectParameter("comuneresidenza", GetType(String))
        End If
        Dim capresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (capresidenza) Is Nothing) Then
            capresidenzaParameter = New System.Data.Objects.ObjectParameter("capresidenza", capresidenza)
        Else
            capresidenzaParameter = New System.Data.Objects.ObjectParameter("capresidenza", GetType(String))
        End If
        Dim provinciaresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (provinciaresidenza) Is Nothing) Then
            provinciaresidenzaParameter = New System.Data.Objects.ObjectParameter("provinciaresidenza", provinciaresidenza)
        Else
            provinciaresidenzaParameter = New System.Data.Objects.ObjectParameter("provinciaresidenza", GetType(String))
        End If
        Dim codicecomuneresidenzParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecomuneresidenz) Is Nothing) Then
            codicecomuneresidenzParameter = New System.Data.Objects.ObjectParameter("codicecomuneresidenz", codicecomuneresidenz)
        Else
            codicecomuneresidenzParameter = New System.Data.Objects.ObjectParameter("codicecomuneresidenz", GetType(String))
        End If
        Dim codicestatoresidenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatoresidenza) Is Nothing) Then
            codicestatoresidenzaParameter = New System.Data.Objects.ObjectParameter("codicestatoresidenza", codicestatoresidenza)
        Else
            codicestatoresidenzaParameter = New System.Data.Objects.ObjectParameter("codicestatoresidenza", GetType(String))
        End If
        Dim indirizzodomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (indirizzodomicilio) Is Nothing) Then
            indirizzodomicilioParameter = New System.Data.Objects.ObjectParameter("indirizzodomicilio", indirizzodomicilio)
        Else
            indirizzodomicilioParameter = New System.Data.Objects.ObjectParameter("indirizzodomicilio", GetType(String))
        End If
        Dim comunedomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (comunedomicilio) Is Nothing) Then
            comunedomicilioParameter = New System.Data.Objects.ObjectParameter("comunedomicilio", comunedomicilio)
        Else
            comunedomicilioParameter = New System.Data.Objects.ObjectParameter("comunedomicilio", GetType(String))
        End If
        Dim capdomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (capdomicilio) Is Nothing) Then
            capdomicilioParameter = New System.Data.Objects.ObjectParameter("capdomicilio", capdomicilio)
        Else
            capdomicilioParameter = New System.Data.Objects.ObjectParameter("capdomicilio", GetType(String))
        End If
        Dim provinciadomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (provinciadomicilio) Is Nothing) Then
            provinciadomicilioParameter = New System.Data.Objects.ObjectParameter("provinciadomicilio", provinciadomicilio)
        Else
            provinciadomicilioParameter = New System.Data.Objects.ObjectParameter("provinciadomicilio", GetType(String))
        End If
        Dim codicecomunedomiciliParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecomunedomicili) Is Nothing) Then
            codicecomunedomiciliParameter = New System.Data.Objects.ObjectParameter("codicecomunedomicili", codicecomunedomicili)
        Else
            codicecomunedomiciliParameter = New System.Data.Objects.ObjectParameter("codicecomunedomicili", GetType(String))
        End If
        Dim codicestatodomicilioParameter As System.Data.Objects.ObjectParameter
        If (Not (codicestatodomicilio) Is Nothing) Then
            codicestatodomicilioParameter = New System.Data.Objects.ObjectParameter("codicestatodomicilio", codicestatodomicilio)
        Else
            codicestatodomicilioParameter = New System.Data.Objects.ObjectParameter("codicestatodomicilio", GetType(String))
        End If
        Dim emailParameter As System.Data.Objects.ObjectParameter
        If (Not (email) Is Nothing) Then
            emailParameter = New System.Data.Objects.ObjectParameter("email", email)
        Else
            emailParameter = New System.Data.Objects.ObjectParameter("email", GetType(String))
        End If
        Dim previssointtelefonoParameter As System.Data.Objects.ObjectParameter
        If (Not (previssointtelefono) Is Nothing) Then
            previssointtelefonoParameter = New System.Data.Objects.ObjectParameter("previssointtelefono", previssointtelefono)
        Else
            previssointtelefonoParameter = New System.Data.Objects.ObjectParameter("previssointtelefono", GetType(String))
        End If
        Dim numerotelefonoParameter As System.Data.Objects.ObjectParameter
        If (Not (numerotelefono) Is Nothing) Then
            numerotelefonoParameter = New System.Data.Objects.ObjectParameter("numerotelefono", numerotelefono)
        Else
            numerotelefonoParameter = New System.Data.Objects.ObjectParameter("numerotelefono", GetType(String))
        End If
        Dim codicecittadinanzaParameter As System.Data.Objects.ObjectParameter
        If (Not (codicecittadinanza) Is Nothing) Then
            codicecittadinanzaParameter = New System.Data.Objects.ObjectParameter("codicecittadinanza", codicecittadinanza)
        Else
            codicecittadinanzaParameter = New System.Data.Objects.ObjectParameter("codicecittadinanza", GetType(String))
        End If
        Dim statocittadinanzaParameter As System.Data.Objects.ObjectParameter
        If (Not (statocittadinanza) Is Nothing) Then
            statocittadinanzaParameter = New System.Data.Objects.ObjectParameter("statocittadinanza", statocittadinanza)
        Else
            statocittadinanzaParameter = New System.Data.Objects.ObjectParameter("statocittadinanza", GetType(String))
        End If
        Dim cfmedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (cfmedico) Is Nothing) Then
            cfmedicoParameter = New System.Data.Objects.ObjectParameter("cfmedico", cfmedico)
        Else
            cfmedicoParameter = New System.Data.Objects.ObjectParameter("cfmedico", GetType(String))
        End If
        Dim cognomemedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (cognomemedico) Is Nothing) Then
            cognomemedicoParameter = New System.Data.Objects.ObjectParameter("cognomemedico", cognomemedico)
        Else
            cognomemedicoParameter = New System.Data.Objects.ObjectParameter("cognomemedico", GetType(String))
        End If
        Dim nomemedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (nomemedico) Is Nothing) Then
            nomemedicoParameter = New System.Data.Objects.ObjectParameter("nomemedico", nomemedico)
        Else
            nomemedicoParameter = New System.Data.Objects.ObjectParameter("nomemedico", GetType(String))
        End If
        Dim distrettomedicoParameter As System.Data.Objects.ObjectParameter
        If (Not (distrettomedico) Is Nothing) Then
            distrettomedicoParameter = New System.Data.Objects.ObjectParameter("distrettomedico", distrettomedico)
        Else
            distrettomedicoParameter = New System.Data.Objects.ObjectParameter("distrettomedico", GetType(String))
        End If
        Dim datainizioassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (datainizioassistenza) Is Nothing) Then
            datainizioassistenzaParameter = New System.Data.Objects.ObjectParameter("datainizioassistenza", datainizioassistenza)
        Else
            datainizioassistenzaParameter = New System.Data.Objects.ObjectParameter("datainizioassistenza", GetType(String))
        End If
        Dim datafineassistenzaParameter As System.Data.Objects.ObjectParameter
        If (Not (datafineassistenza) Is Nothing) Then
            datafineassistenzaParameter = New System.Data.Objects.ObjectParameter("datafineassistenza", datafineassistenza)
        Else
            datafineassistenzaParameter = New System.Data.Objects.ObjectParameter("datafineassistenza", GetType(String))
        End If
        Dim codiceultimanotificaParameter As System.Data.Objects.ObjectParameter
        If (Not (codiceultimanotifica) Is Nothing) Then
            codiceultimanotificaParameter = New System.Data.Objects.ObjectParameter("codiceultimanotifica", codiceultimanotifica)
        Else
            codiceultimanotificaParameter = New System.Data.Objects.ObjectParameter("codiceultimanotifica", GetType(String))
        End If
        Dim dataultimoaggiornameParameter As System.Data.Objects.ObjectParameter
        If (Not (dataultimoaggiorname) Is Nothing) Then
            dataultimoaggiornameParameter = New System.Data.Objects.ObjectParameter("dataultimoaggiorname", dataultimoaggiorname)
        Else
            dataultimoaggiornameParameter = New System.Data.Objects.ObjectParameter("dataultimoaggiorname", GetType(String))
        End If
        Dim statusParameter As System.Data.Objects.ObjectParameter
        If (Not (status) Is Nothing) Then
            statusParameter = New System.Data.Objects.ObjectParameter("status", status)
        Else
            statusParameter = New System.Data.Objects.ObjectParameter("status", GetType(String))
        End If
        Dim consentiinvioricetteParameter As System.Data.Objects.ObjectParameter
        If (Not (consentiinvioricette) Is Nothing) Then
            consentiinvioricetteParameter = New System.Data.Objects.ObjectParameter("consentiinvioricette", consentiinvioricette)
        Else
            consentiinvioricetteParameter = New System.Data.Objects.ObjectParameter("consentiinvioricette", GetType(String))
        End If
        Dim consentiricezionerefParameter As System.Data.Objects.ObjectParameter
        If (Not (consentiricezioneref) Is Nothing) Then
            consentiricezionerefParameter = New System.Data.Objects.ObjectParameter("consentiricezioneref", consentiricezioneref)
        Else
            consentiricezionerefParameter = New System.Data.Objects.ObjectParameter("consentiricezioneref", GetType(String))
        End If
        Dim anagraficacriptataParameter As System.Data.Objects.ObjectParameter
        If (Not (anagraficacriptata) Is Nothing) Then
            anagraficacriptataParameter = New System.Data.Objects.ObjectParameter("anagraficacriptata", anagraficacriptata)
        Else
            anagraficacriptataParameter = New System.Data.Objects.ObjectParameter("anagraficacriptata", GetType(String))
        End If
        Dim fillerParameter As System.Data.Objects.ObjectParameter
        If (Not (filler) Is Nothing) Then
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", filler)
        Else
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", GetType(String))
        End If
        Return MyBase.ExecuteFunction("ioarc07_chiara_ins", p1Parameter, idassistitoParameter, cognomeParameter, nomeParameter, datanascitaParameter, sessoParameter, codicefiscaleParameter, codicessnParameter, codiceulsassistenzaParameter, descrizioneulsassistParameter, codiceulsappartenenzParameter, descrizioneulsappartParameter, codicearchivioconsenParameter, descrizionearchiviocParameter, luogonascitaParameter, provincianascitaParameter, capnascitaParameter, codiceluogonascitaParameter, codicestatonasitaParameter, indirizzoresidenzaParameter, comuneresidenzaParameter, capresidenzaParameter, provinciaresidenzaParameter, codicecomuneresidenzParameter, codicestatoresidenzaParameter, indirizzodomicilioParameter, comunedomicilioParameter, capdomicilioParameter, provinciadomicilioParameter, codicecomunedomiciliParameter, codicestatodomicilioParameter, emailParameter, previssointtelefonoParameter, numerotelefonoParameter, codicecittadinanzaParameter, statocittadinanzaParameter, cfmedicoParameter, cognomemedicoParameter, nomemedicoParameter, distrettomedicoParameter, datainizioassistenzaParameter, datafineassistenzaParameter, codiceultimanotificaParameter, dataultimoaggiornameParameter, statusParameter, consentiinvioricetteParameter, consentiricezionerefParameter, anagraficacriptataParameter, fillerParameter)
    End Function
    
    Public Function GarrinixIni_chiara(ByVal p1 As String) As System.Data.Objects.ObjectResult(Of GarrinixIni)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of GarrinixIni)("GarrinixIni_chiara", p1Parameter)
    End Function
    
    Public Function GarrinixIni_chiara(ByVal p1 As String, ByVal mergeOption As System.Data.Objects.MergeOption) As System.Data.Objects.ObjectResult(Of GarrinixIni)
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Return MyBase.ExecuteFunction(Of GarrinixIni)("GarrinixIni_chiara", mergeOption, p1Parameter)
    End Function
    
    Public Function GarrinixIni_chiara_upd(ByVal p1 As String, ByVal key As Global.System.Nullable(Of Short), ByVal nome As String, ByVal albo As String, ByVal tckGravRA As String, ByVal buco As String, ByVal intestazione As String, ByVal via As String, ByVal citta As String, ByVal cap As String, ByVal pv As String, ByVal codifis As String, ByVal pi As String, ByVal via1 As String, ByVal citta1 As String, ByVal cap1 As String, ByVal pv1 As String, ByVal tel1 As String, ByVal via2 As String, ByVal citta2 As String, ByVal cap2 As String, ByVal pv2 As String, ByVal tel2 As String, ByVal via3 As String, ByVal citta3 As String, ByVal cap3 As String, ByVal pv3 As String, ByVal tel3 As String, ByVal maxnumeslab As Global.System.Nullable(Of Short), ByVal maxnumAccDia As Global.System.Nullable(Of Short), ByVal maxNumSpeFarm As Global.System.Nullable(Of Short), ByVal maxNumAntibiotici As Global.System.Nullable(Of Short), ByVal maxNUmVSpec As Global.System.Nullable(Of Short), ByVal sfondo As String, ByVal fasciaC As String, ByVal ricetta As String, ByVal richiedeDia As String, ByVal printDia As String, ByVal regioneULSS As String, ByVal provULSS As String, ByVal nULSS As String, ByVal posologia As String, ByVal maxFarmPat As String, ByVal eta1 As String, ByVal eta2 As String, ByVal stampante As String, ByVal dataAgg As Global.System.Nullable(Of Integer), ByVal dataAggFarm As Global.System.Nullable(Of Integer), ByVal tabellaFarmaci As String, ByVal maxNumSedute As Global.System.Nullable(Of Integer), ByVal release As String, ByVal sN As String, ByVal passwd_amm As String, ByVal stampacodfis As String, ByVal gestioneAssociata As String, ByVal gestioneTicket As String, ByVal codReg As String, ByVal buff_ut As String, ByVal passwd_ut As String, ByVal dir1 As String, ByVal flags As String, ByVal h As Global.System.Nullable(Of Short), ByVal w As Global.System.Nullable(Of Short), ByVal ma As String, ByVal mb As String, ByVal ms As String, ByVal md As String, ByVal font As String, ByVal dim1 As String, ByVal attrib1 As String, ByVal dim2 As String, ByVal attrib2 As String, ByVal dim3 As String, ByVal attrib3 As String, ByVal nomestampante As String, ByVal finestraInizio As String, ByVal biffaRA As String, ByVal classeFinRicetta As String, ByVal usaFormalismi As String, ByVal nonBiffare As String, ByVal franchigia As Global.System.Nullable(Of Integer), ByVal filler As String) As Integer
        Dim p1Parameter As System.Data.Objects.ObjectParameter
        If (Not (p1) Is Nothing) Then
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", p1)
        Else
            p1Parameter = New System.Data.Objects.ObjectParameter("p1", GetType(String))
        End If
        Dim keyParameter As System.Data.Objects.ObjectParameter
        If key.HasValue Then
            keyParameter = New System.Data.Objects.ObjectParameter("key", key)
        Else
            keyParameter = New System.Data.Objects.ObjectParameter("key", GetType(Short))
        End If
        Dim nomeParameter As System.Data.Objects.ObjectParameter
        If (Not (nome) Is Nothing) Then
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", nome)
        Else
            nomeParameter = New System.Data.Objects.ObjectParameter("nome", GetType(String))
        End If
        Dim alboParameter As System.Data.Objects.ObjectParameter
        If (Not (albo) Is Nothing) Then
            alboParameter = New System.Data.Objects.ObjectParameter("albo", albo)
        Else
            alboParameter = New System.Data.Objects.ObjectParameter("albo", GetType(String))
        End If
        Dim tckGravRAParameter As System.Data.Objects.ObjectParameter
        If (Not (tckGravRA) Is Nothing) Then
            tckGravRAParameter = New System.Data.Objects.ObjectParameter("tckGravRA", tckGravRA)
        Else
            tckGravRAParameter = New System.Data.Objects.ObjectParameter("tckGravRA", GetType(String))
        End If
        Dim bucoParameter As System.Data.Objects.ObjectParameter
        If (Not (buco) Is Nothing) Then
            bucoParameter = New System.Data.Objects.ObjectParameter("buco", buco)
        Else
            bucoParameter = New System.Data.Objects.ObjectParameter("buco", GetType(String))
        End If
        Dim intestazioneParameter As System.Data.Objects.ObjectParameter
        If (Not (intestazione) Is Nothing) Then
            intestazioneParameter = New System.Data.Objects.ObjectParameter("intestazione", intestazione)
        Else
            intestazioneParameter = New System.Data.Objects.ObjectParameter("intestazione", GetType(String))
        End If
        Dim viaParameter As System.Data.Objects.ObjectParameter
        If (Not (via) Is Nothing) Then
            viaParameter = New System.Data.Objects.ObjectParameter("via", via)
        Else
            viaParameter = New System.Data.Objects.ObjectParameter("via", GetType(String))
        End If
        Dim citaParameter As System.Data.Objects.ObjectParameter
        If (Not (citta) Is Nothing) Then
            citaParameter = New System.Data.Objects.ObjectParameter("citta", citta)
        Else
            citaParameter = New System.Data.Objects.ObjectParameter("citta", GetType(String))
        End If
        Dim capParameter As System.Data.Objects.ObjectParameter
        If (Not (cap) Is Nothing) Then
            capParameter = New System.Data.Objects.ObjectParameter("cap", cap)
        Else
            capParameter = New System.Data.Objects.ObjectParameter("cap", GetType(String))
        End If
        Dim pvParameter As System.Data.Objects.ObjectParameter
        If (Not (pv) Is Nothing) Then
            pvParameter = New System.Data.Objects.ObjectParameter("pv", pv)
        Else
            pvParameter = New System.Data.Objects.ObjectParameter("pv", GetType(String))
        End If
        Dim codifisParameter As System.Data.Objects.ObjectParameter
        If (Not (codifis) Is Nothing) Then
            codifisParameter = New System.Data.Objects.ObjectParameter("codifis", codifis)
        Else
            codifisParameter = New System.Data.Objects.ObjectParameter("codifis", GetType(String))
        End If
        Dim piParameter As System.Data.Objects.ObjectParameter
        If (Not (pi) Is Nothing) Then
            piParameter = New System.Data.Objects.ObjectParameter("pi", pi)
        Else
            piParameter = New System.Data.Objects.ObjectParameter("pi", GetType(String))
        End If
        Dim via1Parameter As System.Data.Objects.ObjectParameter
        If (Not (via1) Is Nothing) Then
            via1Parameter = New System.Data.Objects.ObjectParameter("via1", via1)
        Else
            via1Parameter = New System.Data.Objects.ObjectParameter("via1", GetType(String))
        End If
        Dim citta1Parameter As System.Data.Objects.ObjectParameter
        If (Not (citta1) Is Nothing) Then
            citta1Parameter = New System.Data.Objects.ObjectParameter("citta1", citta1)
        Else
            citta1Parameter = New System.Data.Objects.ObjectParameter("citta1", GetType(String))
        End If
        Dim cap1Parameter As System.Data.Objects.ObjectParameter
        If (Not (cap1) Is Nothing) Then
            cap1Parameter = New System.Data.Objects.ObjectParameter("cap1", cap1)
        Else
            cap1Parameter = New System.Data.Objects.ObjectParameter("cap1", GetType(String))
        End If
        Dim pv1Parameter As System.Data.Objects.ObjectParameter
        If (Not (pv1) Is Nothing) Then
            pv1Parameter = New System.Data.Objects.ObjectParameter("pv1", pv1)
        Else
            pv1Parameter = New System.Data.Objects.ObjectParameter("pv1", GetType(String))
        End If
        Dim tel1Parameter As System.Data.Objects.ObjectParameter
        If (Not (tel1) Is Nothing) Then
            tel1Parameter = New System.Data.Objects.ObjectParameter("tel1", tel1)
        Else
            tel1Parameter = New System.Data.Objects.ObjectParameter("tel1", GetType(String))
        End If
        Dim via2Parameter As System.Data.Objects.ObjectParameter
        If (Not (via2) Is Nothing) Then
            via2Parameter = New System.Data.Objects.ObjectParameter("via2", via2)
        Else
            via2Parameter = New System.Data.Objects.ObjectParameter("via2", GetType(String))
        End If
        Dim citta2Parameter As System.Data.Objects.ObjectParameter
        If (Not (citta2) Is Nothing) Then
            citta2Parameter = New System.Data.Objects.ObjectParameter("citta2", citta2)
        Else
            citta2Parameter = New System.Data.Objects.ObjectParameter("citta2", GetType(String))
        End If
        Dim cap2Parameter As System.Data.Objects.ObjectParameter
        If (Not (cap2) Is Nothing) Then
            cap2Parameter = New System.Data.Objects.ObjectParameter("cap2", cap2)
        Else
            cap2Parameter = New System.Data.Objects.ObjectParameter("cap2", GetType(String))
        End If
        Dim pv2Parameter As System.Data.Objects.ObjectParameter
        If (Not (pv2) Is Nothing) Then
            pv2Parameter = New System.Data.Objects.ObjectParameter("pv2", pv2)
        Else
            pv2Parameter = New System.Data.Objects.ObjectParameter("pv2", GetType(String))
        End If
        Dim tel2Parameter As System.Data.Objects.ObjectParameter
        If (Not (tel2) Is Nothing) Then
            tel2Parameter = New System.Data.Objects.ObjectParameter("tel2", tel2)
        Else
            tel2Parameter = New System.Data.Objects.ObjectParameter("tel2", GetType(String))
        End If
        Dim via3Parameter As System.Data.Objects.ObjectParameter
        If (Not (via3) Is Nothing) Then
            via3Parameter = New System.Data.Objects.ObjectParameter("via3", via3)
        Else
            via3Parameter = New System.Data.Objects.ObjectParameter("via3", GetType(String))
        End If
        Dim citta3Parameter As System.Data.Objects.ObjectParameter
        If (Not (citta3) Is Nothing) Then
            citta3Parameter = New System.Data.Objects.ObjectParameter("citta3", citta3)
        Else
            citta3Parameter = New System.Data.Objects.ObjectParameter("citta3", GetType(String))
        End If
        Dim cap3Parameter As System.Data.Objects.ObjectParameter
        If (Not (cap3) Is Nothing) Then
            cap3Parameter = New System.Data.Objects.ObjectParameter("cap3", cap3)
        Else
            cap3Parameter = New System.Data.Objects.ObjectParameter("cap3", GetType(String))
        End If
        Dim pv3Parameter As System.Data.Objects.ObjectParameter
        If (Not (pv3) Is Nothing) Then
            pv3Parameter = New System.Data.Objects.ObjectParameter("pv3", pv3)
        Else
            pv3Parameter = New System.Data.Objects.ObjectParameter("pv3", GetType(String))
        End If
        Dim tel3Parameter As System.Data.Objects.ObjectParameter
        If (Not (tel3) Is Nothing) Then
            tel3Parameter = New System.Data.Objects.ObjectParameter("tel3", tel3)
        Else
            tel3Parameter = New System.Data.Objects.ObjectParameter("tel3", GetType(String))
        End If
        Dim maxnumeslabParameter As System.Data.Objects.ObjectParameter
        If maxnumeslab.HasValue Then
            maxnumeslabParameter = New System.Data.Objects.ObjectParameter("maxnumeslab", maxnumeslab)
        Else
            maxnumeslabParameter = New System.Data.Objects.ObjectParameter("maxnumeslab", GetType(Short))
        End If
        Dim maxnumAccDiaParameter As System.Data.Objects.ObjectParameter
        If maxnumAccDia.HasValue Then
            maxnumAccDiaParameter = New System.Data.Objects.ObjectParameter("maxnumAccDia", maxnumAccDia)
        Else
            maxnumAccDiaParameter = New System.Data.Objects.ObjectParameter("maxnumAccDia", GetType(Short))
        End If
        Dim maxNumSpeFarmParameter As System.Data.Objects.ObjectParameter
        If maxNumSpeFarm.HasValue Then
            maxNumSpeFarmParameter = New System.Data.Objects.ObjectParameter("MaxNumSpeFarm", maxNumSpeFarm)
        Else
            maxNumSpeFarmParameter = New System.Data.Objects.ObjectParameter("MaxNumSpeFarm", GetType(Short))
        End If
        Dim maxNumAntibioticiParameter As System.Data.Objects.ObjectParameter
        If maxNumAntibiotici.HasValue Then
            maxNumAntibioticiParameter = New System.Data.Objects.ObjectParameter("MaxNumAntibiotici", maxNumAntibiotici)
        Else
            maxNumAntibioticiParameter = New System.Data.Objects.ObjectParameter("MaxNumAntibiotici", GetType(Short))
        End If
        Dim maxNUmVSpecParameter As System.Data.Objects.ObjectParameter
        If maxNUmVSpec.HasValue Then
            maxNUmVSpecParameter = New System.Data.Objects.ObjectParameter("MaxNUmVSpec", maxNUmVSpec)
        Else
            maxNUmVSpecParameter = New System.Data.Objects.ObjectParameter("MaxNUmVSpec", GetType(Short))
        End If
        Dim sfondoParameter As System.Data.Objects.ObjectParameter
        If (Not (sfondo) Is Nothing) Then
            sfondoParameter = New System.Data.Objects.ObjectParameter("Sfondo", sfondo)
        Else
            sfondoParameter = New System.Data.Objects.ObjectParameter("Sfondo", GetType(String))
        End If
        Dim fasciaCParameter As System.Data.Objects.ObjectParameter
        If (Not (fasciaC) Is Nothing) Then
            fasciaCParameter = New System.Data.Objects.ObjectParameter("FasciaC", fasciaC)
        Else
            fasciaCParameter = New System.Data.Objects.ObjectParameter("FasciaC", GetType(String))
        End If
        Dim ricettaParameter As System.Data.Objects.ObjectParameter
        If (Not (ricetta) Is Nothing) Then
            ricettaParameter = New System.Data.Objects.ObjectParameter("Ricetta", ricetta)
        Else
            ricettaParameter = New System.Data.Objects.ObjectParameter("Ricetta", GetType(String))
        End If
        Dim richiedeDiaParameter As System.Data.Objects.ObjectParameter
        If (Not (richiedeDia) Is Nothing) Then
            richiedeDiaParameter = New System.Data.Objects.ObjectParameter("RichiedeDia", richiedeDia)
        Else
            richiedeDiaParameter = New System.Data.Objects.ObjectParameter("RichiedeDia", GetType(String))
        End If
        Dim printDiaParameter As System.Data.Objects.ObjectParameter
        If (Not (printDia) Is Nothing) Then
            printDiaParameter = New System.Data.Objects.ObjectParameter("PrintDia", printDia)
        Else
            printDiaParameter = New System.Data.Objects.ObjectParameter("PrintDia", GetType(String))
        End If
        Dim regioneULSSParameter As System.Data.Objects.ObjectParameter
        If (Not (regioneULSS) Is Nothing) Then
            regioneULSSParameter = New System.Data.Objects.ObjectParameter("RegioneULSS", regioneULSS)
        Else
            regioneULSSParameter = New System.Data.Objects.ObjectParameter("RegioneULSS", GetType(String))
        End If
        Dim provULSSParameter As System.Data.Objects.ObjectParameter
        If (Not (provULSS) Is Nothing) Then
            provULSSParameter = New System.Data.Objects.ObjectParameter("ProvULSS", provULSS)
        Else
            provULSSParameter = New System.Data.Objects.ObjectParameter("ProvULSS", GetType(String))
        End If
        Dim nULSSParameter As System.Data.Objects.ObjectParameter
        If (Not (nULSS) Is Nothing) Then
            nULSSParameter = New System.Data.Objects.ObjectParameter("NULSS", nULSS)
        Else
            nULSSParameter = New System.Data.Objects.ObjectParameter("NULSS", GetType(String))
        End If
        Dim posologiaParameter As System.Data.Objects.ObjectParameter
        If (Not (posologia) Is Nothing) Then
            posologiaParameter = New System.Data.Objects.ObjectParameter("Posologia", posologia)
        Else
            posologiaParameter = New System.Data.Objects.ObjectParameter("Posologia", GetType(String))
        End If
        Dim maxFarmPatParameter As System.Data.Objects.ObjectParameter
        If (Not (maxFarmPat) Is Nothing) Then
            maxFarmPatParameter = New System.Data.Objects.ObjectParameter("MaxFarmPat", maxFarmPat)
        Else
            maxFarmPatParameter = New System.Data.Objects.ObjectParameter("MaxFarmPat", GetType(String))
        End If
        Dim eta1Parameter As System.Data.Objects.ObjectParameter
        If (Not (eta1) Is Nothing) Then
            eta1Parameter = New System.Data.Objects.ObjectParameter("Eta1", eta1)
        Else
            eta1Parameter = New System.Data.Objects.ObjectParameter("Eta1", GetType(String))
        End If
        Dim eta2Parameter As System.Data.Objects.ObjectParameter
        If (Not (eta2) Is Nothing) Then
            eta2Parameter = New System.Data.Objects.ObjectParameter("Eta2", eta2)
        Else
            eta2Parameter = New System.Data.Objects.ObjectParameter("Eta2", GetType(String))
        End If
        Dim stampanteParameter As System.Data.Objects.ObjectParameter
        If (Not (stampante) Is Nothing) Then
            stampanteParameter = New System.Data.Objects.ObjectParameter("Stampante", stampante)
        Else
            stampanteParameter = New System.Data.Objects.ObjectParameter("Stampante", GetType(String))
        End If
        Dim dataAggParameter As System.Data.Objects.ObjectParameter
        If dataAgg.HasValue Then
            dataAggParameter = New System.Data.Objects.ObjectParameter("DataAgg", dataAgg)
        Else
            dataAggParameter = New System.Data.Objects.ObjectParameter("DataAgg", GetType(Integer))
        End If
        Dim dataAggFarmParameter As System.Data.Objects.ObjectParameter
        If dataAggFarm.HasValue Then
            dataAggFarmParameter = New System.Data.Objects.ObjectParameter("DataAggFarm", dataAggFarm)
        Else
            dataAggFarmParameter = New System.Data.Objects.ObjectParameter("DataAggFarm", GetType(Integer))
        End If
        Dim tabellaFarmaciParameter As System.Data.Objects.ObjectParameter
        If (Not (tabellaFarmaci) Is Nothing) Then
            tabellaFarmaciParameter = New System.Data.Objects.ObjectParameter("TabellaFarmaci", tabellaFarmaci)
        Else
            tabellaFarmaciParameter = New System.Data.Objects.ObjectParameter("TabellaFarmaci", GetType(String))
        End If
        Dim maxNumSeduteParameter As System.Data.Objects.ObjectParameter
        If maxNumSedute.HasValue Then
            maxNumSeduteParameter = New System.Data.Objects.ObjectParameter("MaxNumSedute", maxNumSedute)
        Else
            maxNumSeduteParameter = New System.Data.Objects.ObjectParameter("MaxNumSedute", GetType(Integer))
        End If
        Dim releaseParameter As System.Data.Objects.ObjectParameter
        If (Not (release) Is Nothing) Then
            releaseParameter = New System.Data.Objects.ObjectParameter("Release", release)
        Else
            releaseParameter = New System.Data.Objects.ObjectParameter("Release", GetType(String))
        End If
        Dim sNParameter As System.Data.Objects.ObjectParameter
        If (Not (sN) Is Nothing) Then
            sNParameter = New System.Data.Objects.ObjectParameter("SN", sN)
        Else
            sNParameter = New System.Data.Objects.ObjectParameter("SN", GetType(String))
        End If
        Dim passwd_ammParameter As System.Data.Objects.ObjectParameter
        If (Not (passwd_amm) Is Nothing) Then
            passwd_ammParameter = New System.Data.Objects.ObjectParameter("passwd_amm", passwd_amm)
        Else
            passwd_ammParameter = New System.Data.Objects.ObjectParameter("passwd_amm", GetType(String))
        End If
        Dim stampacodfisParameter As System.Data.Objects.ObjectParameter
        If (Not (stampacodfis) Is Nothing) Then
            stampacodfisParameter = New System.Data.Objects.ObjectParameter("stampacodfis", stampacodfis)
        Else
            stampacodfisParameter = New System.Data.Objects.ObjectParameter("stampacodfis", GetType(String))
        End If
        Dim gestioneAssociataParameter As System.Data.Objects.ObjectParameter
        If (Not (gestioneAssociata) Is Nothing) Then
            gestioneAssociataParameter = New System.Data.Objects.ObjectParameter("GestioneAssociata", gestioneAssociata)
        Else
            gestioneAssociataParameter = New System.Data.Objects.ObjectParameter("GestioneAssociata", GetType(String))
        End If
        Dim gestioneTicketParameter As System.Data.Objects.ObjectParameter
        If (Not (gestioneTicket) Is Nothing) Then
            gestioneTicketParameter = New System.Data.Objects.ObjectParameter("GestioneTicket", gestioneTicket)
        Else
            gestioneTicketParameter = New System.Data.Objects.ObjectParameter("GestioneTicket", GetType(String))
        End If
        Dim codRegParameter As System.Data.Objects.ObjectParameter
        If (Not (codReg) Is Nothing) Then
            codRegParameter = New System.Data.Objects.ObjectParameter("CodReg", codReg)
        Else
            codRegParameter = New System.Data.Objects.ObjectParameter("CodReg", GetType(String))
        End If
        Dim buff_utParameter As System.Data.Objects.ObjectParameter
        If (Not (buff_ut) Is Nothing) Then
            buff_utParameter = New System.Data.Objects.ObjectParameter("Buff_ut", buff_ut)
        Else
            buff_utParameter = New System.Data.Objects.ObjectParameter("Buff_ut", GetType(String))
        End If
        Dim passwd_utParameter As System.Data.Objects.ObjectParameter
        If (Not (passwd_ut) Is Nothing) Then
            passwd_utParameter = New System.Data.Objects.ObjectParameter("Passwd_ut", passwd_ut)
        Else
            passwd_utParameter = New System.Data.Objects.ObjectParameter("Passwd_ut", GetType(String))
        End If
        Dim dir1Parameter As System.Data.Objects.ObjectParameter
        If (Not (dir1) Is Nothing) Then
            dir1Parameter = New System.Data.Objects.ObjectParameter("Dir1", dir1)
        Else
            dir1Parameter = New System.Data.Objects.ObjectParameter("Dir1", GetType(String))
        End If
        Dim flagsParameter As System.Data.Objects.ObjectParameter
        If (Not (flags) Is Nothing) Then
            flagsParameter = New System.Data.Objects.ObjectParameter("Flags", flags)
        Else
            flagsParameter = New System.Data.Objects.ObjectParameter("Flags", GetType(String))
        End If
        Dim hParameter As System.Data.Objects.ObjectParameter
        If h.HasValue Then
            hParameter = New System.Data.Objects.ObjectParameter("h", h)
        Else
            hParameter = New System.Data.Objects.ObjectParameter("h", GetType(Short))
        End If
        Dim wParameter As System.Data.Objects.ObjectParameter
        If w.HasValue Then
            wParameter = New System.Data.Objects.ObjectParameter("w", w)
        Else
            wParameter = New System.Data.Objects.ObjectParameter("w", GetType(Short))
        End If
        Dim maParameter As System.Data.Objects.ObjectParameter
        If (Not (ma) Is Nothing) Then
            maParameter = New System.Data.Objects.ObjectParameter("ma", ma)
        Else
            maParameter = New System.Data.Objects.ObjectParameter("ma", GetType(String))
        End If
        Dim mbParameter As System.Data.Objects.ObjectParameter
        If (Not (mb) Is Nothing) Then
            mbParameter = New System.Data.Objects.ObjectParameter("mb", mb)
        Else
            mbParameter = New System.Data.Objects.ObjectParameter("mb", GetType(String))
        End If
        Dim msParameter As System.Data.Objects.ObjectParameter
        If (Not (ms) Is Nothing) Then
            msParameter = New System.Data.Objects.ObjectParameter("ms", ms)
        Else
            msParameter = New System.Data.Objects.ObjectParameter("ms", GetType(String))
        End If
        Dim mdParameter As System.Data.Objects.ObjectParameter
        If (Not (md) Is Nothing) Then
            mdParameter = New System.Data.Objects.ObjectParameter("md", md)
        Else
            mdParameter = New System.Data.Objects.ObjectParameter("md", GetType(String))
        End If
        Dim fontParameter As System.Data.Objects.ObjectParameter
        If (Not (font) Is Nothing) Then
            fontParameter = New System.Data.Objects.ObjectParameter("font", font)
        Else
            fontParameter = New System.Data.Objects.ObjectParameter("font", GetType(String))
        End If
        Dim dim1Parameter As System.Data.Objects.ObjectParameter
        If (Not (dim1) Is Nothing) Then
            dim1Parameter = New System.Data.Objects.ObjectParameter("dim1", dim1)
        Else
            dim1Parameter = New System.Data.Objects.ObjectParameter("dim1", GetType(String))
        End If
        Dim attrib1Parameter As System.Data.Objects.ObjectParameter
        If (Not (attrib1) Is Nothing) Then
            attrib1Parameter = New System.Data.Objects.ObjectParameter("attrib1", attrib1)
        Else
            attrib1Parameter = New System.Data.Objects.ObjectParameter("attrib1", GetType(String))
        End If
        Dim dim2Parameter As System.Data.Objects.ObjectParameter
        If (Not (dim2) Is Nothing) Then
            dim2Parameter = New System.Data.Objects.ObjectParameter("dim2", dim2)
        Else
            dim2Parameter = New System.Data.Objects.ObjectParameter("dim2", GetType(String))
        End If
        Dim attrib2Parameter As System.Data.Objects.ObjectParameter
        If (Not (attrib2) Is Nothing) Then
            attrib2Parameter = New System.Data.Objects.ObjectParameter("attrib2", attrib2)
        Else
            attrib2Parameter = New System.Data.Objects.ObjectParameter("attrib2", GetType(String))
        End If
        Dim dim3Parameter As System.Data.Objects.ObjectParameter
        If (Not (dim3) Is Nothing) Then
            dim3Parameter = New System.Data.Objects.ObjectParameter("dim3", dim3)
        Else
            dim3Parameter = New System.Data.Objects.ObjectParameter("dim3", GetType(String))
        End If
        Dim attrib3Parameter As System.Data.Objects.ObjectParameter
        If (Not (attrib3) Is Nothing) Then
            attrib3Parameter = New System.Data.Objects.ObjectParameter("attrib3", attrib3)
        Else
            attrib3Parameter = New System.Data.Objects.ObjectParameter("attrib3", GetType(String))
        End If
        Dim nomestampanteParameter As System.Data.Objects.ObjectParameter
        If (Not (nomestampante) Is Nothing) Then
            nomestampanteParameter = New System.Data.Objects.ObjectParameter("nomestampante", nomestampante)
        Else
            nomestampanteParameter = New System.Data.Objects.ObjectParameter("nomestampante", GetType(String))
        End If
        Dim finestraInizioParameter As System.Data.Objects.ObjectParameter
        If (Not (finestraInizio) Is Nothing) Then
            finestraInizioParameter = New System.Data.Objects.ObjectParameter("finestraInizio", finestraInizio)
        Else
            finestraInizioParameter = New System.Data.Objects.ObjectParameter("finestraInizio", GetType(String))
        End If
        Dim biffaRAParameter As System.Data.Objects.ObjectParameter
        If (Not (biffaRA) Is Nothing) Then
            biffaRAParameter = New System.Data.Objects.ObjectParameter("biffaRA", biffaRA)
        Else
            biffaRAParameter = New System.Data.Objects.ObjectParameter("biffaRA", GetType(String))
        End If
        Dim classeFinRicettaParameter As System.Data.Objects.ObjectParameter
        If (Not (classeFinRicetta) Is Nothing) Then
            classeFinRicettaParameter = New System.Data.Objects.ObjectParameter("classeFinRicetta", classeFinRicetta)
        Else
            classeFinRicettaParameter = New System.Data.Objects.ObjectParameter("classeFinRicetta", GetType(String))
        End If
        Dim usaFormalismiParameter As System.Data.Objects.ObjectParameter
        If (Not (usaFormalismi) Is Nothing) Then
            usaFormalismiParameter = New System.Data.Objects.ObjectParameter("usaFormalismi", usaFormalismi)
        Else
            usaFormalismiParameter = New System.Data.Objects.ObjectParameter("usaFormalismi", GetType(String))
        End If
        Dim nonBiffareParameter As System.Data.Objects.ObjectParameter
        If (Not (nonBiffare) Is Nothing) Then
            nonBiffareParameter = New System.Data.Objects.ObjectParameter("nonBiffare", nonBiffare)
        Else
            nonBiffareParameter = New System.Data.Objects.ObjectParameter("nonBiffare", GetType(String))
        End If
        Dim franchigiaParameter As System.Data.Objects.ObjectParameter
        If franchigia.HasValue Then
            franchigiaParameter = New System.Data.Objects.ObjectParameter("franchigia", franchigia)
        Else
            franchigiaParameter = New System.Data.Objects.ObjectParameter("franchigia", GetType(Integer))
        End If
        Dim fillerParameter As System.Data.Objects.ObjectParameter
        If (Not (filler) Is Nothing) Then
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", filler)
        Else
            fillerParameter = New System.Data.Objects.ObjectParameter("filler", GetType(String))
        End If
        Return MyBase.ExecuteFunction("GarrinixIni_chiara_upd", p1Parameter, keyParameter, nomeParameter, alboParameter, tckGravRAParameter, bucoParameter, intestazioneParameter, viaParameter, citaParameter, capParameter, pvParameter, codifisParameter, piParameter, via1Parameter, citta1Parameter, cap1Parameter, pv1Parameter, tel1Parameter, via2Parameter, citta2Parameter, cap2Parameter, pv2Parameter, tel2Parameter, via3Parameter, citta3Parameter, cap3Parameter, pv3Parameter, tel3Parameter, maxnumeslabParameter, maxnumAccDiaParameter, maxNumSpeFarmParameter, maxNumAntibioticiParameter, maxNUmVSpecParameter, sfondoParameter, fasciaCParameter, ricettaParameter, richiedeDiaParameter, printDiaParameter, regioneULSSParameter, provULSSParameter, nULSSParameter, posologiaParameter, maxFarmPatParameter, eta1Parameter, eta2Parameter, stampanteParameter, dataAggParameter, dataAggFarmParameter, tabellaFarmaciParameter, maxNumSeduteParameter, releaseParameter, sNParameter, passwd_ammParameter, stampacodfisParameter, gestioneAssociataParameter, gestioneTicketParameter, codRegParameter, buff_utParameter, passwd_utParameter, dir1Parameter, flagsParameter, hParameter, wParameter, maParameter, mbParameter, msParameter, mdParameter, fontParameter, dim1Parameter, attrib1Parameter, dim2Parameter, attrib2Parameter, dim3Parameter, attrib3Parameter, nomestampanteParameter, finestraInizioParameter, biffaRAParameter, classeFinRicettaParameter, usaFormalismiParameter, nonBiffareParameter, franchigiaParameter, fillerParameter)
    End Function
End Class
