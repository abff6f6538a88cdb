''' <summary>
''' Typed list of SearchItem2 built on CollectionBase. Each public method forwards to the inner
''' List, and OnValidate, which CollectionBase runs before adds, inserts and sets, rejects any other
''' object with an ArgumentException.
''' </summary>
Public Class SearchItemCollection
    Inherits CollectionBase

    ''' <summary>
    ''' Returns the position at which the item was stored.
    ''' </summary>
    Public Function Add(ByRef value As SearchItem2) As Integer

        Return (List.Add(value))

    End Function

    Public Function IndexOf(ByRef value As SearchItem2) As Integer

        Return (List.IndexOf(value))

    End Function

    Public Sub Insert(ByVal index As Integer, ByRef value As SearchItem2)

        List.Insert(index, value)

    End Sub

    Public Sub Remove(ByRef value As SearchItem2)

        List.Remove(value)

    End Sub

    Public Function Contains(ByRef value As SearchItem2) As Boolean

        Return (List.Contains(value))

    End Function

    ''' <summary>
    ''' The insert, remove and set hooks do nothing, so items are stored unchanged.
    ''' </summary>
    Protected Overrides Sub OnInsert(ByVal index As Integer, ByVal value As [Object])


    End Sub

    Protected Overrides Sub OnRemove(ByVal index As Integer, ByVal value As [Object])

    End Sub

    Protected Overrides Sub OnSet(ByVal index As Integer, ByVal oldValue As [Object], ByVal newValue As [Object])


    End Sub

    Protected Overrides Sub OnValidate(ByVal value As [Object])

        ' Subclasses of SearchItem2 pass this check. A Nothing value fails earlier, with a
        ' NullReferenceException from GetType.
        If Not GetType(SearchItem2).IsAssignableFrom(value.GetType) Then

            Throw New ArgumentException("value must be of type SearchItem2", "value")

        End If

    End Sub

    Public Default Property Item(ByVal index As Integer) As SearchItem2

        Get

            ' An index outside the list throws ArgumentOutOfRangeException from the underlying
            ' list.
            Return CType(MyBase.List(index), SearchItem2)

        End Get
        Set(ByVal value As SearchItem2)

            MyBase.List(index) = value

        End Set

    End Property

End Class
