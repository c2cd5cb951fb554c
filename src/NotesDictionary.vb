''' <summary>
''' Keeps a string-to-string map on top of DictionaryBase: the typed members forward to the inner
''' Dictionary, and the overridden hooks throw ArgumentException for any key or value whose runtime
''' type is not String. Because those hooks run on every change, untyped access through the base's
''' IDictionary interface gets the same check as the typed members.
''' </summary>
Public Class NotesDictionary
    Inherits System.Collections.DictionaryBase

    Public Sub Add(ByVal key As String, ByVal value As String)
        Dictionary.Add(key, value)
    End Sub
    Public Function Contains(ByVal key As String) As Boolean
        Return Dictionary.Contains(key)
    End Function

    Public ReadOnly Property Keys() As System.Collections.ICollection
        Get
            Return Dictionary.Keys
        End Get
    End Property

    ''' <summary>
    ''' Get returns Nothing for a key that is absent. Set adds the key when it is missing and
    ''' otherwise replaces the value, both passing through the hooks below.
    ''' </summary>
    Default Property Item(ByVal key As String) As String
        Get
            Return CType(Dictionary.Item(key), String)
        End Get
        Set(ByVal Value As String)
            Dictionary.Item(key) = Value
        End Set
    End Property

    Public Sub Remove(ByVal key As String)
        Dictionary.Remove(key)
    End Sub

    Public ReadOnly Property Values() As System.Collections.ICollection
        Get
            Return Dictionary.Values
        End Get
    End Property

    Protected Overrides Sub OnInsert(ByVal key As Object, ByVal value As Object)
        If Not GetType(String).IsAssignableFrom(key.GetType()) Then
            Throw New ArgumentException("key must be of type String.", "key")
        End If

        If Not GetType(String).IsAssignableFrom(value.GetType()) Then
            Throw New ArgumentException("value must be of type String.", "value")
        End If
    End Sub

    Protected Overrides Sub OnRemove(ByVal key As Object, ByVal value As Object)
        If Not GetType(String).IsAssignableFrom(key.GetType()) Then
            Throw New ArgumentException("key must be of type String.", "key")
        End If
    End Sub

    Protected Overrides Sub OnSet(ByVal key As Object, ByVal oldValue As Object, ByVal newValue As Object)
        If Not GetType(String).IsAssignableFrom(key.GetType()) Then
            Throw New ArgumentException("key must be of type String.", "key")
        End If

        If Not GetType(String).IsAssignableFrom(newValue.GetType()) Then
            Throw New ArgumentException("newValue must be of type String.", "newValue")
        End If
    End Sub

    ''' <summary>
    ''' Runs before OnInsert or OnSet on each add or set, so a value is type-checked twice. A
    ''' Nothing key or value fails at GetType with NullReferenceException instead of
    ''' ArgumentException.
    ''' </summary>
    Protected Overrides Sub OnValidate(ByVal key As Object, ByVal value As Object)
        If Not GetType(String).IsAssignableFrom(key.GetType()) Then
            Throw New ArgumentException("key must be of type String.", "key")
        End If

        If Not GetType(String).IsAssignableFrom(value.GetType()) Then
            Throw New ArgumentException("value must be of type String.", "value")
        End If
    End Sub
End Class
