Imports Xunit

''' <summary>
''' Runs the program's own start: the table loaded from the shipped file and Form1 made the main
''' form, then shows the form as the program does.
''' </summary>
Friend Class Start
    Inherits Global.trs2ll.My.MyApplication

    ''' <summary>
    ''' Resets the shared fields before creating the application object, because they keep the
    ''' values left by any earlier test in the same process.
    ''' </summary>
    Shared Function Open() As Form1
        ' Module2 holds the fields between runs; a new program starts with these values.
        Meridian = -1 : iState = -1 : Section = -1 : Township = -1 : Range = -1
        NorthSouth = 3 : EastWest = 3 : Half = 0
        Dim app As New Start
        ' OnCreateMainForm sets MainForm without calling Run, so no message loop starts and the
        ' test keeps control.
        app.OnCreateMainForm()
        Dim form As Form1 = CType(app.MainForm, Form1)
        ' Show raises the form's Load event before it returns, so the form's load-time work has
        ' run before any assertion reads it.
        form.Show()
        Return form
    End Function
End Class

Public Class Form1Tests

    ''' <summary>
    ''' Township, range and section are given as the printed numbers and made zero-based, while
    ''' northSouth and eastWest are list indices: 0 is N or E and 1 is S or W. For example,
    ''' Submit(form, 2, 0, 2, 1, 6) selects indices 1, 0, 1, 1, 5 and yields "2 N 2 W6".
    ''' </summary>
    Private Shared Function Submit(ByVal form As Form1, ByVal township As Integer, ByVal northSouth As Integer, _
                                   ByVal range As Integer, ByVal eastWest As Integer, ByVal section As Integer) As String
        form.lbxTownship.SelectedIndex = township - 1
        form.lbxNorthSouth.SelectedIndex = northSouth
        form.lbxRange.SelectedIndex = range - 1
        form.lbxEastWest.SelectedIndex = eastWest
        form.lbxSection.SelectedIndex = section - 1
        ' PerformClick runs the click handler synchronously, so the solution text is already set
        ' when it is read.
        form.btnSubmit.PerformClick()
        Return form.tbxSolution.Text
    End Function

    <Fact>
    Public Sub StartOpensForm1WithTheTableLoaded()
        Using form As Form1 = Start.Open()
            Assert.Equal("TRS2LL v04/28/08", form.Text)
            Assert.True(form.Visible)
            Assert.Equal(20, form.lbxMeridian.Items.Count)
            Assert.Equal(26, Max)
        End Using
    End Sub

    <Fact>
    Public Sub SubmitGivesThePositionInDegreesAndMinutes()
        Using form As Form1 = Start.Open()
            form.lbxMeridian.SelectedIndex = 14
            ' The default output shows degrees and decimal minutes and ends with a line holding a
            ' single space.
            Assert.Equal("2 N 2 W6  Sixth Principle  NE " & vbCrLf & "40 10.5'N,97 35.8'W" & vbCrLf & " " & vbCrLf, _
                         Submit(form, 2, 0, 2, 1, 6))
        End Using
    End Sub

    <Fact>
    Public Sub DegreesOnlyGivesDecimalDegrees()
        Using form As Form1 = Start.Open()
            form.lbxMeridian.SelectedIndex = 14
            form.rbtnDegOnly.Checked = True
            ' The decimal-degree output ends with an empty line instead of the space line used by
            ' the minutes format.
            Assert.Equal("2 N 2 W6  Sixth Principle  NE " & vbCrLf & "40.176N,97.596W" & vbCrLf & vbCrLf, _
                         Submit(form, 2, 0, 2, 1, 6))
        End Using
    End Sub

    <Fact>
    Public Sub MeridianAndStateListsNarrowTheRows()
        Using form As Form1 = Start.Open()
            ' With no meridian or state chosen, the output includes rows from several meridians.
            Dim all As String = Submit(form, 2, 0, 2, 1, 6)
            Assert.Contains("Black Hills SD", all)
            Assert.Contains("Sixth Principle  NE", all)
            Assert.Contains("Ute CO", all)
            form.lbxState.SelectedIndex = 4
            ' Choosing state index 4 leaves only the Ute CO row.
            Assert.Equal("2 N 2 W6  Ute CO " & vbCrLf & "39 16.8'N,108 45.4'W" & vbCrLf & " " & vbCrLf, Submit(form, 2, 0, 2, 1, 6))
            form.lbxMeridian.SelectedIndex = 14
            ' Meridian and state filters apply together, and Sixth Principle is not under state
            ' index 4.
            Assert.Equal("not in data base", Submit(form, 2, 0, 2, 1, 6))
            form.lbxState.SelectedIndex = 9
            Assert.StartsWith("2 N 2 W6  Sixth Principle  NE ", Submit(form, 2, 0, 2, 1, 6))
            form.lbxState.SelectedIndex = 0
            Assert.StartsWith("2 N 2 W6  Sixth Principle  NE ", Submit(form, 2, 0, 2, 1, 6))
        End Using
    End Sub

    <Fact>
    Public Sub HalfBoxesMarkTownshipAndFindFractionalRanges()
        Using form As Form1 = Start.Open()
            form.lbxMeridian.SelectedIndex = 14
            ' The half-township box adds Chr(189) after the township number.
            form.cbxHalfTownship.Checked = True
            Assert.StartsWith("2" & Chr(189) & "N 2 W6  Sixth Principle  NE ", Submit(form, 2, 0, 2, 1, 6))
            form.cbxHalfTownship.Checked = False
            form.lbxMeridian.SelectedIndex = 18
            form.cbxHalfRange.Checked = True
            Assert.Equal("not in data base", Submit(form, 2, 0, 2, 1, 6))
            ' At range 17 this row is marked with Chr(189), and at range 18 the next assertion
            ' expects Chr(190).
            Assert.StartsWith("1 S 17" & Chr(189) & "E1  Willamette OR " & vbCrLf & "45 31.2'N,120 39.5'W", Submit(form, 1, 1, 17, 0, 1))
            Assert.StartsWith("1 S 18" & Chr(190) & "E1  Willamette OR ", Submit(form, 1, 1, 18, 0, 1))
        End Using
    End Sub

    <Fact>
    Public Sub SubmitListsUnchosenFieldsAndMissingDescriptions()
        Using form As Form1 = Start.Open()
            ' Nothing is selected, so each missing choice is reported on its own line in a fixed
            ' order.
            form.btnSubmit.PerformClick()
            Assert.Equal("Select a Section " & vbCrLf & "Select either North or South Range " & vbCrLf & _
                         "Select either East or West Township  " & vbCrLf & "Select a Range " & vbCrLf & _
                         "Select a township " & vbCrLf, form.tbxSolution.Text)
            form.lbxMeridian.SelectedIndex = 4
            Assert.Equal("not in data base", Submit(form, 1, 1, 1, 0, 1))
        End Using
    End Sub

    <Fact>
    Public Sub TableLoadsInAnyCultureAndUnknownCodesFallBack()
        Using form As Form1 = Start.Open()
            form.lbxMeridian.SelectedIndex = 3
            ' "??" appears where this row's state has no abbreviation.
            Assert.StartsWith("1 S 1 E1  Chickasaw ??" & vbCrLf, Submit(form, 1, 1, 1, 0, 1))
        End Using
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, "75,0,6,-6,-1,0,5,100.5,-0.014457,40.25,-0.014483")
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE the comma is the decimal separator, so this checks that "100.5" still loads
        ' as 100.5.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            LoadTables(path)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            IO.File.Delete(path)
        End Try
        Assert.Equal(100.5, RowDegrees(0, 0))
        ' The unknown meridian code 75 produces the "?75|" fallback name.
        Assert.Equal("?75|", MeridianName(0))
        Assert.Equal("CO ", StateAbv(RowCodes(0, 2)))
    End Sub

End Class
