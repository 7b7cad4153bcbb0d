' Defines an Entity Framework entity whose instances hold one string key and twenty-three nullable
' string values, mapped by attribute to the GarrinixDB entity type of the ModelGarrinixBTR
' conceptual model. Each property keeps its value in a private field. Every write goes through the
' same sequence: a partial hook, a changing report to the change tracker, validation through
' StructuralObject.SetValidValue, a changed report, and a second hook. The shared factory is the
' only creation path here, and it fills only the key. The serialization attributes, with
' DataMember on each property, make serializers read and write the data through these same
' accessors.
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable(), _
 DataContractAttribute(IsReference:=True), _
 EdmEntityTypeAttribute(NamespaceName:="ModelGarrinixBTR", Name:="GarrinixDB")> _
Partial Public Class GarrinixDB
   Inherits EntityObject

#Region "Factory Method"

   ''' <summary>
   ''' Create a new GarrinixDB object.
   ''' </summary>
   ''' <param name="nome">Initial value of the nome property.</param>
   Public Shared Function CreateGarrinixDB(ByVal nome As String) As GarrinixDB
      ' Sets only the key and leaves the other twenty-three properties as Nothing, which the model
      ' allows because all of them are nullable. The key setter skips equal values, so
      ' CreateGarrinixDB(Nothing) or CreateGarrinixDB("") returns an object whose key is still Nothing
      ' and throws nothing.
      Dim entity As New GarrinixDB()
      ' For CreateGarrinixDB("A1") the test Nothing <> "A1" is True, so the setter validates and
      ' stores "A1" and raises both reports; the new object is detached, so no context records
      ' them yet.
      entity.nome = nome
      Return entity
   End Function

#End Region

