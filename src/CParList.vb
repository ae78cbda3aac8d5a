''' <summary>
''' Parameters keyed by name in a one-based Collection. This class exposes zero-based positions.
''' </summary>
Public Class cParList
    Implements System.Collections.IEnumerable
    Private mCol As Collection

    Public Sub New()
        mCol = New Collection
    End Sub
    Public Function Add(ByVal Name As String, ByVal Value As Object, ByVal ParType As cParam.Type) As cParam
        Dim objNewMember As cParam
        ' With an empty name nothing is added and Nothing is returned.
        If Name.Length > 0 Then
            objNewMember = New cParam
            With objNewMember
                .Name = Name
                .Value = Value
                .ParameterType = ParType
            End With
            ' A second parameter with the same name throws, because Collection keys must be
            ' unique.
            mCol.Add(objNewMember, Name)
        End If
        Return objNewMember
    End Function
    ''' <summary>
    ''' The list keeps a copy, so later changes to the argument do not reach it. Value is copied
    ''' through the typed getter, so the stored value is already converted, or Nothing if conversion
    ''' failed.
    ''' </summary>
    Public Function Add(ByRef Parameter As cParam) As cParam

        'create a new object
        Dim objNewMember As cParam
        objNewMember = New cParam

        'set the properties passed into the method
        With objNewMember
            .Name = Parameter.Name
            .Value = Parameter.Value
            .ParameterType = Parameter.ParameterType
        End With

        'add the object to the collection
        mCol.Add(objNewMember, Parameter.Name)

        'return the object created
        Add = objNewMember

    End Function
    Public Sub Remove(ByVal Name As String)
        mCol.Remove(Name)
    End Sub
    Public Sub Remove(ByVal Index As Integer)
        ' Position 0 removes the first item.
        mCol.Remove(Index + 1)
    End Sub
    Public Function Clear()
        Dim i As Integer
        If mCol.Count > 0 Then
            ' Removing position 1 each time works because the remaining items shift down. The loop
            ' bound is read once, so the loop runs exactly the starting Count times.
            For i = 1 To mCol.Count
                mCol.Remove(1)
            Next
        End If
    End Function
    Default Public ReadOnly Property Item(ByVal Index As Object) As cParam
        'used when referencing an element in the collection
        'Index contains either the index or key to the collection,
        'this is why it is declared as Object
        Get
            ' A numeric Index, including a numeric string, is a zero-based position. Anything else
            ' is a key, so a name such as "5" cannot be looked up by key.
            If IsNumeric(Index) Then
                Item = mCol(Index + 1)
            Else
                Item = mCol(Index)
            End If

        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        'used when retrieving the number of elements in the
        'collection. Syntax: Debug.Print x.Count
        Get
            Count = mCol.Count
        End Get
    End Property
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        GetEnumerator = mCol.GetEnumerator
    End Function
End Class
