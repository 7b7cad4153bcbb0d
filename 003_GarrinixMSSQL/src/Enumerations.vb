''' <summary>
''' Op values of BDF's queries: 9 = prefix match (or greater-or-equal) ascending,
''' 11 = less-or-equal descending; any other value is an exact match.
''' </summary>
Public Enum EnumeratoreBDFQuery
    PER_CASAFARM = 9
    PER_CASAFARM_ORDINE_INVERSO = 11
End Enum

Namespace Enumerations

    ''' <summary>
    ''' The same Op convention under the names BDF.3 uses.
    ''' </summary>
    Public Enum TipoRicerca
        AlInizio = 9
        EsattoDallInizio = 11
    End Enum

End Namespace
