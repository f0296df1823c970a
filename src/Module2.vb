' Turns a survey description (township, range, section, directions and a half marker) held in
' module fields into latitude and longitude text. Legal2LL checks the fields with InputOK, turns
' township and range into grid offsets, then scans every data row that fits the chosen state and
' meridian. For each row whose bounds hold the offsets, getTRS appends a labeled line.
' FormatDegrees, StateAbv and MeridianName build the labels, so the fields must be set before
' Legal2LL runs.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic

Module Module2
    ''' <summary>
    ''' Last row index scanned, so rows 0 through Max are all read.
    ''' </summary>
    Public Max As Integer = 1797
    ''' <summary>
    ''' A value of -1 means nothing is selected; Legal2LL treats iState or Meridian below 1 as no
    ''' filter.
    ''' </summary>
    Public Meridian As Integer = -1, iState As Integer = -1, Section As Integer = -1, Township As Integer = -1, Range As Integer = -1
    ''' <summary>
    ''' A value of 3 means no direction is chosen, which InputOK rejects; Half 0 lets every row
    ''' through getTRS.
    ''' </summary>
    Public NorthSouth As Integer = 3, EastWest As Integer = 3, Half As Integer = 0
    Public DegreesFormat As Integer = 0
    ''' <summary>
    ''' Runs parallel to MeridName by index; MeridianName matches RowCodes(i, 0) against these
    ''' codes.
    ''' </summary>
    Public Merid() As Integer = New Integer() {0, 89, 66, 68, 67, 70, 71, 72, 73, 77, 86, _
                                               88, 80, 90, 65, 83, 85, 74, 87, 81}
    Public MeridName() As String = New String() {"?", "Black Hills", "Boise", "Chickasaw", "Cimarron", "Fifth Principle", _
                                                 "Gila & Salt River", "Humbolt", "Indian", "Mt.Diablo", "Navajo", _
                                                 "New Mexico", "Principle", "Salt Lake", "Sixth Principle " _
                                                , "San Bernardino", "Uinta", "Ute", "Willamette", "Wind River"}
    
    Sub Legal2LL(ByRef l As String)
        Dim xLongDir() As Integer, yLatDir() As Integer
        Dim i As Integer, xPos As Integer, yPos As Integer
        xLongDir = New Integer() {0, 5, 4, 3, 2, 1, 0, 0, 1, 2, 3, 4, 5, 5, 4, 3, 2, 1, 0, 0 _
                                  , 1, 2, 3, 4, 5, 5, 4, 3, 2, 1, 0, 0, 1, 2, 3, 4, 5}
        yLatDir = New Integer() {0, 0, 0, 0, 0, 0, 0, 1, 1, 1, 1, 1, 1, 2, 2, 2, 2, 2, 2, 3 _
                                 , 3, 3, 3, 3, 3, 4, 4, 4, 4, 4, 4, 5, 5, 5, 5, 5, 5}
        ' On failure, l already holds InputOK's messages, and they are what the caller gets back.
        If Not InputOK(l) Then Exit Sub
        ' Each township or range step is 6 section widths. For Range 2 West, xPos = -12 plus the
        ' column. For Range 2 East, xPos = -(-12 + 6) = 6 plus the column.
        xPos = -6 * Range
        If EastWest = 0 Then xPos = -(xPos + 6)
        ' The column offset for the section is taken from xLongDir, indexed by Section.
        xPos = xPos + xLongDir(Section)
        yPos = 6 * Township
        ' For Township 3 North, yPos = 18. For Township 3 South, yPos = -(18 - 6) = -12, so the row
        ' offset then gets 12 added.
        If NorthSouth = 1 Then yPos = -(yPos - 6)
        ' Township rows are subtracted, so the row offset for T3N becomes the table value minus
        ' 18, and for T3S it becomes the table value plus 12.
        yPos = yLatDir(Section) - yPos

        ' With both filters set, a row must match state and meridian; with one set, only that one
        ' is tested; with neither, every row is tried.
        For i = 0 To Max
            If (iState > 0 And Meridian > 0) Then
                If ((iState = RowCodes(i, 2)) And (Meridian = RowCodes(i, 0))) Then
                    getTRS(xPos, yPos, i, l)
                End If
            ElseIf (iState > 0) Then
                If iState = RowCodes(i, 2) Then getTRS(xPos, yPos, i, l)
            ElseIf Meridian > 0 Then
                If Meridian = RowCodes(i, 0) Then getTRS(xPos, yPos, i, l)
            Else
                getTRS(xPos, yPos, i, l)
            End If
        Next

        ' InputOK passed, so l was empty and stays short only when no row matched.
        If l.Length < 10 Then l = "not in data base"
    End Sub
    Sub getTRS(ByVal xPos As Integer, ByVal yPos As Integer, ByVal i As Integer, ByRef l As String)
        ' A row whose half code differs is skipped only when Half is 1 and the row code is not 4.
        If Half <> RowCodes(i, 1) Then
            If (Half = 1) And (RowCodes(i, 1) <> 4) Then
                Exit Sub
            End If
        End If

        Dim EW As String
        Dim lat As Single, lng As Single
        Dim S As String = " ", T As String = " ", NS As String
        ' T is placed after the township number and S after the range number, so these markers tag
        ' the matching part.
        If Half = 3 Then
            S = Chr(189)
            T = Chr(189)
        ElseIf RowCodes(i, 1) = 4 Then
            S = Chr(190)
        ElseIf Half = 1 Then
            S = Chr(189)
        ElseIf Half = 2 Then
            T = Chr(189)
        End If
        ' The row applies only when yPos lies within bounds 0..1 and xPos lies within bounds 2..3,
        ' both ends included.
        If (((yPos >= RowBounds(i, 0)) And (yPos <= RowBounds(i, 1))) And ((xPos >= RowBounds(i, 2)) And (xPos <= RowBounds(i, 3)))) = True Then
            lat = RowDegrees(i, 2) + RowDegrees(i, 3) * yPos

            ' Above this threshold, the longitude step is divided by cos(lat), with lat in degrees
            ' times pi/180. At 60 degrees the cosine is 0.5, so the step doubles.
            If RowDegrees(i, 1) > -0.0167 Then
                lng = RowDegrees(i, 0) + (RowDegrees(i, 1) * xPos / Math.Cos(lat * 0.0174533))
            Else
                lng = RowDegrees(i, 0) + (RowDegrees(i, 1) * xPos)
            End If
            If EastWest = 1 Then EW = "W" Else EW = "E"
            If NorthSouth = 1 Then NS = "S " Else NS = "N "
            l = l + Township.ToString + T + NS + Range.ToString + S + EW + Section.ToString + MeridianName(i) + " " + _
                 StateAbv(RowCodes(i, 2)) + vbCrLf + FormatDegrees(lat, lng) + vbCrLf
        End If
    End Sub
    ''' <summary>
    ''' Format 0 gives three decimals. Format 1 gives whole degrees and decimal minutes, so 45.5
    ''' becomes 45 30.0'N. Any other value shows a message and returns " ".
    ''' </summary>
    Function FormatDegrees(ByVal lat As Single, ByVal lng As Single) As String
        FormatDegrees = " "
        Dim S As String = " ", LatDegrees As Integer, LngDegrees As Integer
        Dim LatMinutes As Single, LngMinutes As Single
        Select Case DegreesFormat
            Case 0
                FormatDegrees = lat.ToString("f3") + "N," + lng.ToString("f3") + "W" + vbCrLf

            Case 1
                LatDegrees = CInt(Int(lat))
                LngDegrees = CInt(Int(lng))
                LatMinutes = 60 * (lat - LatDegrees)
                LngMinutes = 60 * (lng - LngDegrees)
                FormatDegrees = LatDegrees.ToString + S + LatMinutes.ToString("f1") + "'N," + LngDegrees.ToString + S + LngMinutes.ToString("f1") + "'W" + vbCrLf + S
            Case Else
                MessageBox.Show("shit " & DegreesFormat)
        End Select


    End Function
    ''' <summary>
    ''' Throws when i lies outside 0..17.
    ''' </summary>
    Function ComputeState(ByVal i As Integer) As Integer
        Dim K() As Integer
        K = New Integer() {0, 4, 3, 5, 6, 12, 16, 26, 34, 27, 31, 28, 36, 37, 41, 44, 47, 50}
        ComputeState = K(i)
    End Function
    ''' <summary>
    ''' Searches indexes 1..17 for one whose ComputeState code equals i and returns that
    ''' abbreviation with a trailing space. With no match it returns "??" and no space.
    ''' </summary>
    Function StateAbv(ByVal i As Integer) As String
        Dim l() As String, K As Integer
        l = New String() {"xx", "AR", "AZ", "CA", "CO", "ID", "KS", "MT", "ND", "NE", "NM", _
                          "NV", "OK", "OR", "SD", "UT", "WA", "WY"}
        StateAbv = "??"
        For K = 1 To 17
            If ComputeState(K) = i Then
                StateAbv = l(K) + " "
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Clears l, then adds a message for each unset field, so several problems are reported
    ''' together.
    ''' </summary>
    Function InputOK(ByRef l As String) As Boolean
        l = ""
        InputOK = True
        If Section < 1 Then l = l + "Select a Section " + vbCrLf : InputOK = False
        If NorthSouth = 3 Then l = l + "Select either North or South Range " + vbCrLf : InputOK = False
        If EastWest = 3 Then l = l + "Select either East or West Township  " + vbCrLf : InputOK = False
        If Range < 1 Then l = l + "Select a Range " + vbCrLf : InputOK = False
        If Township < 1 Then l = l + "Select a township " + vbCrLf : InputOK = False
    End Function
    ''' <summary>
    ''' With no match, the raw code is returned between "?" and "|". A match gives the name after
    ''' two spaces.
    ''' </summary>
    Function MeridianName(ByVal i As Integer) As String
        Dim j As Integer
        MeridianName = "?" + RowCodes(i, 0).ToString + "|"
        For j = 1 To 19
            If RowCodes(i, 0) = Merid(j) Then MeridianName = "  " + MeridName(j)
        Next
    End Function
    ''' <summary>
    ''' Shows every stored value of row i in one message box.
    ''' </summary>
    Sub DisplayFields(ByVal i)
        MessageBox.Show(RowDegrees(i, 0) & " " & RowDegrees(i, 1) & " " & RowDegrees(i, 2) & " " & RowDegrees(i, 3) & vbCrLf & RowBounds(i, 0) & " " & _
                             RowBounds(i, 1) & " " & RowBounds(i, 2) & " " & RowBounds(i, 3) & vbCrLf & RowCodes(i, 0) & " " & _
                             RowCodes(i, 1) & " " & RowCodes(i, 2) & vbCrLf & i)
    End Sub


End Module
