Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Objects
Imports System.Data.Common
Imports System.Transactions
Imports Microsoft.SqlServer.Management.Smo

Partial Public Class BTR

    ''' <summary>
    ''' COM cannot call generic methods, so this method is kept out of the class's COM-visible
    ''' surface.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)>
    Public Function UpdateGeneric(Of T)(idGarrinixBTR As String, ByRef record As T, ByRef errore As String) As Boolean
        ' The result leaves the method through the assignment to UpdateGeneric after End Try, so a
        ' caught failure returns False normally and does not raise; callers must test the Boolean
        ' and read errore instead of wrapping the call in their own Try.
        Dim ret As Boolean
        ' Holds the count from SaveChanges, from ExecuteStoreCommand, or the fixed 1 of the helper
        ' branches. It starts at 0. Case Else is the only branch that leaves it unset, and it
        ' throws before the count check could read that 0.
        Dim rValue As Integer
        ' The Try spans the connection setup, the type dispatch and the count check, so a failure
        ' in any of them takes the same Catch. modelBTR is not declared in this method, so it is
        ' state shared with other code. An ObjectContext is not thread-safe, so calls that reach
        ' the same modelBTR must not run at the same time.
        Try

            ' Every branch below reads modelBTR, so this call comes before the type dispatch. If
            ' it throws, control goes to the Catch like any other failure, and errore and the log
            ' carry its message.
            SetBTRConnection(idGarrinixBTR)

            ' Dispatch is on the type argument T, not on the runtime type of record. A call whose
            ' T is Object, an interface, or a base or derived type of an entity matches no Case
            ' and ends in Case Else, even when record itself is one of these entities. Select Case
            ' tests the cases from top to bottom and takes the first match, so a repeated type
            ' would never reach its later Case.
            Select Case GetType(T)
                Case GetType(anagpaz)
                    ' In VB each Case body has its own block scope, so r1, key and objStateEntry
                    ' can be declared again in every branch without clashing.
                    Dim r1 As anagpaz
                    ' anagpaz does not use the attach-or-apply steps; its write is done entirely
                    ' by UpdateAnagpazChiara on the same context.
                    r1 = Convert.ChangeType(record, GetType(anagpaz))
                    ' The helper receives modelBTR itself, so anything it leaves tracked in that
                    ' context stays there for later calls until the Catch disposes it.
                    ' Convert.ChangeType returns Nothing for a Nothing record, so in that case the
                    ' helper is called with Nothing.
                    UpdateAnagpazChiara(modelBTR, r1)
                    ' rValue is fixed at 1, so the count check always passes for this type. Only
                    ' an exception thrown by the helper marks the update as failed.
                    rValue = 1
                ' This is the standard branch shape, repeated for every type below except anagpaz,
                ' GarrinixIni, ioarc07 and the special ii_arc01 row. Only the entity type and its
                ' ObjectSet property change between copies. A new record type needs its own Case
                ' with both, or it falls through to Case Else.
                Case GetType(prescriz)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As prescriz
                    ' T already equals prescriz here, so the conversion only changes the static
                    ' type for the typed calls that follow. A Nothing record passes through it and
                    ' fails at CreateEntityKey on the next line, landing in the Catch.
                    r1 = Convert.ChangeType(record, GetType(prescriz))
                    ' The key is built from r1's key property values within the entity set of
                    ' prescriz. CreateObjectSet is used here only to read that set's name. Key
                    ' properties left at their defaults still produce a key; it then matches no
                    ' tracked entry and, after Attach, no stored row.
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of prescriz).EntitySet.Name, r1)
                    ' Attach throws if the context already tracks an entity with the same key, so
                    ' the tracked instance is looked for first. When one is found it receives r1's
                    ' values and r1 itself is never attached. objStateEntry is only the output
                    ' slot of the lookup; its value is not read.
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        ' ApplyCurrentValues copies r1's scalar values onto the instance already
                        ' tracked, and r1 stays detached. Only properties whose values differ
                        ' become modified, so a record identical to the tracked copy saves nothing
                        ' and rValue can be 0. Relationships and related entities are not copied
                        ' by this call.
                        modelBTR.prescrizs.ApplyCurrentValues(r1)
                    Else
                        ' Attach adds r1 itself to modelBTR, so from here the caller's object is
                        ' tracked by this context, as Unchanged until the next line.
                        modelBTR.prescrizs.Attach(r1)
                        ' Attach leaves the entity Unchanged. Without forcing Modified,
                        ' SaveChanges would write nothing and return 0, and the count check below
                        ' accepts 0 as success. Modified marks every mapped property as changed,
                        ' so the UPDATE writes all columns from r1. A property the caller left at
                        ' Nothing or at its default overwrites the stored value, so the caller
                        ' must pass a fully populated record, not just the fields it means to
                        ' change.
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' The count covers every entry modelBTR writes, not only r1. Changes left
                    ' pending in this context by earlier work are saved here as well and push the
                    ' count above 1. An UPDATE that matches no row, for example a key with no
                    ' stored record, makes SaveChanges throw rather than return 0, so this path
                    ' never inserts a missing record.
                    rValue = modelBTR.SaveChanges()
                ' From here on every standard branch repeats the prescriz steps, and in each of
                ' them the ObjectSet property is the type name with an s appended, as pdasq gives
                ' pdasqs. A new Case has to use the property exactly as the context exposes it.
                Case GetType(pdasq)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdasq
                    ' For a value that does not implement IConvertible, Convert.ChangeType returns
                    ' it unchanged when its runtime type is exactly pdasq. Otherwise it throws
                    ' InvalidCastException, for example for an instance of a class derived from
                    ' pdasq, and the call ends in the Catch.
                    r1 = Convert.ChangeType(record, GetType(pdasq))
                    ' CreateObjectSet(Of pdasq) builds a new ObjectSet only to read its entity set
                    ' name. It throws InvalidOperationException when the model maps the type to
                    ' more than one entity set, so each type handled this way must belong to
                    ' exactly one set.
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdasq).EntitySet.Name, r1)
                    ' Example of two calls with the same key on one context: the first call passes
                    ' record a, finds no entry, attaches a and saves, so a stays tracked as
                    ' Unchanged. The second call passes b, finds a's entry, copies b's values onto
                    ' a and saves, while b itself stays detached.
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        ' The values land on whichever instance is tracked. Code that still holds
                        ' the object from an earlier call, or from a query on modelBTR, therefore
                        ' sees its properties change, and the object passed in this time gains no
                        ' link to the context.
                        modelBTR.pdasqs.ApplyCurrentValues(r1)
                    Else
                        ' Attach also attaches every entity reachable from r1 through navigation
                        ' properties, all as Unchanged. Only r1 is switched to Modified on the
                        ' next line, so related objects are not written. An entity already tracked
                        ' by a different ObjectContext cannot be attached here, and the attempt
                        ' throws.
                        modelBTR.pdasqs.Attach(r1)
                        ' Attach records r1's values as the original values as well. If the model
                        ' marks any pdasq property for concurrency checking, the UPDATE's WHERE
                        ' therefore compares that column with r1's own value, not with a value
                        ' read earlier.
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' The parameterless SaveChanges accepts all changes once the write succeeds,
                    ' so r1's entry returns to Unchanged and stays tracked by modelBTR. That is
                    ' what sends the next call with the same key into the ApplyCurrentValues
                    ' branch.
                    rValue = modelBTR.SaveChanges()
                Case GetType(esDaReg)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As esDaReg
                    ' Convert.ChangeType returns Object. Assigning that to a typed variable
                    ' without a cast compiles only with Option Strict Off, so the narrowing to
                    ' esDaReg is checked at run time and not by the compiler.
                    r1 = Convert.ChangeType(record, GetType(esDaReg))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of esDaReg).EntitySet.Name, r1)
                    ' The key carries the entity set name as well as the key values, so records of
                    ' two different types with equal key values never find each other's entries.
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.esDaRegs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.esDaRegs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' The returned number counts state entries, not matched rows. When the UPDATE
                    ' for a Modified entry affects no row, SaveChanges throws
                    ' OptimisticConcurrencyException instead of returning a smaller number.
                    rValue = modelBTR.SaveChanges()
                Case GetType(esenz)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As esenz
                    r1 = Convert.ChangeType(record, GetType(esenz))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of esenz).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.esenzs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.esenzs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' SaveChanges without arguments first runs DetectChanges. Edits made directly
                    ' to objects that modelBTR already tracks, including objects from earlier
                    ' calls, are therefore found and written in this same save.
                    rValue = modelBTR.SaveChanges()
                Case GetType(EsLab)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As EsLab
                    r1 = Convert.ChangeType(record, GetType(EsLab))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of EsLab).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.EsLabs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.EsLabs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(DiaStru)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As DiaStru
                    r1 = Convert.ChangeType(record, GetType(DiaStru))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of DiaStru).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.DiaStrus.ApplyCurrentValues(r1)
                    Else
                        modelBTR.DiaStrus.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' Each SaveChanges runs in its own transaction unless an ambient
                    ' System.Transactions transaction is open, in which case it joins that one.
                    ' Separate UpdateGeneric calls are therefore not atomic together unless the
                    ' caller wraps them in such a scope.
                    rValue = modelBTR.SaveChanges()
                Case GetType(AnPat)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As AnPat
                    r1 = Convert.ChangeType(record, GetType(AnPat))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of AnPat).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.AnPats.ApplyCurrentValues(r1)
                    Else
                        modelBTR.AnPats.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' When SaveChanges owns its transaction and one statement fails, the whole
                    ' save is rolled back. The exception goes straight to the Catch, so the count
                    ' check is never reached with a partly written save.
                    rValue = modelBTR.SaveChanges()
                Case GetType(Psp)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As Psp
                    r1 = Convert.ChangeType(record, GetType(Psp))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of Psp).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.Psps.ApplyCurrentValues(r1)
                    Else
                        modelBTR.Psps.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(VSpec)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As VSpec
                    r1 = Convert.ChangeType(record, GetType(VSpec))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of VSpec).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.VSpecs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.VSpecs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabespat)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabespat
                    r1 = Convert.ChangeType(record, GetType(tabespat))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabespat).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabespats.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabespats.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabestat)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabestat
                    r1 = Convert.ChangeType(record, GetType(tabestat))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabestat).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabestats.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabestats.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabapf)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabapf
                    r1 = Convert.ChangeType(record, GetType(tabapf))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabapf).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabapfs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabapfs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabauxt)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabauxt
                    r1 = Convert.ChangeType(record, GetType(tabauxt))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabauxt).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabauxts.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabauxts.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabCatFar)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabCatFar
                    r1 = Convert.ChangeType(record, GetType(tabCatFar))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabCatFar).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabCatFars.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabCatFars.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabcert)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabcert
                    r1 = Convert.ChangeType(record, GetType(tabcert))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabcert).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabcerts.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabcerts.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabDRG)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabDRG
                    r1 = Convert.ChangeType(record, GetType(tabDRG))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabDRG).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabDRGs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabDRGs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(Tabesob)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As Tabesob
                    r1 = Convert.ChangeType(record, GetType(Tabesob))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of Tabesob).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.Tabesobs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.Tabesobs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(TabExtra)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As TabExtra
                    r1 = Convert.ChangeType(record, GetType(TabExtra))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of TabExtra).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.TabExtras.ApplyCurrentValues(r1)
                    Else
                        modelBTR.TabExtras.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabFtRsk)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabFtRsk
                    r1 = Convert.ChangeType(record, GetType(tabFtRsk))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabFtRsk).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabFtRsks.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabFtRsks.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(TabICDIX)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As TabICDIX
                    r1 = Convert.ChangeType(record, GetType(TabICDIX))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of TabICDIX).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.TabICDIXs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.TabICDIXs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabistat)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabistat
                    r1 = Convert.ChangeType(record, GetType(tabistat))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabistat).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabistats.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabistats.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabmal)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabmal
                    r1 = Convert.ChangeType(record, GetType(tabmal))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabmal).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabmals.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabmals.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabMRare)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabMRare
                    r1 = Convert.ChangeType(record, GetType(tabMRare))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabMRare).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabMRares.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabMRares.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                ' The property for TabPos is TabPoss: the s is appended even when the type name
                ' already ends in s, as with dypl_viss, regulss and routiness further down.
                Case GetType(TabPos)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As TabPos
                    r1 = Convert.ChangeType(record, GetType(TabPos))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of TabPos).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.TabPoss.ApplyCurrentValues(r1)
                    Else
                        modelBTR.TabPoss.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabriabil)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabriabil
                    r1 = Convert.ChangeType(record, GetType(tabriabil))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabriabil).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabriabils.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabriabils.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tabterm)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tabterm
                    r1 = Convert.ChangeType(record, GetType(tabterm))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tabterm).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tabterms.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tabterms.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(Regioni)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As Regioni
                    r1 = Convert.ChangeType(record, GetType(Regioni))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of Regioni).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.Regionis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.Regionis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(infoTck)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As infoTck
                    r1 = Convert.ChangeType(record, GetType(infoTck))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of infoTck).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.infoTcks.ApplyCurrentValues(r1)
                    Else
                        modelBTR.infoTcks.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(patIndex)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As patIndex
                    r1 = Convert.ChangeType(record, GetType(patIndex))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of patIndex).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.patIndexs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.patIndexs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pvarie)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pvarie
                    r1 = Convert.ChangeType(record, GetType(pvarie))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pvarie).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pvaries.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pvaries.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(raesiti)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As raesiti
                    r1 = Convert.ChangeType(record, GetType(raesiti))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of raesiti).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.raesitis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.raesitis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ageapp)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ageapp
                    r1 = Convert.ChangeType(record, GetType(ageapp))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ageapp).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ageapps.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ageapps.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(agepit)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As agepit
                    r1 = Convert.ChangeType(record, GetType(agepit))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of agepit).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.agepits.ApplyCurrentValues(r1)
                    Else
                        modelBTR.agepits.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(altrEse)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As altrEse
                    r1 = Convert.ChangeType(record, GetType(altrEse))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of altrEse).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.altrEses.ApplyCurrentValues(r1)
                    Else
                        modelBTR.altrEses.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(anmp)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As anmp
                    r1 = Convert.ChangeType(record, GetType(anmp))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of anmp).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.anmps.ApplyCurrentValues(r1)
                    Else
                        modelBTR.anmps.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(anmpsto)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As anmpsto
                    r1 = Convert.ChangeType(record, GetType(anmpsto))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of anmpsto).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.anmpstos.ApplyCurrentValues(r1)
                    Else
                        modelBTR.anmpstos.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(apftesta)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As apftesta
                    r1 = Convert.ChangeType(record, GetType(apftesta))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of apftesta).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.apftestas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.apftestas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(apremota)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As apremota
                    r1 = Convert.ChangeType(record, GetType(apremota))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of apremota).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.apremotas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.apremotas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(intPF)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As intPF
                    r1 = Convert.ChangeType(record, GetType(intPF))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of intPF).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.intPFs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.intPFs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(arcLnk)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As arcLnk
                    r1 = Convert.ChangeType(record, GetType(arcLnk))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of arcLnk).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.arcLnks.ApplyCurrentValues(r1)
                    Else
                        modelBTR.arcLnks.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(auRemote)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As auRemote
                    r1 = Convert.ChangeType(record, GetType(auRemote))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of auRemote).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.auRemotes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.auRemotes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(certif)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As certif
                    r1 = Convert.ChangeType(record, GetType(certif))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of certif).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.certifs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.certifs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(certif_MalatTELE)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As certif_MalatTELE
                    r1 = Convert.ChangeType(record, GetType(certif_MalatTELE))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of certif_MalatTELE).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.certif_MalatTELEs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.certif_MalatTELEs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(certif_InvalTELE)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As certif_InvalTELE
                    r1 = Convert.ChangeType(record, GetType(certif_InvalTELE))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of certif_InvalTELE).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.certif_InvalTELEs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.certif_InvalTELEs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(certrtf)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As certrtf
                    r1 = Convert.ChangeType(record, GetType(certrtf))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of certrtf).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.certrtfs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.certrtfs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(crtanm)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As crtanm
                    r1 = Convert.ChangeType(record, GetType(crtanm))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of crtanm).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.crtanms.ApplyCurrentValues(r1)
                    Else
                        modelBTR.crtanms.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(diario)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As diario
                    r1 = Convert.ChangeType(record, GetType(diario))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of diario).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.diarios.ApplyCurrentValues(r1)
                    Else
                        modelBTR.diarios.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(docRelaz)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As docRelaz
                    r1 = Convert.ChangeType(record, GetType(docRelaz))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of docRelaz).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.docRelazs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.docRelazs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_agg)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_agg
                    r1 = Convert.ChangeType(record, GetType(dypl_agg))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_agg).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_aggs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_aggs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_ana)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_ana
                    r1 = Convert.ChangeType(record, GetType(dypl_ana))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_ana).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_anas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_anas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_cap)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_cap
                    r1 = Convert.ChangeType(record, GetType(dypl_cap))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_cap).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_caps.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_caps.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_pie)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_pie
                    r1 = Convert.ChangeType(record, GetType(dypl_pie))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_pie).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_pies.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_pies.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_pre)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_pre
                    r1 = Convert.ChangeType(record, GetType(dypl_pre))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_pre).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_pres.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_pres.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_vis)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_vis
                    r1 = Convert.ChangeType(record, GetType(dypl_vis))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_vis).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_viss.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_viss.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(esob)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As esob
                    r1 = Convert.ChangeType(record, GetType(esob))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of esob).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.esobs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.esobs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(farmcont)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As farmcont
                    r1 = Convert.ChangeType(record, GetType(farmcont))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of farmcont).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.farmconts.ApplyCurrentValues(r1)
                    Else
                        modelBTR.farmconts.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(farmSosp)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As farmSosp
                    r1 = Convert.ChangeType(record, GetType(farmSosp))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of farmSosp).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.farmSosps.ApplyCurrentValues(r1)
                    Else
                        modelBTR.farmSosps.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(FattRisc)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As FattRisc
                    r1 = Convert.ChangeType(record, GetType(FattRisc))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of FattRisc).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.FattRiscs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.FattRiscs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(FMisure)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As FMisure
                    r1 = Convert.ChangeType(record, GetType(FMisure))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of FMisure).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.FMisures.ApplyCurrentValues(r1)
                    Else
                        modelBTR.FMisures.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ginecol)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ginecol
                    r1 = Convert.ChangeType(record, GetType(ginecol))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ginecol).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ginecols.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ginecols.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(grafi)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As grafi
                    r1 = Convert.ChangeType(record, GetType(grafi))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of grafi).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.grafis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.grafis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(GarrinixDB)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As GarrinixDB
                    r1 = Convert.ChangeType(record, GetType(GarrinixDB))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of GarrinixDB).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.GarrinixDBs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.GarrinixDBs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(GarrinixIni)

                    ' Only r1 is declared here. With no key and no state lookup, this branch
                    ' relies entirely on UpdateGarrinixIniChiara for any tracking of the record or
                    ' any save against modelBTR.
                    Dim r1 As GarrinixIni
                    ' A Nothing record converts to Nothing and reaches UpdateGarrinixIniChiara as
                    ' Nothing, so any handling of that case is up to the helper.
                    r1 = Convert.ChangeType(record, GetType(GarrinixIni))
                    ' GarrinixIni is written by UpdateGarrinixIniChiara on the same context instead
                    ' of by attach-or-apply.
                    UpdateGarrinixIniChiara(modelBTR, r1)
                    ' This fixed count keeps the check below from ever failing for GarrinixIni;
                    ' failure shows only as an exception from the helper.
                    rValue = 1

                ' GarrinixIni2 goes through the standard attach-or-apply steps even though
                ' GarrinixIni just above uses a helper, so a change to one of the two paths does
                ' not carry over to the other.
                Case GetType(GarrinixIni2)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As GarrinixIni2
                    r1 = Convert.ChangeType(record, GetType(GarrinixIni2))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of GarrinixIni2).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.GarrinixIni2s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.GarrinixIni2s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(AslComu)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As AslComu
                    r1 = Convert.ChangeType(record, GetType(AslComu))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of AslComu).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.AslComus.ApplyCurrentValues(r1)
                    Else
                        modelBTR.AslComus.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(Comuni)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As Comuni
                    r1 = Convert.ChangeType(record, GetType(Comuni))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of Comuni).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.Comunis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.Comunis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                ' id_arc01 uses the standard steps with no codINTESAN test. The split between
                ' direct SQL and the entity path that follows applies only when T is ii_arc01.
                Case GetType(id_arc01)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As id_arc01
                    r1 = Convert.ChangeType(record, GetType(id_arc01))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of id_arc01).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.id_arc01s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.id_arc01s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ii_arc01)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ii_arc01
                    ' The conversion comes before the codINTESAN test, so a Nothing record raises
                    ' NullReferenceException at that test rather than at CreateEntityKey. When
                    ' codINTESAN is a String, the test is a VB string comparison: a Nothing value
                    ' counts as an empty string and takes the entity path, and only exactly "0"
                    ' takes the SQL path, so " 0" and "00" take the entity path.
                    r1 = Convert.ChangeType(record, GetType(ii_arc01))

                    ' The record whose codINTESAN is "0" is written with a direct SQL UPDATE
                    ' instead of through the object context. Every other ii_arc01 record takes the
                    ' same attach-or-apply steps as the other types.
                    If r1.codINTESAN = "0" Then
                        ' The spaces at the end of the concatenated pieces are part of the
                        ' statement. For example, dropping the space after {2} joins the third
                        ' parameter placeholder to WHERE once the parameters are substituted,
                        ' which breaks the SQL. Table and column names are fixed text here; only
                        ' the three values are parameters.
                        Dim Sql As String
                        ' Only tpoGarrinix, codGarrinix and capoGruppo are written for this row, and
                        ' every other property of r1 is ignored, unlike the entity path, which
                        ' writes all columns. The WHERE clause does not use r1's key values; it
                        ' matches on codINTESAN = 0 alone, so every such row gets the same three
                        ' values.
                        Sql = "UPDATE ii_arc01 " _
                            & "SET [tpoGarrinix] = {0}," _
                            & "[codGarrinix] = {1}," _
                            & "[capoGruppo] = {2} " _
                            & "WHERE [codINTESAN] = 0"
                        ' ExecuteStoreCommand turns {0}, {1} and {2} into command parameters, so
                        ' the values are not spliced into the SQL text. A Nothing in codGarrinix or
                        ' capoGruppo is sent as an empty string, so on this path those columns get
                        ' '' instead of NULL. The statement bypasses the object state manager: if
                        ' modelBTR already tracks this row, its tracked values are not refreshed.
                        ' rValue is the number of rows matched. Zero matching rows gives 0, which
                        ' the check below accepts, so nothing written still reports success here.
                        ' More than one matching row trips the check after the statement has
                        ' already run.
                        rValue = modelBTR.ExecuteStoreCommand(Sql, r1.tpoGarrinix, If(r1.codGarrinix, ""), If(r1.capoGruppo, ""))
                    Else
                        ' Every ii_arc01 row except the codINTESAN "0" one follows the standard
                        ' attach-or-apply steps. A missing row therefore throws here instead of
                        ' returning 0 as the direct SQL path does.
                        Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ii_arc01).EntitySet.Name, r1)
                        If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                            modelBTR.ii_arc01s.ApplyCurrentValues(r1)
                        Else
                            modelBTR.ii_arc01s.Attach(r1)
                            modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                        End If
                        ' The direct SQL path never calls SaveChanges, so changes pending in
                        ' modelBTR stay pending after it. This branch, by contrast, saves any such
                        ' pending entries together with r1, and they count toward rValue.
                        rValue = modelBTR.SaveChanges()
                    End If
                Case GetType(imgindx)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As imgindx
                    r1 = Convert.ChangeType(record, GetType(imgindx))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of imgindx).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.imgindxs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.imgindxs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc01)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc01
                    r1 = Convert.ChangeType(record, GetType(ioarc01))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc01).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc01s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc01s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc02)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc02
                    r1 = Convert.ChangeType(record, GetType(ioarc02))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc02).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc02s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc02s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc03)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc03
                    r1 = Convert.ChangeType(record, GetType(ioarc03))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc03).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc03s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc03s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc04)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc04
                    r1 = Convert.ChangeType(record, GetType(ioarc04))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc04).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc04s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc04s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc05)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc05
                    r1 = Convert.ChangeType(record, GetType(ioarc05))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc05).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc05s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc05s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ioarc06)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ioarc06
                    r1 = Convert.ChangeType(record, GetType(ioarc06))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ioarc06).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ioarc06s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ioarc06s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                ' ioarc01 to ioarc06 above all use the standard steps. ioarc07 is the only type of
                ' that series handed to a helper.
                Case GetType(ioarc07)

                    ' As in the GarrinixIni branch, no key or lookup is built here, and a Nothing
                    ' record reaches UpdateIoarc07Chiara as Nothing.
                    Dim r1 As ioarc07
                    r1 = Convert.ChangeType(record, GetType(ioarc07))
                    ' ioarc07 is written by UpdateIoarc07Chiara on the same context instead of by
                    ' attach-or-apply.
                    UpdateIoarc07Chiara(modelBTR, r1)
                    ' Same fixed count as for anagpaz: the row count is not verified for ioarc07.
                    rValue = 1

                ' Every branch from jornal to tSFBDF16 uses the standard attach-or-apply steps,
                ' with no helper and no direct SQL.
                Case GetType(jornal)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As jornal
                    r1 = Convert.ChangeType(record, GetType(jornal))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of jornal).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.jornals.ApplyCurrentValues(r1)
                    Else
                        modelBTR.jornals.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(misure)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As misure
                    r1 = Convert.ChangeType(record, GetType(misure))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of misure).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.misures.ApplyCurrentValues(r1)
                    Else
                        modelBTR.misures.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(note)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As note
                    r1 = Convert.ChangeType(record, GetType(note))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of note).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.notes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.notes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdepd)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdepd
                    r1 = Convert.ChangeType(record, GetType(pdepd))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdepd).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdepds.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdepds.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdobb)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdobb
                    r1 = Convert.ChangeType(record, GetType(pdobb))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdobb).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdobbs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdobbs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdrad)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdrad
                    r1 = Convert.ChangeType(record, GetType(pdrad))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdrad).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdrads.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdrads.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(problemi)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As problemi
                    r1 = Convert.ChangeType(record, GetType(problemi))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of problemi).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.problemis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.problemis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ra)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ra
                    r1 = Convert.ChangeType(record, GetType(ra))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ra).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ras.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ras.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(raf)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As raf
                    r1 = Convert.ChangeType(record, GetType(raf))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of raf).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rafs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rafs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tcontrcv)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tcontrcv
                    r1 = Convert.ChangeType(record, GetType(tcontrcv))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tcontrcv).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tcontrcvs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tcontrcvs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(regdiab)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As regdiab
                    r1 = Convert.ChangeType(record, GetType(regdiab))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of regdiab).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.regdiabs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.regdiabs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(reguls)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As reguls
                    r1 = Convert.ChangeType(record, GetType(reguls))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of reguls).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.regulss.ApplyCurrentValues(r1)
                    Else
                        modelBTR.regulss.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ricettari)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ricettari
                    r1 = Convert.ChangeType(record, GetType(ricettari))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ricettari).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ricettaris.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ricettaris.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ricette)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ricette
                    r1 = Convert.ChangeType(record, GetType(ricette))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ricette).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ricettes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ricettes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ricvacin)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ricvacin
                    r1 = Convert.ChangeType(record, GetType(ricvacin))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ricvacin).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ricvacins.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ricvacins.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(ripeti)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As ripeti
                    r1 = Convert.ChangeType(record, GetType(ripeti))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of ripeti).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.ripetis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.ripetis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(rischioCV)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As rischioCV
                    r1 = Convert.ChangeType(record, GetType(rischioCV))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of rischioCV).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rischioCVs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rischioCVs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(rmarc01)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As rmarc01
                    r1 = Convert.ChangeType(record, GetType(rmarc01))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of rmarc01).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rmarc01s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rmarc01s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(rmarc02)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As rmarc02
                    r1 = Convert.ChangeType(record, GetType(rmarc02))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of rmarc02).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rmarc02s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rmarc02s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(routines)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As routines
                    r1 = Convert.ChangeType(record, GetType(routines))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of routines).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.routiness.ApplyCurrentValues(r1)
                    Else
                        modelBTR.routiness.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(rubnote)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As rubnote
                    r1 = Convert.ChangeType(record, GetType(rubnote))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of rubnote).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rubnotes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rubnotes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(rubr)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As rubr
                    r1 = Convert.ChangeType(record, GetType(rubr))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of rubr).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.rubrs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.rubrs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(sko65_cc)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As sko65_cc
                    r1 = Convert.ChangeType(record, GetType(sko65_cc))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of sko65_cc).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.sko65_ccs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.sko65_ccs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(sko65_tt)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As sko65_tt
                    r1 = Convert.ChangeType(record, GetType(sko65_tt))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of sko65_tt).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.sko65_tts.ApplyCurrentValues(r1)
                    Else
                        modelBTR.sko65_tts.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(spesa)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As spesa
                    r1 = Convert.ChangeType(record, GetType(spesa))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of spesa).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.spesas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.spesas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tao)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tao
                    r1 = Convert.ChangeType(record, GetType(tao))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tao).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.taos.ApplyCurrentValues(r1)
                    Else
                        modelBTR.taos.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(utRemoti)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As utRemoti
                    r1 = Convert.ChangeType(record, GetType(utRemoti))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of utRemoti).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.utRemotis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.utRemotis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(vaccinaz)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As vaccinaz
                    r1 = Convert.ChangeType(record, GetType(vaccinaz))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of vaccinaz).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.vaccinazs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.vaccinazs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(vsdom1)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As vsdom1
                    r1 = Convert.ChangeType(record, GetType(vsdom1))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of vsdom1).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.vsdom1s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.vsdom1s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tr_esa)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tr_esa
                    r1 = Convert.ChangeType(record, GetType(tr_esa))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tr_esa).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tr_esas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tr_esas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(apfrighe)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As apfrighe
                    r1 = Convert.ChangeType(record, GetType(apfrighe))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of apfrighe).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.apfrighes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.apfrighes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(Diete)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As Diete
                    r1 = Convert.ChangeType(record, GetType(Diete))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of Diete).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.Dietes.ApplyCurrentValues(r1)
                    Else
                        modelBTR.Dietes.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_bra)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_bra
                    r1 = Convert.ChangeType(record, GetType(dypl_bra))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_bra).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_bras.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_bras.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_esa)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_esa
                    r1 = Convert.ChangeType(record, GetType(dypl_esa))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_esa).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_esas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_esas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_pro)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_pro
                    r1 = Convert.ChangeType(record, GetType(dypl_pro))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_pro).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_pros.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_pros.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(dypl_sez)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As dypl_sez
                    r1 = Convert.ChangeType(record, GetType(dypl_sez))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of dypl_sez).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.dypl_sezs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.dypl_sezs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdesa)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdesa
                    r1 = Convert.ChangeType(record, GetType(pdesa))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdesa).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdesas.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdesas.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdpdg)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdpdg
                    r1 = Convert.ChangeType(record, GetType(pdpdg))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdpdg).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdpdgs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdpdgs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdreg)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdreg
                    r1 = Convert.ChangeType(record, GetType(pdreg))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdreg).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdregs.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdregs.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(pdver)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As pdver
                    r1 = Convert.ChangeType(record, GetType(pdver))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of pdver).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.pdvers.ApplyCurrentValues(r1)
                    Else
                        modelBTR.pdvers.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(nuclei)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As nuclei
                    r1 = Convert.ChangeType(record, GetType(nuclei))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of nuclei).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.nucleis.ApplyCurrentValues(r1)
                    Else
                        modelBTR.nucleis.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    rValue = modelBTR.SaveChanges()
                Case GetType(tSFBDF16)
                    Dim objStateEntry As System.Data.Objects.ObjectStateEntry
                    Dim r1 As tSFBDF16
                    r1 = Convert.ChangeType(record, GetType(tSFBDF16))
                    Dim key As System.Data.EntityKey = modelBTR.CreateEntityKey(modelBTR.CreateObjectSet(Of tSFBDF16).EntitySet.Name, r1)
                    If modelBTR.ObjectStateManager.TryGetObjectStateEntry(key, objStateEntry) Then
                        modelBTR.tSFBDF16s.ApplyCurrentValues(r1)
                    Else
                        modelBTR.tSFBDF16s.Attach(r1)
                        modelBTR.ObjectStateManager.ChangeObjectState(r1, System.Data.EntityState.Modified)
                    End If
                    ' tSFBDF16 is the last handled type. A type added after it needs its own Case
                    ' placed before Case Else, because Case Else matches every type that reaches
                    ' it.
                    rValue = modelBTR.SaveChanges()
                ' Any T without a Case ends here after the connection has already been set. The
                ' Catch then reports it and also disposes modelBTR, so an unsupported type costs
                ' the caller the current context and everything it tracks.
                Case Else
                    ' Example: UpdateGeneric(Of Object) called with a tabmal record reaches this
                    ' line with the message "Tipo non gestito: Object". The message uses only the
                    ' short Name, so two same-named types in different namespaces give identical
                    ' text.
                    Throw New Exception("Tipo non gestito: " & GetType(T).Name)
            End Select

            ' 0 is accepted: either no property differed from the tracked copy, or the direct
            ' ii_arc01 update matched no row. A value above 1 means more than one entity or row
            ' was written, including entries left pending in the context. When this throws,
            ' SaveChanges or ExecuteStoreCommand has already run, and this method does not undo
            ' those writes; only the result and errore report the failure.
            If rValue <> 0 And rValue <> 1 Then
                ' Worked values: 0 and 1 pass. 2 makes both tests True and throws, with "(2)" at
                ' the end of the message, and a negative count would throw as well. And evaluates
                ' both sides, which does no harm for two integer comparisons.
                Throw New Exception("ERRORE: UpdateGeneric in aggiornamento record. Il conteggio dei record non corrisponde. (" & rValue.ToString & ")")
            End If

            ' ret stays False on every path that throws and becomes True only after the count
            ' check has passed.
            ret = True
        Catch ex As Exception
            ' errore is assigned only on failure; on success the caller's value is left as it was
            ' passed in.
            errore = "BTR UpdateGeneric: " & ex.Message
            ' An update failure from SaveChanges usually carries the SQL Server error as its inner
            ' exception, so one level is appended. Deeper nested exceptions are not included in
            ' errore or the log.
            If ex.InnerException IsNot Nothing Then
                ' Example: a failed count check produces errore "BTR UpdateGeneric: ERRORE:
                ' UpdateGeneric ..." ending in the count, with nothing appended, because that
                ' exception has no inner exception. An update failure produces the outer message,
                ' one space, and the inner message.
                errore = errore & " " & ex.InnerException.Message
            End If
            ' The log receives the same text returned in errore, including the appended inner
            ' message.
            ScriviLog(errore)
            ' Disposing drops every entry the context tracks, including the one that just failed.
            ' After a failed SaveChanges the entry stays Modified, and without this it would be
            ' sent again by the next SaveChanges on the same context. It also discards anything
            ' tracked by earlier successful calls. modelBTR stays Nothing until it is assigned
            ' again.
            If modelBTR IsNot Nothing Then
                ' Dispose runs only after errore has been built and logged, so the message is
                ' captured before the context goes away. An exception thrown by ScriviLog or
                ' Dispose inside this Catch is not caught here; it leaves the method, and the
                ' caller gets that exception instead of a False result.
                modelBTR.Dispose()
                modelBTR = Nothing
            End If
        End Try
        UpdateGeneric = ret
    End Function

End Class
