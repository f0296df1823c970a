Module Module1
    ''' <summary>
    ''' All three arrays stay Nothing until other code assigns them.
    ''' </summary>
    Public integer_values(,) As Integer
    Public byte_values(,) As Byte
    Public real_values(,) As Double

    ''' <summary>
    ''' Fills the three arrays from the table file: a line a row of 11 numbers, 3 bytes, 4 integers
    ''' and 4 reals. Val reads '.' as the decimal point on every machine.
    ''' </summary>
    Sub LoadTables(ByVal path As String)
        Dim rows() As String = IO.File.ReadAllLines(path)
        Dim i As Integer, j As Integer, f() As String
        ReDim integer_values(rows.Length - 1, 3), byte_values(rows.Length - 1, 2), real_values(rows.Length - 1, 3)
        For i = 0 To rows.Length - 1
            f = rows(i).Split(","c)
            For j = 0 To 2
                byte_values(i, j) = CByte(Val(f(j)))
            Next
            For j = 0 To 3
                integer_values(i, j) = CInt(Val(f(j + 3)))
                real_values(i, j) = Val(f(j + 7))
            Next
        Next
    End Sub

End Module
