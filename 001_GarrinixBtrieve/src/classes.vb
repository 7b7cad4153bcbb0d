' Plain record classes whose fields are all strings: psp holds an item with codes, description,
' price, ticket, currency and update-date fields, and prescriz holds one prescription line for a
' client, which RicettaDettagli uses as its list type.
Imports Garrinix.MSSQL

Public Class psp
    Property CodPsp As String
    Property CodNaz As String
    Property DexpSp As String
    Property Prezzo As String
    Property Ticket As String
    Property Escludi As String
    Property Classe As String
    Property EsBuff As String
    Property Nota As String
    Property Data_agg As String
    Property cValuta As String
    Property Filler As String
End Class


Public Class prescriz
    Property Codcli As String
    Property TIcket As String
    Property Diagnosi As String
    Property SSN As String
    Property Prezzo As String
    Property qta As String
    Property NumPresc As String
    Property Fascia As String
    Property Domicilio As String
    Property Urgente As String
    Property Dex As String

End Class
