' Represents a drug by ATC code and trade name. Once percorsi is set, Ricava_ListaFarmaciStessoATC
' queries the Garrinix drug table in the BDF location for that ATC and name. It turns each
' returned row into a new farmaco in listaFarmaciStessoATC and keeps the raw rows in
' tabellaFarmaci.
Imports Garrinix.Btrieve.Nativo
Public Class farmaco
    Const k_err_initPath = "Impossibile calcolare la listaFarmaciStessoATC: occorre inizializzare i percorsi"
    Public Property farmacoID As Integer
    Public Property ATC As String
    Public Property NomeCommerciale As String
    Public Property percorsi As GarrinixPaths
    Public Property tabellaFarmaci As List(Of Type_tsfbdf01)
    Public Property listaFarmaciStessoATC As List(Of farmaco)
    Public Sub Ricava_ListaFarmaciStessoATC()
        Dim err As String = Nothing
        ' A Nothing or empty ATC returns at once and leaves both lists untouched.
        If Len(Me.ATC) = 0 Then Exit Sub
        ' Every failure, including missing percorsi, is passed on below to the
        ' caller as an exception.
        Try


            ' Both lists are replaced before the path check, so a failed call leaves them empty
            ' rather than holding an earlier result.
            Me.tabellaFarmaci = New List(Of Type_tsfbdf01)
            Me.listaFarmaciStessoATC = New List(Of farmaco)

            If Me.percorsi Is Nothing Then Throw New Exception(k_err_initPath)
            With Me.percorsi
                If Not Garrinix.Btrieve.Nativo.CRUD.QueryTSFBDF01WhereAtcNomecommNativo( _
                            .directoryGarrinix, .posizioneBDF, Me.ATC, Me.NomeCommerciale, Me.tabellaFarmaci, err) Then
                    Throw New Exception(err)
                End If

                Dim tsfbdf As farmaco
                ' Each row gives only ID, name and ATC; the new farmaco has no percorsi.
                For Each tabF In Me.tabellaFarmaci
                    tsfbdf = New farmaco
                    With tsfbdf
                        .NomeCommerciale = CStr(tabF.nomecomm)
                        .farmacoID = tabF.keyfarm
                        .ATC = CStr(tabF.atc)
                    End With
                    Me.listaFarmaciStessoATC.Add(tsfbdf)
                Next
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
