Imports Garrinix.helper

Public Class prescrizione
   ''' <summary>
   ''' Values are explicit, so reordering members does not change the numbers they carry.
   ''' </summary>
   Public Enum setTipoPrescrizione
      Esame = 1
      Farmaco = 2
      Prestazione = 4
      Visita = 5
      A = 0
      L = 3
      X = 6
   End Enum

   Property farmaco As farmaco

   Property dataPrescrizione As Date

   ''' <summary>
   ''' A prescription counts as a single unit unless a quantity is set.
   ''' </summary>
   Property quantità As Integer = 1

   Property tipo As setTipoPrescrizione

   Public Sub New()
      ' farmaco is never Nothing on a newly built prescription.
      farmaco = New farmaco
   End Sub

End Class
Namespace Global.Garrinix.helper
   Public Class KeyfarmFromATC

      Public Property ATC As String

      Public Property KeyFarms As New List(Of Int32)

      Public Sub New()

      End Sub
      Public Sub New(ATC As String, ByVal TabellaBDF As List(Of Btrieve.Nativo.Type_tsfbdf01))
         ' Skips the lookup for an empty code, which would otherwise return every keyfarm in the
         ' table; KeyFarms then stays empty. A Nothing ATC throws here.
         If ATC.Length > 0 Then
            KeyFarms = GetKeyfarms_byATC(ATC, TabellaBDF)
         End If
      End Sub

      Public Shared Function GetKeyfarms_byATC(ByVal ATC As String, ByRef tabellaBDF As List(Of Btrieve.Nativo.Type_tsfbdf01)) As List(Of Int32)

         Dim KeyFarms As New List(Of Int32)

         ' Contains matches the code anywhere in the trimmed field, not only as a prefix, and an
         ' empty ATC matches every row. Trim drops the padding from the fixed-length field first.
         Dim select1 = From el In tabellaBDF Where (New String(el.atc)).Trim().Contains(ATC)
         For Each el In select1
            ' Adds one key per matching row, in table order, so a keyfarm on several matching rows
            ' appears more than once.
            KeyFarms.Add(el.keyfarm)

         Next

         Return Keyfarms
      End Function
   End Class
