''' <summary>
''' The product's own strings, kept in a pool that is hidden from readers and is not part of the
''' source. Every read fails, naming the pool and the key.
''' </summary>
Friend NotInheritable Class StringPool
    Public Shared Function ReadString(key As Integer) As String
        Throw New NotSupportedException("The string pool is hidden; key " & key & " cannot be read.")
    End Function
End Class

''' <summary>
''' The product's own numbers, kept in a pool that is hidden from readers and is not part of the
''' source. Every read fails, naming the pool and the key.
''' </summary>
Friend NotInheritable Class CodeConstants
    Public Shared Function GetInt32(key As Integer) As Integer
        Throw Hidden(key)
    End Function

    Public Shared Function ReadInt32(key As Integer) As Integer
        Throw Hidden(key)
    End Function

    Public Shared Function GetSingle(key As Integer) As Single
        Throw Hidden(key)
    End Function

    Public Shared Function GetDouble(key As Integer) As Double
        Throw Hidden(key)
    End Function

    Public Shared Function ReadDouble(key As Integer) As Double
        Throw Hidden(key)
    End Function

    Private Shared Function Hidden(key As Integer) As NotSupportedException
        Return New NotSupportedException("The constant pool is hidden; key " & key & " cannot be read.")
    End Function
End Class
