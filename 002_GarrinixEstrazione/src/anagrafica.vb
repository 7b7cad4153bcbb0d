Imports System

''' <summary>
''' Lo scopo della classe è quella di determinare quanto più possibile tutto ciò che riguarda la storia personale 
''' del paziente e  tutto ciò che ha a che fare con la vita clinica del paziente.
''' L’analisi va fatta sia entrando nelle anamnesi, sia a livello delle patologie.
'''                     Generali 
''' Rispetto alla seguente lista di stati definire in una scala temporale il range temporale in cui il soggetto ha avuto i seguenti stati, sarà poi la griglia a stabilire gli stati incrociati:
'''                                                                      Classificazione   Evento generico                       Direzione                                              Livello
'''                                                      A   Morte                                                                          En.P                             Uno a uno – Morte improcrastinabile nel prevedibile futuro 
'''                                                      B   Neoplasia                                                                   En.B                            Livello di malignità 106 criteri OMS 
'''                                                      C   Patologia cronica                                                       En.D                           Danno d’organo.
'''                    Relazionato agli episodi
'''                                                    D   Ospedalizzazione                                                                               Gravità del caso Criteri MDC
'''                                                                                        En.D &amp; Distribuzione personalizzata delle cronicità
'''                                                    E   Pronto Soccorso                                                                                   Criticità del Caso
'''                                                                                       Criteri di valutazione accesso ER   
'''                                                    F   Medicina Specialistica e Diagnostica                                                               Gravità del caso                                                                                                                              Distribuzione dei costi medici diretti
'''                                                                                          Ufficio Accoglienza stadiazione
'''                                                    G   Assistenza oltre il normale NON MORTE                                                           Criticità del Caso
'''                                                         Professionale Politerapìa/Cure Domiciliari, Assistenza domiciliare Integrata, Care Center Insufficienza renale/ino attesa di trapianto/RSA
'''          DOPO LA CLASSIFICAZIONE KAM FARE LA PROGRAMMAZIONE, e si farà una PRECISIONE MEDICINE su tipologia di priorizzazione di Bisogno di Salute per DOLORI DOLOROSI e per TUTTE le PATOLOGIE OGGI HANDICAPPANTI, 
'''  coinvolgendo una aggregazione di pazienti it importo, come Federfarma? oppure coagulando in aree di gruppi differenziati omogeni e selezionati e aggregando
'''  componenti genotipiche, comportamentali e sociali in un certo numero di sottogruppi di popolazioni da intervistare e trattare  
''' </summary>
Public Class anagrafica
    ''' <summary>
    ''' Name parts are stored as read, with no trimming or case change.
    ''' </summary>
    Public Property cognome As String
    Public Property nome As String
    ''' <summary>
    ''' Codice fiscale del paziente
    ''' </summary>
    Public Property codfis As String

    ''' <summary>
    ''' data nascita del paziente
    ''' </summary>
    Public Property dataNascita As Date
    ''' <summary>
    ''' Se il paziente è morto 
    ''' </summary>
    Public Property dataMorte As Date

    Public Property sesso As String

    ''' <summary>
    ''' Age in completed years, always measured against the current clock; dataMorte plays no part
    ''' in it. If dataNascita was never set, it holds the Date default of year 1, and the result is
    ''' roughly the current year.
    ''' </summary>
    Public ReadOnly Property eta As Integer
        Get
            ' DateDiff with DateInterval.Year counts calendar-year boundaries crossed, not whole
            ' years lived, so it can be one too high.
            Dim anni As Integer = CInt(DateDiff(DateInterval.Year, dataNascita, DateTime.Now))
            ' Subtract one when this year's birthday is still ahead. Example: born 15 October and
            ' checked on 1 March twenty-four calendar years later, DateDiff gives 24, the birthday
            ' is not yet reached, so the age is 23.
            If DateTime.Now < dataNascita.AddYears(anni) Then anni -= 1
            Return anni
        End Get
    End Property

    Public Function createTable() As String
        Return Nothing
    End Function
End Class