End Namespace
Public Class PazientiList
      Inherits System.ComponentModel.Component
   ' Implement the IListSource interface, so you can specify 
   ' your list as the DataSource property of a DataGridView. 
   Implements System.ComponentModel.IListSource

   Public Class vistaPaziente
      Public Property codcli As Integer
      Public Property cognome As String
      Public Property nome As String
      Public Property codfis As String
      Public Property status As String
      Public Property datainizio As Date
      Public Property datafine As Date
      Public Property IsArruolatoDolore As Boolean

      Public Function GetStatus_ToString() As String

         Select Case status
            Case "Cessato"
               Return "Cessato"
            Case "Deceduto"
               Return "Deceduto"
            Case "Non Assistito"
               Return "Non Assistito"
            Case "Assistito"
               Return "Assistito"
            Case Else
               Return "NON DEFINITO"
         End Select

      End Function

      Public Sub New(ByVal codcli As Integer, ByVal cognome As String, ByVal nome As String, ByVal codfis As String, ByVal status As setStatus, ByVal datainizio As Date, ByVal datafine As Date, IsArruolatoDolore As Boolean)
         Me.codcli = codcli
         Me.nome = nome
         Me.cognome = cognome
         Me.codfis = codfis
         ' Stores a display label rather than the enum value; any value outside the four known
         ' states becomes "NON DEFINITO".
         Select Case status
            Case setStatus.Cessato
               Me.status = "Cessato"
            Case setStatus.Deceduto
               Me.status = "Deceduto"
            Case setStatus.NonAssistito
               Me.status = "Non Assistito"
            Case setStatus.Normale
               Me.status = "Assistito"
            Case Else
               Me.status = "NON DEFINITO"
         End Select
         Me.IsArruolatoDolore = IsArruolatoDolore

         Me.datafine = datafine
         Me.datainizio = datainizio
      End Sub

   End Class

   Property pazienti As List(Of paziente)

   Private vista As vistaPaziente


   <System.Diagnostics.DebuggerNonUserCode()> _
   Public Sub New(ByVal Container As System.ComponentModel.IContainer)
      Me.New()
      ' Registering with the container lets it dispose this component together with its own.
      Container.Add(Me)
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Public Sub New()
      MyBase.New()

      'This call is required by the Component Designer.
      InitializeComponent()

   End Sub

   'Component overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required designer variable.
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Component Designer
   'You may modify it using the Component Designer.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      components = New System.ComponentModel.Container()

   End Sub

   'Declare ContainsListCollection and implement it to return False.
   Private ReadOnly Property ContainsListCollection() As Boolean Implements System.ComponentModel.IListSource.ContainsListCollection
      Get
         ' False tells data binding that GetList returns the rows themselves, not a list of
         ' lists.
         Return (False)
      End Get
   End Property

   'The following function is called when an outside object requests 
   'that this object provide a list of items.
   Public Function GetList() As System.Collections.IList Implements System.ComponentModel.IListSource.GetList

      ' A new list is built on every call, so edits made through the grid do not reach the
      ' pazienti objects.
      Dim result As New System.ComponentModel.BindingList(Of vistaPaziente)

      ' At design time the list stays empty, so pazienti need not be set in the designer.
      If Me.DesignMode = False Then
         'it's a good idea to check for designmode when creating lists. 
         'This prevents someone from accidentally changing the list 
         'items at design time.
         For Each p As paziente In pazienti
            result.Add(New vistaPaziente(p.codcli, p.anagrafica.cognome, p.anagrafica.nome, p.anagrafica.codfis, p.datiSSN.status, p.datiSSN.dataInizioAssistenzaSSN, p.datiSSN.dataFineAssistenzaSSN, p.adesioneProgettoDolore))
         Next
      End If

      Return result
   End Function

   Public Function GetArray() As List(Of String())
      Dim result As New List(Of String())

      If Me.DesignMode = False Then
         'it's a good idea to check for designmode when creating lists. 
         'This prevents someone from accidentally changing the list 
         'items at design time.

         For i As Integer = 0 To pazienti.Count - 1
            Dim Listavalori As String()
            ' The order of items here is the column order of the export rows. Numbers, dates
            ' and the Boolean are turned into strings with the current culture's formatting.
            Listavalori = {pazienti(i).codcli, pazienti(i).anagrafica.nome, pazienti(i).anagrafica.cognome, pazienti(i).anagrafica.codfis, pazienti(i).datiSSN.GetStato(), pazienti(i).datiSSN.dataInizioAssistenzaSSN, pazienti(i).datiSSN.dataFineAssistenzaSSN, pazienti(i).adesioneProgettoDolore.ToString()}
            result.Add(Listavalori)
         Next
      End If

      Return result
   End Function

   Public Function GetListOfVistaPaziente() As List(Of vistaPaziente)
      Dim result As New List(Of vistaPaziente)

      If Me.DesignMode = False Then
         'it's a good idea to check for designmode when creating lists. 
         'This prevents someone from accidentally changing the list 
         'items at design time.
         For Each p As paziente In pazienti
            result.Add(New vistaPaziente(p.codcli, p.anagrafica.cognome, p.anagrafica.nome, p.anagrafica.codfis, p.datiSSN.status, p.datiSSN.dataInizioAssistenzaSSN, p.datiSSN.dataFineAssistenzaSSN, p.adesioneProgettoDolore))
         Next
      End If

      Return result
   End Function
End Class
Public Class privacy
   Property AcconsenteRete As Boolean
   Property AcconsenteASL As Boolean
   Property AcconsentePrivati As Boolean
End Class
Public Class problema
   Property diagnosi As String
   Property descrizione As String
   Property dataInizio As Date
   ''' <summary>
   ''' A problem with no end date set keeps this far-future date.
   ''' </summary>
   Property dataFine As Date = #12/31/2099#
End Class
Public Class regione

   Public Shared Function GetCodTabellaGarrinix() As String
      ' Same letter as Veneto in the table below.
      Return "I"
   End Function

   ''' <summary>
   ''' Members take implicit values from 0 in declaration order, and TrentinoAA and Trentino
   ''' share the letter A.
   ''' </summary>
   Enum setLettere
      'REGIONE        LETTERA CORRISPONDENTE
      Veneto         '   I
      Lombardia      '   V
      Campania       '   C
      EmiliaRomagna  '   G
      Friuli         '   L
      Piemonte       '   F
      TrentinoAA     '   A
      Trentino       '   A
      Toscana        '   T
      Lazio          '   Z
   End Enum

   Dim setLettereRegioni() = {"I", "V", "C"}
End Class
