''' <summary>
''' Connections by zero-based position in a one-based Collection. They are added without a key,
''' so two connections may share a name.
''' </summary>
Public Class cCnList
    Implements System.Collections.IEnumerable
    Private mCol As Collection

    Public Sub New()
        mCol = New Collection
    End Sub
    Public Function Add(ByVal Name As String, ByVal FTP As String, ByVal Port As Integer, ByVal UserName As String, ByVal Password As String, ByVal Transfer As cConnection.cnTransfer, ByVal Connection As cConnection.cnType, ByVal DefaultConnection As Boolean) As cConnection
        Dim objNewMember As New cConnection
        With objNewMember
            .Name = Name
            .FTP = FTP
            .Port = Port
            .UserName = UserName
            .Password = Password
            .Transfer = Transfer
            .Connection = Connection
            .DefaultConnection = DefaultConnection
        End With
        mCol.Add(objNewMember)
        Return objNewMember
    End Function
    Public Sub Remove(ByVal Index As Integer)
        ' Index is zero-based: 0 removes the first connection.
        mCol.Remove(Index + 1)
    End Sub
    Default Public ReadOnly Property Item(ByVal Index As Integer) As cConnection
        Get
            Return mCol(Index + 1)
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return mCol.Count
        End Get
    End Property
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return mCol.GetEnumerator
    End Function
End Class
