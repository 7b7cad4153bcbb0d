''' <summary>
''' Stato di assistenza SSN del paziente (campo status dell'anagrafica: " ", N, D, C).
''' </summary>
Public Enum setStatus
    Normale
    NonAssistito
    Deceduto
    Cessato
    NonDefinito
End Enum

''' <summary>
''' Misura usata per l'obesità addominale; il valore è salvato in My.Settings.misuraObesitaAddominale
''' (Byte, default 0 = circonferenza addome).
''' </summary>
Public Enum obesitaAddominale As Byte
    CIRCON_ADDOME = 0
    CIRCON_VITA = 1
End Enum

Public Class opzioniSM
    ''' <summary>
    ''' RicercaMinima carica solo le esenzioni; la ricerca completa anche problemi, misure,
    ''' anamnesi, prescrizioni ed esiti.
    ''' </summary>
    Public Enum presetRicerca
        RicercaMinima
        RicercaCompleta
    End Enum
End Class
