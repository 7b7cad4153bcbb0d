Imports System.ComponentModel
Public Class Progetto

    Public Property progettoID As setProgetto
    ''' <summary>
    ''' Values are 0 to 5 in declaration order, so an unset progettoID reads as Dolore.
    ''' </summary>
    Public Enum setProgetto
        Dolore
        PDTA_Dolore
        PDTA_Cardio
        PDTA_BPCO
        PDTA_H24
        Sindrome_Metabolica
    End Enum
    Public Property Descrizione As String

End Class

Public Class AdesioneProgetto
    Inherits ClassObjectBase
    Public Property progetto As Progetto
    ''' <summary>
    ''' Must match the property name exactly, since bound controls match notifications by that name.
    ''' </summary>
    Private Const k_Partecipa = "Partecipa"

    Private _partecipa As Boolean

    Public Property Partecipa() As Boolean
        Get
            Return _partecipa
        End Get
        Set(ByVal value As Boolean)
            ' Notify only on a real change, so writing the same value raises no event.
            If value <> _partecipa Then
                _partecipa = value
                OnPropertyChanged(k_Partecipa)
            End If
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal progetto As Progetto.setProgetto)

    End Sub
End Class

''' <summary>
''' Implementa solo la gestione dell'evento OnPropertyChanged.
''' Non è  credo sia necessario implementare OnPropertyChanging( poichè per semplice aggiornamento occorre avvisare dopo aver eseguito
''' </summary>
Public Class ClassObjectBase
    Implements INotifyPropertyChanged
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The OnPropertyChanged function raises the PropertyChanged event, notifying
    ''' any bound controls that the property has been changed
    ''' </summary>
    ''' <param name="propertyName">The name of the property that has just been changed</param>
    Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
        ' Subclasses override this string overload; the private overload below is reachable only
        ' through it.
        OnPropertyChanged(New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' The OnPropertyChanged function raises the PropertyChanged event, notifying
    ''' any bound controls that the datasource has been changed
    ''' </summary>
    ''' <param name="e">Prefilled PropertyChangedEventArgs holding the proper propertyName</param>
    Private Sub OnPropertyChanged(ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        ' With no subscribers RaiseEvent does nothing, so no null check is needed.
        RaiseEvent PropertyChanged(Me, e)
    End Sub


End Class
