Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' There are no comments for Garrinix.MSSQL.tabespat in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="tabespat"), _
 DataContract(IsReference:=True)> _
Public Class tabespat
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto tabespat.
    ''' </summary>
    ''' <param name="numvoce">Valore iniziale della proprietà numvoce</param>
    Public Shared Function Createtabespat(numvoce As Short) As tabespat
        ' The local variable has the same name as the class and shadows the type name, so
        ' tabespat.numvoce on the next line is an instance access. The key is assigned through the
        ' public setter, so it passes the same equality guard as any later assignment. With
        ' numvoce 0, the guard compares 0 against the field's default 0, and no notification is
        ' sent.
        Dim tabespat As New tabespat()
        tabespat.numvoce = numvoce
        Return tabespat
    End Function
#End Region
#Region "Proprietà scalari"

    ''' <summary>
    ''' EntityKeyProperty:=True makes numvoce the identity that an ObjectContext uses for tabespat,
    ''' and IsNullable:=False matches its non-nullable Short type. DataMember includes the property
    ''' when DataContractSerializer writes the entity.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property numvoce() As Short
        Get
            Return _numvoce
        End Get
        Set(value As Short)
            ' The guard makes an assignment of the current value a no-op. The Entity Framework
            ' rejects a change notification on a key member of an entity tracked with a permanent
            ' key, so without this check, re-assigning the same number to an attached entity would
            ' fail as well. Example: the field holds 7 and 7 is assigned, so nothing is reported.
            ' The field holds 7 and 8 is assigned, so both notifications run.
            If _numvoce <> value Then
                ReportPropertyChanging("numvoce")
                ' SetValidValue on a plain Short hands back the value as given, so the field
                ' simply receives value between the two notifications.
                _numvoce = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("numvoce")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key, 0 until the factory, a materializing query or the setter assigns
    ''' it.
    ''' </summary>
    Private _numvoce As Short

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property numes() As Global.System.Nullable(Of Short)
        Get
            Return _numes
        End Get
        Set(value As Global.System.Nullable(Of Short))
            ' This setter has no equality guard, so every assignment raises both notifications. On
            ' a tracked entity, numes is recorded as modified even when the same value is written
            ' back.
            ReportPropertyChanging("numes")
            ' SetValidValue on a Nullable(Of Short) accepts Nothing, in line with
            ' IsNullable:=True, and returns the value unchanged.
            _numes = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes")
        End Set
    End Property
    Private _numes As Global.System.Nullable(Of Short)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property articolo() As String
        Get
            Return _articolo
        End Get
        Set(value As String)
            ReportPropertyChanging("articolo")
            ' Passing True tells SetValidValue that Nothing is acceptable for articolo. The key
            ' setters below pass False instead, and there Nothing raises a ConstraintException.
            _articolo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("articolo")
        End Set
    End Property
    Private _articolo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property dexEsenz() As String
        Get
            Return _dexEsenz
        End Get
        Set(value As String)
            ReportPropertyChanging("dexEsenz")
            ' Same pattern as articolo: the changing notification, then the value checked with
            ' Nothing allowed, then the changed notification. Any assignment, even of an equal
            ' string, marks dexEsenz as modified on a tracked entity.
            _dexEsenz = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dexEsenz")
        End Set
    End Property
    Private _dexEsenz As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property esFarma() As String
        Get
            Return _esFarma
        End Get
        Set(value As String)
            ReportPropertyChanging("esFarma")
            _esFarma = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("esFarma")
        End Set
    End Property
    Private _esFarma As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property esPrest() As String
        Get
            Return _esPrest
        End Get
        Set(value As String)
            ReportPropertyChanging("esPrest")
            _esPrest = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("esPrest")
        End Set
    End Property
    Private _esPrest As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ICD() As String
        Get
            Return _ICD
        End Get
        Set(value As String)
            ReportPropertyChanging("ICD")
            _ICD = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ICD")
        End Set
    End Property
    Private _ICD As String

    ''' <summary>
    ''' This class spells BiffaAR, Limitazione and p_ModTicket with different capitals from
    ''' tabestat's biffaAR, limitazione and p_modTicket. Each name must keep matching its own
    ''' entity in ModelGarrinixBTR, so making the spelling uniform across the two classes would
    ''' break the mapping.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property BiffaAR() As String
        Get
            Return _BiffaAR
        End Get
        Set(value As String)
            ' Both notification calls name the property exactly as it is declared, including the
            ' capital B, because the tracker looks the member up by that string. The same holds
            ' for every other setter in these classes.
            ReportPropertyChanging("BiffaAR")
            _BiffaAR = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("BiffaAR")
        End Set
    End Property
    Private _BiffaAR As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property modTicket() As String
        Get
            Return _modTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("modTicket")
            ' modTicket is spelled the same way here and in tabestat, unlike the pairs named in
            ' the note above BiffaAR.
            _modTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("modTicket")
        End Set
    End Property
    Private _modTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property modPosTicket() As String
        Get
            Return _modPosTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("modPosTicket")
            _modPosTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("modPosTicket")
        End Set
    End Property
    Private _modPosTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Limitazione() As String
        Get
            Return _Limitazione
        End Get
        Set(value As String)
            ReportPropertyChanging("Limitazione")
            _Limitazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Limitazione")
        End Set
    End Property
    Private _Limitazione As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_BiffaAR() As String
        Get
            Return _p_BiffaAR
        End Get
        Set(value As String)
            ReportPropertyChanging("p_BiffaAR")
            _p_BiffaAR = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_BiffaAR")
        End Set
    End Property
    Private _p_BiffaAR As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_ModTicket() As String
        Get
            Return _p_ModTicket
        End Get
        Set(value As String)
            ' The reported name keeps the capital M of the property, so ReportPropertyChanging and
            ' ReportPropertyChanged stay in step with the declared member.
            ReportPropertyChanging("p_ModTicket")
            _p_ModTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_ModTicket")
        End Set
    End Property
    Private _p_ModTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_modPosTicket() As String
        Get
            Return _p_modPosTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("p_modPosTicket")
            _p_modPosTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_modPosTicket")
        End Set
    End Property
    Private _p_modPosTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_Limitazione() As String
        Get
            Return _p_Limitazione
        End Get
        Set(value As String)
            ReportPropertyChanging("p_Limitazione")
            _p_Limitazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_Limitazione")
        End Set
    End Property
    Private _p_Limitazione As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property UltimoAgg() As Global.System.Nullable(Of Integer)
        Get
            Return _UltimoAgg
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("UltimoAgg")
            ' Nullable(Of Integer) goes through SetValidValue unchanged, so Nothing can be stored
            ' and is reported like any other value.
            _UltimoAgg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("UltimoAgg")
        End Set
    End Property
    Private _UltimoAgg As Global.System.Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property escludi() As String
        Get
            Return _escludi
        End Get
        Set(value As String)
            ReportPropertyChanging("escludi")
            _escludi = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("escludi")
        End Set
    End Property
    Private _escludi As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ticket() As String
        Get
            Return _ticket
        End Get
        Set(value As String)
            ReportPropertyChanging("ticket")
            ' Like the other non-key strings, ticket accepts Nothing and always raises both
            ' notifications, whether or not the text differs from the stored one.
            _ticket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Buco() As String
        Get
            Return _Buco
        End Get
        Set(value As String)
            ReportPropertyChanging("Buco")
            _Buco = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Buco")
        End Set
    End Property
    Private _Buco As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set(value As String)
            ReportPropertyChanging("Filler")
            ' Filler is the last mapped member of tabespat. Its setter follows the same
            ' nullable-string pattern, with no equality check.
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

#End Region

End Class

'''<summary>
''' There are no comments for Garrinix.MSSQL.tabestat in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="tabestat"), _
 DataContract(IsReference:=True)> _
Public Class tabestat
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto tabestat.
    ''' </summary>
    ''' <param name="numvoce">Valore iniziale della proprietà numvoce</param>
    Public Shared Function Createtabestat(numvoce As Short) As tabestat
        ' The local variable named like the class shadows the type, so tabestat.numvoce is an
        ' instance member. As in Createtabespat, passing 0 leaves the field at its default without
        ' any notification.
        Dim tabestat As New tabestat()
        tabestat.numvoce = numvoce
        Return tabestat
    End Function
#End Region
#Region "Proprietà scalari"

    ''' <summary>
    ''' numvoce is again the sole key property, this time for the tabestat entity. Its values are
    ''' independent of the numvoce of tabespat, since each class maps to its own entity type.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property numvoce() As Short
        Get
            Return _numvoce
        End Get
        Set(value As Short)
            ' The same guard as in tabespat: an equal value is ignored, so re-assigning the key of
            ' an attached tabestat does not reach the key-change rejection in the change tracker.
            If _numvoce <> value Then
                ReportPropertyChanging("numvoce")
                _numvoce = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("numvoce")
            End If
        End Set
    End Property
    Private _numvoce As Short

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property numes() As Global.System.Nullable(Of Short)
        Get
            Return _numes
        End Get
        Set(value As Global.System.Nullable(Of Short))
            ReportPropertyChanging("numes")
            ' No guard: an assignment of the same Short? still marks numes as modified when the
            ' entity is tracked.
            _numes = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("numes")
        End Set
    End Property
    Private _numes As Global.System.Nullable(Of Short)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property codice() As String
        Get
            Return _codice
        End Get
        Set(value As String)
            ReportPropertyChanging("codice")
            ' In tabestat, codice is an ordinary nullable column set with SetValidValue(value,
            ' True). tabistat declares a property of the same name as part of its key, and the two
            ' are unrelated.
            _codice = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("codice")
        End Set
    End Property
    Private _codice As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property dex() As String
        Get
            Return _dex
        End Get
        Set(value As String)
            ReportPropertyChanging("dex")
            _dex = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dex")
        End Set
    End Property
    Private _dex As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property esFarma() As String
        Get
            Return _esFarma
        End Get
        Set(value As String)
            ReportPropertyChanging("esFarma")
            _esFarma = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("esFarma")
        End Set
    End Property
    Private _esFarma As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property esPrest() As String
        Get
            Return _esPrest
        End Get
        Set(value As String)
            ReportPropertyChanging("esPrest")
            _esPrest = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("esPrest")
        End Set
    End Property
    Private _esPrest As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ICD() As String
        Get
            Return _ICD
        End Get
        Set(value As String)
            ReportPropertyChanging("ICD")
            _ICD = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ICD")
        End Set
    End Property
    Private _ICD As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property biffaAR() As String
        Get
            Return _biffaAR
        End Get
        Set(value As String)
            ReportPropertyChanging("biffaAR")
            ' The reported names use the lower-case spellings declared in this class: biffaAR,
            ' limitazione, p_biffaAR, p_modTicket and p_limitazione.
            _biffaAR = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("biffaAR")
        End Set
    End Property
    Private _biffaAR As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property modTicket() As String
        Get
            Return _modTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("modTicket")
            _modTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("modTicket")
        End Set
    End Property
    Private _modTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property modPosTicket() As String
        Get
            Return _modPosTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("modPosTicket")
            _modPosTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("modPosTicket")
        End Set
    End Property
    Private _modPosTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property limitazione() As String
        Get
            Return _limitazione
        End Get
        Set(value As String)
            ReportPropertyChanging("limitazione")
            ' limitazione accepts Nothing and always notifies, matching the other non-key strings
            ' of tabestat.
            _limitazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("limitazione")
        End Set
    End Property
    Private _limitazione As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_biffaAR() As String
        Get
            Return _p_biffaAR
        End Get
        Set(value As String)
            ReportPropertyChanging("p_biffaAR")
            _p_biffaAR = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_biffaAR")
        End Set
    End Property
    Private _p_biffaAR As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_modTicket() As String
        Get
            Return _p_modTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("p_modTicket")
            _p_modTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_modTicket")
        End Set
    End Property
    Private _p_modTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_modPosTicket() As String
        Get
            Return _p_modPosTicket
        End Get
        Set(value As String)
            ReportPropertyChanging("p_modPosTicket")
            _p_modPosTicket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_modPosTicket")
        End Set
    End Property
    Private _p_modPosTicket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property p_limitazione() As String
        Get
            Return _p_limitazione
        End Get
        Set(value As String)
            ReportPropertyChanging("p_limitazione")
            _p_limitazione = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("p_limitazione")
        End Set
    End Property
    Private _p_limitazione As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property UltimoAgg() As Global.System.Nullable(Of Integer)
        Get
            Return _UltimoAgg
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("UltimoAgg")
            ' UltimoAgg has the same Nullable(Of Integer) type and setter pattern as in tabespat.
            _UltimoAgg = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("UltimoAgg")
        End Set
    End Property
    Private _UltimoAgg As Global.System.Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property escludi() As String
        Get
            Return _escludi
        End Get
        Set(value As String)
            ReportPropertyChanging("escludi")
            _escludi = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("escludi")
        End Set
    End Property
    Private _escludi As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property ticket() As String
        Get
            Return _ticket
        End Get
        Set(value As String)
            ReportPropertyChanging("ticket")
            _ticket = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ticket")
        End Set
    End Property
    Private _ticket As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property buco() As String
        Get
            Return _buco
        End Get
        Set(value As String)
            ReportPropertyChanging("buco")
            _buco = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("buco")
        End Set
    End Property
    Private _buco As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property note() As String
        Get
            Return _note
        End Get
        Set(value As String)
            ReportPropertyChanging("note")
            ' note takes the final position in tabestat where tabespat has Filler. It accepts
            ' Nothing and notifies on every assignment.
            _note = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("note")
        End Set
    End Property
    Private _note As String

