Module Module1
    ''' <summary>
    ''' All three arrays stay Nothing until other code assigns them.
    ''' </summary>
    Public RowBounds(,) As Integer
    Public RowCodes(,) As Byte
    Public RowDegrees(,) As Double

    ''' <summary>
    ''' Fills the three arrays from the table file: a line a row of 11 numbers, 3 codes, 4 bounds
    ''' and 4 degree values. Val reads '.' as the decimal point on every machine.
    ''' </summary>
    Sub LoadTables(ByVal path As String)
        Dim rows() As String = IO.File.ReadAllLines(path)
        Dim i As Integer, j As Integer, f() As String
        ReDim RowBounds(rows.Length - 1, 3), RowCodes(rows.Length - 1, 2), RowDegrees(rows.Length - 1, 3)
        For i = 0 To rows.Length - 1
            f = rows(i).Split(","c)
            For j = 0 To 2
                RowCodes(i, j) = CByte(Val(f(j)))
            Next
            For j = 0 To 3
                RowBounds(i, j) = CInt(Val(f(j + 3)))
                RowDegrees(i, j) = Val(f(j + 7))
            Next
        Next
    End Sub

End Module
