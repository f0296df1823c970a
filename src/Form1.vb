''' <summary>
''' Copies the user's choices from list boxes, check boxes and radio buttons into shared variables,
''' then runs Legal2LL on Submit and shows the text it leaves in Location. Each handler overwrites
''' one variable on each change. Legal2LL sees whatever the controls last set. A control that was
''' never touched keeps its variable's prior value.
''' </summary>
Public Class Form1

    Private Sub lbxMeridian_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxMeridian.SelectedIndexChanged

        ' Meridian holds the Merid entry at the selected position, not the position itself.
        Meridian = Merid(lbxMeridian.SelectedIndex)

    End Sub

    Private Sub lbxState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxState.SelectedIndexChanged

        iState = ComputeState(lbxState.SelectedIndex)

    End Sub

    Private Sub lbxSection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxSection.SelectedIndexChanged

        ' List positions are zero-based, so 1 is added: the third item (index 2) gives Section 3.
        ' Township and Range follow the same rule.
        Section = lbxSection.SelectedIndex + 1

    End Sub

    Private Sub lbxTownship_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxTownship.SelectedIndexChanged

        Township = lbxTownship.SelectedIndex + 1

    End Sub

    Private Sub lbxRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxRange.SelectedIndexChanged

        Range = lbxRange.SelectedIndex + 1

    End Sub

    Private Sub lbxNorthSouth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxNorthSouth.SelectedIndexChanged

        ' NorthSouth keeps the raw zero-based index, unlike Section, Township and Range. EastWest
        ' does the same.
        NorthSouth = lbxNorthSouth.SelectedIndex

    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        ' Location starts empty, and the text box shows whatever Legal2LL leaves in it.
        Dim Location As String = ""

        Call Legal2LL(Location)

        tbxSolution.Text = Location

    End Sub

    Private Sub lbxEastWest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxEastWest.SelectedIndexChanged

        EastWest = lbxEastWest.SelectedIndex

    End Sub

    Private Sub cbxHalfTownship_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHalfTownship.CheckedChanged

        ' Half packs both check boxes into one number: half township adds 2 and half range adds 1.
        ' Both checked gives 3, and only range gives 1.
        If cbxHalfTownship.Checked = True Then

            If cbxHalfRange.Checked = True Then

                Half = 3

            Else

                Half = 2

            End If

        Else

            If cbxHalfRange.Checked = True Then

                Half = 1

            Else

                Half = 0

            End If

        End If

    End Sub

    Private Sub cbxHalfRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHalfRange.CheckedChanged

        ' This repeats the mapping in the other handler. Whichever box changes, Half is rebuilt
        ' from both boxes' current states.
        If cbxHalfTownship.Checked = True Then

            If cbxHalfRange.Checked = True Then

                Half = 3

            Else

                Half = 2

            End If

        Else

            If cbxHalfRange.Checked = True Then

                Half = 1

            Else

                Half = 0

            End If

        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Index of the last three-value entry in RowCodes; 300 values give 99.
        Max = CInt((RowCodes.Length / 3) - 1)

        ' DegreesFormat is also set directly below, so it starts at 1 whether or not selecting the
        ' button raised its CheckedChanged handler.
        rbtnDegMin.Select()

        DegreesFormat = 1

    End Sub

    Private Sub rbtnDegMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDegMin.CheckedChanged

        ' A value of 1 goes with the degrees-and-minutes button, and the degrees-only button sets
        ' 0.
        DegreesFormat = 1

    End Sub

    Private Sub rbtnDegOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDegOnly.CheckedChanged

        DegreesFormat = 0

    End Sub

End Class
