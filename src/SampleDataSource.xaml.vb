' Holds sample items whose text and flag raise change notifications to bound listeners when set,
' plus a named observable collection type for lists of them.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Public Class Item
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Both property setters route through here with their own name as the argument.
    ''' </summary>
    Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    Private _Property1 As String = String.Empty
    Public Property Property1() As String
        Get
            Return Me._Property1
        End Get
        Set(ByVal value As String)
            ' Raises no event when the value is unchanged; Object.Equals also treats two Nothing
            ' strings as equal.
            If Not Object.Equals(Me._Property1, value) Then
                Me._Property1 = value
                OnPropertyChanged("Property1")
            End If
        End Set
    End Property

    Private _Property2 As Boolean = False
    Public Property Property2() As Boolean
        Get
            Return Me._Property2
        End Get
        Set(ByVal value As Boolean)
            If Not Object.Equals(Me._Property2, value) Then
                Me._Property2 = value
                OnPropertyChanged("Property2")
            End If
        End Set
    End Property
End Class

''' <summary>
''' Adds nothing of its own to the base collection.
''' </summary>
Public Class ItemCollection
    Inherits ObservableCollection(Of Item)
End Class
