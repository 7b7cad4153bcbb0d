' Plain holder for an integer, a list of V items and a Date, with no logic of its own; callers
' read and replace each value through its properties.
Imports System.Collections.Generic

Namespace Nativo

Friend Class SQLCacheElement(Of V)

#Region " ATTRIBUTES "

    Private _ListaProgr As Integer
    ''' <summary>
    ''' Starts as an empty list, so ListaRecord is never Nothing unless a caller assigns Nothing.
    ''' </summary>
    Private _ListaRecord As New List(Of V)
    Private _ListaOraCache As Date

#End Region


#Region " PROPERTIES "

    Public Property ListaProgr() As Integer
        Get
            Return _ListaProgr
        End Get
        Set(ByVal value As Integer)
            _ListaProgr = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored list itself, so a caller's changes to it show up here.
    ''' </summary>
    Public Property ListaRecord() As List(Of V)
        Get
            Return _ListaRecord
        End Get
        Set(ByVal value As List(Of V))
            _ListaRecord = value
        End Set
    End Property

    Public Property ListaOraCache() As Date
        Get
            Return _ListaOraCache
        End Get
        Set(ByVal value As Date)
            _ListaOraCache = value
        End Set
    End Property

#End Region

End Class

End Namespace