#Region "Primitive Properties"

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
   Public Property nome() As String
      Get
         ' Reads go straight to the field with no validation or notification, so a key the factory
         ' left as Nothing reads back as Nothing.
         Return Me._nome
      End Get
      Set(ByVal value As String)
         ' VB string comparison treats Nothing and "" as equal, so this test decides which writes
         ' reach validation. With a current key of "K1", assigning "K1" does nothing, assigning ""
         ' stores "", and assigning Nothing passes the test and reaches the non-nullable check
         ' below. With a current key of Nothing, both "" and Nothing are skipped silently.
         If Me._nome <> value Then
            ' Runs before anything changes, so an implementation in another part of the class sees
            ' the old key in _nome and the proposed one in value; with no implementation the call
            ' does nothing.
            Me.OnnomeChanging(value)
            ' Must come before the field is written so the tracker can capture the original key;
            ' for an entity a context already tracks as unchanged or modified, Entity Framework
            ' rejects a key change at this call, before the field is touched.
            Me.ReportPropertyChanging("nome")
            ' False marks the key as non-nullable, so SetValidValue rejects Nothing with an
            ' exception and _nome keeps its old value; any other string, "" included, is stored as
            ' given.
            Me._nome = StructuralObject.SetValidValue(value, False)
            ' Pairs with the changing report above; the name passed to both calls must equal the
            ' property name because the tracker looks the member up by it.
            Me.ReportPropertyChanged("nome")
            ' Runs last, after the tracker has seen the new value, so an implementation can read
            ' the updated nome.
            Me.OnnomeChanged()
         End If
      End Set
   End Property
   ''' <summary>
   ''' Backing field for the entity key; it starts as Nothing and changes only through the nome
   ''' setter.
   ''' </summary>
   Private _nome As String
   Partial Private Sub OnnomeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnnomeChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property PathGarrinix() As String
      Get
         ' Returns the field unchanged, so callers must expect Nothing on a new object or on a row
         ' whose column is null.
         Return Me._PathGarrinix
      End Get
      Set(ByVal value As String)
         ' Unlike the key setter there is no equality check here. Every assignment, even of the
         ' current value, raises both notifications and the change tracker records PathGarrinix as
         ' modified. The same holds for every setter below.
         Me.OnPathGarrinixChanging(value)
         ' Because the setter has no equality test, assigning back the value it already holds
         ' still puts this column into the next update the context sends.
         Me.ReportPropertyChanging("PathGarrinix")
         ' True marks the column nullable, so SetValidValue accepts Nothing as well as any string
         ' and returns the value unchanged; every optional setter below passes True the same way.
         Me._PathGarrinix = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("PathGarrinix")
         Me.OnPathGarrinixChanged()
      End Set
   End Property
   ''' <summary>
   ''' Backing field; Nothing until it is assigned or loaded.
   ''' </summary>
   Private _PathGarrinix As String
   Partial Private Sub OnPathGarrinixChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnPathGarrinixChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property PathArchivi() As String
      Get
         Return Me._PathArchivi
      End Get
      Set(ByVal value As String)
         ' The changing report must precede the write so the tracker records the prior value;
         ' moving the assignment above it would record the new value as the original.
         Me.OnPathArchiviChanging(value)
         Me.ReportPropertyChanging("PathArchivi")
         ' Nothing and "" stay distinct here: each is stored as given, so readers may see either
         ' for an empty value.
         Me._PathArchivi = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("PathArchivi")
         Me.OnPathArchiviChanged()
      End Set
   End Property
   ''' <summary>
   ''' Backing field; changed only through the PathArchivi setter.
   ''' </summary>
   Private _PathArchivi As String
   Partial Private Sub OnPathArchiviChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnPathArchiviChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property Timbro() As String
      Get
         ' Returns whatever was last stored, including "" or Nothing, since the setter accepts
         ' both without change.
         Return Me._Timbro
      End Get
      Set(ByVal value As String)
         Me.OnTimbroChanging(value)
         Me.ReportPropertyChanging("Timbro")
         ' Validation with True rejects no string, so the only checks left on this path are those
         ' in the partial hooks.
         Me._Timbro = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("Timbro")
         Me.OnTimbroChanged()
      End Set
   End Property
   ''' <summary>
   ''' Backing field for Timbro.
   ''' </summary>
   Private _Timbro As String
   Partial Private Sub OnTimbroChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnTimbroChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property TimbroSPE() As String
      Get
         Return Me._TimbroSPE
      End Get
      Set(ByVal value As String)
         Me.OnTimbroSPEChanging(value)
         Me.ReportPropertyChanging("TimbroSPE")
         ' As with Timbro, SetValidValue cannot fail on this setter, so an exception during
         ' assignment can come only from the hooks or the tracker reports.
         Me._TimbroSPE = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("TimbroSPE")
         Me.OnTimbroSPEChanged()
      End Set
   End Property
   Private _TimbroSPE As String
   Partial Private Sub OnTimbroSPEChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnTimbroSPEChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property TimbroCER() As String
      Get
         Return Me._TimbroCER
      End Get
      Set(ByVal value As String)
         Me.OnTimbroCERChanging(value)
         Me.ReportPropertyChanging("TimbroCER")
         ' Stores the value even when it equals the current one, so both hooks run on every
         ' assignment.
         Me._TimbroCER = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("TimbroCER")
         Me.OnTimbroCERChanged()
      End Set
   End Property
   Private _TimbroCER As String
   Partial Private Sub OnTimbroCERChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnTimbroCERChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwUsaTabLoc() As String
      Get
         Return Me._xpwUsaTabLoc
      End Get
      Set(ByVal value As String)
         Me.OnxpwUsaTabLocChanging(value)
         Me.ReportPropertyChanging("xpwUsaTabLoc")
         ' The class parses nothing: any text is stored verbatim, and how the value is read is
         ' left to callers.
         Me._xpwUsaTabLoc = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwUsaTabLoc")
         Me.OnxpwUsaTabLocChanged()
      End Set
   End Property
   Private _xpwUsaTabLoc As String
   Partial Private Sub OnxpwUsaTabLocChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwUsaTabLocChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwUsaBDFLoc() As String
      Get
         Return Me._xpwUsaBDFLoc
      End Get
      Set(ByVal value As String)
         Me.OnxpwUsaBDFLocChanging(value)
         Me.ReportPropertyChanging("xpwUsaBDFLoc")
         ' Same order as the other optional setters; the string names in the two reports must stay
         ' in step with the property name if it is ever renamed.
         Me._xpwUsaBDFLoc = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwUsaBDFLoc")
         Me.OnxpwUsaBDFLocChanged()
      End Set
   End Property
   Private _xpwUsaBDFLoc As String
   Partial Private Sub OnxpwUsaBDFLocChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwUsaBDFLocChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwRAS_Nome() As String
      Get
         Return Me._xpwRAS_Nome
      End Get
      Set(ByVal value As String)
         Me.OnxpwRAS_NomeChanging(value)
         Me.ReportPropertyChanging("xpwRAS_Nome")
         ' The hook pair around this assignment is the only place a partial implementation can
         ' check or react to the value, because the field is private and the getter has no hook.
         Me._xpwRAS_Nome = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwRAS_Nome")
         Me.OnxpwRAS_NomeChanged()
      End Set
   End Property
   Private _xpwRAS_Nome As String
   Partial Private Sub OnxpwRAS_NomeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwRAS_NomeChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwRAS_Utente() As String
      Get
         Return Me._xpwRAS_Utente
      End Get
      Set(ByVal value As String)
         Me.OnxpwRAS_UtenteChanging(value)
         Me.ReportPropertyChanging("xpwRAS_Utente")
         ' When a data contract serializer restores this entity, it writes through this setter, so
         ' the hooks and reports also run during deserialization.
         Me._xpwRAS_Utente = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwRAS_Utente")
         Me.OnxpwRAS_UtenteChanged()
      End Set
   End Property
   Private _xpwRAS_Utente As String
   Partial Private Sub OnxpwRAS_UtenteChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwRAS_UtenteChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwRAS_PassW() As String
      Get
         Return Me._xpwRAS_PassW
      End Get
      Set(ByVal value As String)
         Me.OnxpwRAS_PassWChanging(value)
         Me.ReportPropertyChanging("xpwRAS_PassW")
         ' SetValidValue returns the same string, and DataMember includes this property in data
         ' contract output like every other property.
         Me._xpwRAS_PassW = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwRAS_PassW")
         Me.OnxpwRAS_PassWChanged()
      End Set
   End Property
   Private _xpwRAS_PassW As String
   Partial Private Sub OnxpwRAS_PassWChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwRAS_PassWChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwRAS_Close() As String
      Get
         Return Me._xpwRAS_Close
      End Get
      Set(ByVal value As String)
         Me.OnxpwRAS_CloseChanging(value)
         Me.ReportPropertyChanging("xpwRAS_Close")
         ' Every assignment raises the changing and changed reports once each, so listeners see
         ' exactly one pair per write, even for repeated values.
         Me._xpwRAS_Close = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwRAS_Close")
         Me.OnxpwRAS_CloseChanged()
      End Set
   End Property
   Private _xpwRAS_Close As String
   Partial Private Sub OnxpwRAS_CloseChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwRAS_CloseChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwVPN_Nome() As String
      Get
         Return Me._xpwVPN_Nome
      End Get
      Set(ByVal value As String)
         Me.OnxpwVPN_NomeChanging(value)
         Me.ReportPropertyChanging("xpwVPN_Nome")
         ' The validate step and the hooks have the same shape on every optional property, so a
         ' change to this sequence has to be repeated in each setter to keep behavior uniform.
         Me._xpwVPN_Nome = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwVPN_Nome")
         Me.OnxpwVPN_NomeChanged()
      End Set
   End Property
   Private _xpwVPN_Nome As String
   Partial Private Sub OnxpwVPN_NomeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwVPN_NomeChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwVPN_Utente() As String
      Get
         Return Me._xpwVPN_Utente
      End Get
      Set(ByVal value As String)
         Me.OnxpwVPN_UtenteChanging(value)
         Me.ReportPropertyChanging("xpwVPN_Utente")
         ' The tracker marks only the properties that are assigned, so setting this property alone
         ' leaves the other columns out of the update.
         Me._xpwVPN_Utente = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwVPN_Utente")
         Me.OnxpwVPN_UtenteChanged()
      End Set
   End Property
   Private _xpwVPN_Utente As String
   Partial Private Sub OnxpwVPN_UtenteChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwVPN_UtenteChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwVPN_PassW() As String
      Get
         Return Me._xpwVPN_PassW
      End Get
      Set(ByVal value As String)
         Me.OnxpwVPN_PassWChanging(value)
         Me.ReportPropertyChanging("xpwVPN_PassW")
         ' Stored as given; no trimming or case change happens before the value reaches the field.
         Me._xpwVPN_PassW = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwVPN_PassW")
         Me.OnxpwVPN_PassWChanged()
      End Set
   End Property
   Private _xpwVPN_PassW As String
   Partial Private Sub OnxpwVPN_PassWChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwVPN_PassWChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwVPN_Close() As String
      Get
         Return Me._xpwVPN_Close
      End Get
      Set(ByVal value As String)
         Me.OnxpwVPN_CloseChanging(value)
         Me.ReportPropertyChanging("xpwVPN_Close")
         ' The changed report comes before the second hook, so an implementation of that hook runs
         ' after listeners have been told of the new value.
         Me._xpwVPN_Close = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwVPN_Close")
         Me.OnxpwVPN_CloseChanged()
      End Set
   End Property
   Private _xpwVPN_Close As String
   Partial Private Sub OnxpwVPN_CloseChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwVPN_CloseChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property UtenteAccesso() As String
      Get
         Return Me._UtenteAccesso
      End Get
      Set(ByVal value As String)
         Me.OnUtenteAccessoChanging(value)
         Me.ReportPropertyChanging("UtenteAccesso")
         ' A detached object still runs both reports, but no context records them, so the modified
         ' state starts only once the entity is attached.
         Me._UtenteAccesso = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("UtenteAccesso")
         Me.OnUtenteAccessoChanged()
      End Set
   End Property
   Private _UtenteAccesso As String
   Partial Private Sub OnUtenteAccessoChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnUtenteAccessoChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property lastPassword() As String
      Get
         Return Me._lastPassword
      End Get
      Set(ByVal value As String)
         Me.OnlastPasswordChanging(value)
         Me.ReportPropertyChanging("lastPassword")
         ' Same sequence as the other optional setters; Nothing is a valid value and clears the
         ' stored string.
         Me._lastPassword = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("lastPassword")
         Me.OnlastPasswordChanged()
      End Set
   End Property
   Private _lastPassword As String
   Partial Private Sub OnlastPasswordChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnlastPasswordChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property savePassword() As String
      Get
         Return Me._savePassword
      End Get
      Set(ByVal value As String)
         Me.OnsavePasswordChanging(value)
         Me.ReportPropertyChanging("savePassword")
         ' Stored as a string like the rest, with no conversion; any text is kept as given.
         Me._savePassword = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("savePassword")
         Me.OnsavePasswordChanged()
      End Set
   End Property
   Private _savePassword As String
   Partial Private Sub OnsavePasswordChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnsavePasswordChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwCreaLogs() As String
      Get
         Return Me._xpwCreaLogs
      End Get
      Set(ByVal value As String)
         Me.OnxpwCreaLogsChanging(value)
         Me.ReportPropertyChanging("xpwCreaLogs")
         ' Assigning Nothing is accepted and, on a tracked entity, marks the column modified so
         ' that null is written on save.
         Me._xpwCreaLogs = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwCreaLogs")
         Me.OnxpwCreaLogsChanged()
      End Set
   End Property
   Private _xpwCreaLogs As String
   Partial Private Sub OnxpwCreaLogsChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwCreaLogsChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwINIWhite() As String
      Get
         Return Me._xpwINIWhite
      End Get
      Set(ByVal value As String)
         Me.OnxpwINIWhiteChanging(value)
         Me.ReportPropertyChanging("xpwINIWhite")
         ' The changing hook receives the proposed value before the field changes, so it can
         ' compare value with _xpwINIWhite.
         Me._xpwINIWhite = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwINIWhite")
         Me.OnxpwINIWhiteChanged()
      End Set
   End Property
   Private _xpwINIWhite As String
   Partial Private Sub OnxpwINIWhiteChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwINIWhiteChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property xpwLanUser() As String
      Get
         Return Me._xpwLanUser
      End Get
      Set(ByVal value As String)
         Me.OnxpwLanUserChanging(value)
         Me.ReportPropertyChanging("xpwLanUser")
         ' No equality test, so assigning a value equal to the current one still changes the
         ' entity state from unchanged to modified on a tracked object.
         Me._xpwLanUser = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("xpwLanUser")
         Me.OnxpwLanUserChanged()
      End Set
   End Property
   Private _xpwLanUser As String
   Partial Private Sub OnxpwLanUserChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnxpwLanUserChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property usaAgenda() As String
      Get
         Return Me._usaAgenda
      End Get
      Set(ByVal value As String)
         Me.OnusaAgendaChanging(value)
         Me.ReportPropertyChanging("usaAgenda")
         ' Same hook, report, validate, report, hook order as each other optional setter; only the
         ' field and the name strings differ.
         Me._usaAgenda = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("usaAgenda")
         Me.OnusaAgendaChanged()
      End Set
   End Property
   Private _usaAgenda As String
   Partial Private Sub OnusaAgendaChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnusaAgendaChanged()
   End Sub

   ''' <summary>
   ''' No Metadata Documentation available.
   ''' </summary>
   <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
   Public Property Filler() As String
      Get
         Return Me._Filler
      End Get
      Set(ByVal value As String)
         Me.OnFillerChanging(value)
         Me.ReportPropertyChanging("Filler")
         ' Accepts Nothing and any string, and is written and serialized like every other column.
         Me._Filler = StructuralObject.SetValidValue(value, True)
         Me.ReportPropertyChanged("Filler")
         Me.OnFillerChanged()
      End Set
   End Property
   ''' <summary>
   ''' Backing field for Filler; Nothing until it is assigned or loaded.
   ''' </summary>
   Private _Filler As String
   Partial Private Sub OnFillerChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnFillerChanged()
   End Sub

#End Region

End Class
