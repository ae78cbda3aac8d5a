''' <summary>
''' Holds one named setting. The raw value is kept as given and converted on each read according to
''' the type tag, and cParManager saves that tag to file as its Byte number.
''' </summary>
Public Class cParam
    Private mName As String
    Private mValue As Object
    Private mType As Type
    ''' <summary>
    ''' Values run from 0: parString is 0, parDecimal 1, parReal 2, parDate 3 and parBoolean 4.
    ''' </summary>
    Public Enum Type As Byte
        parString = Byte.MinValue
        parDecimal
        parReal
        parDate
        parBoolean
    End Enum
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            If Value.Length > 0 Then mName = Value
        End Set
    End Property
    Public Property Value() As Object
        Get
            ' A failed conversion returns Nothing instead of throwing. parDecimal reads as a whole
            ' number, so "3.7" comes back as 4.
            Try
                Select Case mType
                    Case Type.parBoolean
                        Return CBool(mValue)
                    Case Type.parDecimal
                        Return CLng(mValue)
                    Case Type.parReal
                        Return CDbl(mValue)
                    Case Type.parDate
                        Return CDate(mValue)
                    Case Else
                        Return CStr(mValue)
                End Select
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(ByVal Value As Object)
            mValue = Value
        End Set
    End Property
    Public Property ParameterType() As Type
        Get
            Return mType
        End Get
        Set(ByVal Value As Type)
            mType = Value
        End Set
    End Property

End Class
