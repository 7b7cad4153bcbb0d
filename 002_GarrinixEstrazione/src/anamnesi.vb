''' <summary>
''' RISCHI COMPORTAMENTALI
''' _FUMO
'''         codice  riferimento                                                       livello tolleranza
'''                             mantiene un adeguato regime alimentare                                   OK
'''                             condizione fisica migliorabile dallo sport   DA LAVORARE SULLO SPORT
'''                              fuma                                                                                             Stimare Etolleranza/spesa
'''                              beve alcol                                                                                              Stimare Etolleranza/spesa
'''                              beve caffè                                                                                           Stimare Etolleranza/spesa
'''                              dorme molto                                                                                       Stimare Etolleranza/spesa
'''                              non dorme a sufficienza                                                                    IN ATTESA
''' </summary>
Public Class anamnesi
    ''' <summary>
    ''' SI NO EXSMOKER
    ''' </summary>
    Public Property fumo As setRegolarita
    ''' <summary>
    ''' Zero is also the value when no age was ever set.
    ''' </summary>
    Public Property etaInizioFumo As UInt16
    Public Property etaFineFumo As UInt16
    ''' <summary>
    ''' Numero sigarette al giorno
    ''' </summary>
    Public Property nSigarette As Single
    Public Property nSigari As Single
    ''' <summary>
    ''' SI NO 
    ''' </summary>
    Public Property caffe As setRegolarita
    ''' <summary>
    ''' SI NO 
    ''' </summary>
    Public Property alcool As setRegolarita
    ''' <summary>
    ''' Assume droghe ?
    ''' </summary>
    Public Property droghe As setRegolarita

    ''' <summary>
    ''' Inizializza in base al risultato della tabella Garrinix il valore delle abitudini al Fumo
    ''' </summary>
    Public Sub ConvertiValoreDaTabellaGarrinix_ValoreFumo(ByVal value() As Char)
        ' The Char array widens to a String and is matched whole, so only single-character input
        ' can equal a case; any other content leaves fumo unchanged.
        Select Case value
            Case "S"
                fumo = setRegolarita.Regolare
            Case "N"
                fumo = setRegolarita.No
            ' A blank code means the question was never recorded, not a negative answer.
            Case " "
                fumo = setRegolarita.NonChiesto
            Case "X"
                fumo = setRegolarita.Ex
        End Select
    End Sub

    ''' <summary>
    ''' NonChiesto is 0, the enum default, so fumo, caffe, alcool and droghe read as not asked until
    ''' set.
    ''' </summary>
    Public Enum setRegolarita
        NonChiesto = 0
        Regolare = 1
        No = 2
        Ex = 3
    End Enum
End Class
