''' <summary>
''' E' la cartella clinica del paziente dal punto di vista SSN. 
''' Il Medico di Medicina Generale, 
''' </summary>
Public Class datiSSN
    Public Property dataFineAssistenzaSSN As Date
    Public Property dataInizioAssistenzaSSN As Date
    Public Property codMedico As String
    Public Property codSSN As String
    ''' <summary>
    ''' Definisce lo stato di assistenza SSN del paziente
    ''' </summary>
    Public Property status As setStatus

    ''' <summary>
    ''' Maps a one-character Garrinix status code to setStatus. Any code other than N, D, C or a
    ''' space falls to NonDefinito, so every input yields a value. For example, 'D'c sets Deceduto
    ''' and 'X'c sets NonDefinito.
    ''' </summary>
    Public Sub setStato(ByVal stato As Char)
        Try
            Select Case stato
                Case "N"c
                    status = setStatus.NonAssistito
                Case "D"c
                    status = setStatus.Deceduto
                Case "C"c
                    status = setStatus.Cessato
                Case " "c
                    status = setStatus.Normale
                Case Else
                    status = setStatus.NonDefinito
            End Select
        Catch ex As Exception
            Throw New Exception(String.Format("Status non valido [{0}]", stato), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns status back into display text for the codes setStato handles. Normale reads as
    ''' "Assistito", not "Normale". NonDefinito and any value without its own case read "Non
    ''' Definito", so the text never shows which raw code was given.
    ''' </summary>
    Public Function GetStato() As String
        Try
            Select Case status
                Case setStatus.NonAssistito
                    Return "Non Assistito"
                Case setStatus.Deceduto
                    Return "Deceduto"
                Case setStatus.Cessato
                    Return "Cessato"
                Case setStatus.Normale
                    Return "Assistito"
                Case Else
                    Return "Non Definito"
            End Select
        Catch ex As Exception
            Throw New Exception("Errore in GetStato", ex)
        End Try
    End Function
End Class