#End Region

End Class

'''<summary>
''' There are no comments for Garrinix.MSSQL.TabExtra in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="TabExtra"), _
 DataContract(IsReference:=True)> _
Public Class TabExtra
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto TabExtra.
    ''' </summary>
    ''' <param name="cod">Valore iniziale della proprietà cod</param>
    Public Shared Function CreateTabExtra(cod As String) As TabExtra
        ' The key is a string here, and it is set through the guarded setter described below. For
        ' this reason CreateTabExtra(Nothing) does not throw, even though cod is non-nullable.
        Dim tabExtra As New TabExtra()
        tabExtra.cod = cod
        Return tabExtra
    End Function
#End Region
#Region "Proprietà scalari"

    ''' <summary>
    ''' cod is the string key of TabExtra. IsNullable:=False is enforced only when SetValidValue
    ''' actually runs in the setter.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property cod() As String
        Get
            Return _cod
        End Get
        Set(value As String)
            ' VB string comparison treats Nothing and "" as equal. On a new instance, where the
            ' field is Nothing, assigning Nothing or "" makes this test False. The setter then
            ' does nothing, and cod stays Nothing without any ConstraintException. Example:
            ' CreateTabExtra("") returns an entity whose cod is Nothing, not "". Assigning "A"
            ' makes the test True and stores "A".
            If _cod <> value Then
                ReportPropertyChanging("cod")
                ' False makes SetValidValue throw a ConstraintException for Nothing. Given the
                ' guard, this happens only when the field holds a non-empty string and Nothing is
                ' assigned. ReportPropertyChanging has already run by then, and the field keeps
                ' its old value.
                _cod = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("cod")
            End If
        End Set
    End Property
    Private _cod As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property dex() As String
        Get
            Return _dex
        End Get
        Set(value As String)
            ReportPropertyChanging("dex")
            ' Non-key string: Nothing is allowed, and both notifications fire even for an
            ' unchanged value.
            _dex = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("dex")
        End Set
    End Property
    Private _dex As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set(value As String)
            ReportPropertyChanging("tipo")
            _tipo = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("tipo")
        End Set
    End Property
    Private _tipo As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property aut() As String
        Get
            Return _aut
        End Get
        Set(value As String)
            ReportPropertyChanging("aut")
            _aut = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("aut")
        End Set
    End Property
    Private _aut As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property prezzo() As Global.System.Nullable(Of Integer)
        Get
            Return _prezzo
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("prezzo")
            ' prezzo is a Nullable(Of Integer), passed through SetValidValue as is, so Nothing
            ' clears the price column value.
            _prezzo = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("prezzo")
        End Set
    End Property
    Private _prezzo As Global.System.Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property classe() As String
        Get
            Return _classe
        End Get
        Set(value As String)
            ReportPropertyChanging("classe")
            _classe = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("classe")
        End Set
    End Property
    Private _classe As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property cValuta() As String
        Get
            Return _cValuta
        End Get
        Set(value As String)
            ReportPropertyChanging("cValuta")
            ' cValuta follows the nullable-string pattern. Nothing is accepted and every
            ' assignment is reported.
            _cValuta = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("cValuta")
        End Set
    End Property
    Private _cValuta As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property scodacn() As String
        Get
            Return _scodacn
        End Get
        Set(value As String)
            ReportPropertyChanging("scodacn")
            _scodacn = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("scodacn")
        End Set
    End Property
    Private _scodacn As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(value As String)
            ReportPropertyChanging("filler")
            ' filler, lower case here, is the last mapped member of TabExtra and is reported under
            ' that exact spelling.
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class

'''<summary>
''' There are no comments for Garrinix.MSSQL.tabFtRsk in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="tabFtRsk"), _
 DataContract(IsReference:=True)> _
Public Class tabFtRsk
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto tabFtRsk.
    ''' </summary>
    ''' <param name="codRischio">Valore iniziale della proprietà CodRischio</param>
    Public Shared Function CreatetabFtRsk(codRischio As String) As tabFtRsk
        ' Inside the function, codRischio resolves to the parameter, because a local name hides
        ' the member in VB. tabFtRsk.CodRischio reaches the property through the local instance
        ' that shadows the class name.
        Dim tabFtRsk As New tabFtRsk()
        tabFtRsk.CodRischio = codRischio
        Return tabFtRsk
    End Function
#End Region
#Region "Proprietà scalari"
    ''' <summary>
    ''' CodRischio is the only key of tabFtRsk and the only member declared non-nullable.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property CodRischio() As String
        Get
            Return _CodRischio
        End Get
        Set(value As String)
            ' The same guard as TabExtra.cod: Nothing and "" compare equal to a Nothing field, so
            ' neither one reaches SetValidValue on a fresh instance. A real change triggers both
            ' notifications, and a ConstraintException if the new value is Nothing.
            If _CodRischio <> value Then
                ReportPropertyChanging("CodRischio")
                _CodRischio = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("CodRischio")
            End If
        End Set
    End Property
    Private _CodRischio As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property DexRischio() As String
        Get
            Return _DexRischio
        End Get
        Set(value As String)
            ReportPropertyChanging("DexRischio")
            ' DexRischio and TipoRischio accept Nothing and notify on every assignment, with no
            ' equality check.
            _DexRischio = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("DexRischio")
        End Set
    End Property
    Private _DexRischio As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property TipoRischio() As String
        Get
            Return _TipoRischio
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoRischio")
            _TipoRischio = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("TipoRischio")
        End Set
    End Property
    Private _TipoRischio As String

#End Region

End Class

'''<summary>
''' There are no comments for Garrinix.MSSQL.TabICDIX in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="TabICDIX"), _
 DataContract(IsReference:=True)> _
Public Class TabICDIX
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto TabICDIX.
    ''' </summary>
    ''' <param name="icdCod">Valore iniziale della proprietà icdCod</param>
    Public Shared Function CreateTabICDIX(icdCod As String) As TabICDIX
        ' The factory sets only icdCod. Filler and icdDex stay Nothing until they are assigned or
        ' loaded.
        Dim tabICDIX As New TabICDIX()
        tabICDIX.icdCod = icdCod
        Return tabICDIX
    End Function
#End Region
#Region "Proprietà scalari"

    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property icdCod() As String
        Get
            Return _icdCod
        End Get
        Set(value As String)
            ' Guarded key setter: an equal value, or Nothing versus "", skips the notifications. A
            ' different value goes to SetValidValue with False, which throws a ConstraintException
            ' on Nothing.
            If _icdCod <> value Then
                ReportPropertyChanging("icdCod")
                _icdCod = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("icdCod")
            End If
        End Set
    End Property
    Private _icdCod As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Filler() As String
        Get
            Return _Filler
        End Get
        Set(value As String)
            ReportPropertyChanging("Filler")
            ' Filler is declared before icdDex here, and that order has no effect on mapping,
            ' which goes by the property names in the attributes.
            _Filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Filler")
        End Set
    End Property
    Private _Filler As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property icdDex() As String
        Get
            Return _icdDex
        End Get
        Set(value As String)
            ReportPropertyChanging("icdDex")
            ' icdDex accepts Nothing and marks itself modified on every assignment.
            _icdDex = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("icdDex")
        End Set
    End Property
    Private _icdDex As String

#End Region

End Class

'''<summary>
''' There are no comments for Garrinix.MSSQL.tabistat in the schema.
'''</summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="ModelGarrinixBTR", Name:="tabistat"), _
 DataContract(IsReference:=True)> _
