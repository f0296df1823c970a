Module Module1
    ''' <summary>
    ''' All three arrays stay Nothing until other code assigns them.
    ''' </summary>
    Public integer_values(,) As Integer
    Public byte_values(,) As Byte
    Public real_values(,) As Double

End Module