Public Class tabistat
    Inherits EntityObject

#Region "Metodo factory"
    ''' <summary>
    ''' Crea un nuovo oggetto tabistat.
    ''' </summary>
    ''' <param name="codice">Valore iniziale della proprietà codice</param>
    ''' <param name="dex">Valore iniziale della proprietà dex</param>
    Public Shared Function Createtabistat(codice As String, dex As String) As tabistat
        ' tabistat has a composite key, so the factory needs both parts. codice is assigned first
        ' and dex second, each through its own guarded setter. Passing Nothing or "" for either
        ' part leaves that part Nothing without an exception, as with TabExtra.cod.
        Dim tabistat As New tabistat()
        tabistat.codice = codice
        tabistat.dex = dex
        Return tabistat
    End Function
#End Region
#Region "Proprietà scalari"

    ''' <summary>
    ''' tab is the one non-key numeric member of tabistat. Nothing is allowed, and a change is
    ''' reported even when the value is equal.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property tab() As Global.System.Nullable(Of Short)
        Get
            Return _tab
        End Get
        Set(value As Global.System.Nullable(Of Short))
            ReportPropertyChanging("tab")
            _tab = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("tab")
        End Set
    End Property
    Private _tab As Global.System.Nullable(Of Short)

    ''' <summary>
    ''' First half of the key. EntityKeyProperty:=True on both codice and dex means an ObjectContext
    ''' identifies a tabistat by the pair, so two rows can share a codice if their dex differs.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property codice() As String
        Get
            Return _codice
        End Get
        Set(value As String)
            ' The guard protects this key part as it does single keys. A changed value on a
            ' tracked entity is still subject to the change tracker's key rules once
            ' ReportPropertyChanging runs.
            If _codice <> value Then
                ReportPropertyChanging("codice")
                _codice = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("codice")
            End If
        End Set
    End Property
    Private _codice As String

    <EdmScalarProperty(IsNullable:=False, EntityKeyProperty:=True), DataMember()> _
    Public Property dex() As String
        Get
            Return _dex
        End Get
        Set(value As String)
            ' dex is a key part here, so unlike the dex of tabestat and TabExtra, its setter
            ' checks for equality and passes False to SetValidValue.
            If _dex <> value Then
                ReportPropertyChanging("dex")
                ' A Nothing that passes the guard, meaning the field held a non-empty string,
                ' makes SetValidValue raise a ConstraintException after the changing notification
                ' has gone out.
                _dex = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("dex")
            End If
        End Set
    End Property
    Private _dex As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property filler() As String
        Get
            Return _filler
        End Get
        Set(value As String)
            ' filler is the last mapped member of tabistat. It accepts Nothing and reports every
            ' assignment under its lower-case name.
            ReportPropertyChanging("filler")
            _filler = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("filler")
        End Set
    End Property
    Private _filler As String

#End Region

End Class
