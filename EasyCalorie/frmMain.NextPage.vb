' Drives the Next button of a four-page wizard: Welcome, Personal Details, Daily Activities and
' Report. Each click validates the page being left, advances the tab control by one, then bolds
' the matching navigation label and updates the title and buttons for the new page. Arriving on
' the Report page disables Prior. On the next click, that disabled Prior plus tab index 3 is the
' signal to restart at Welcome instead of advancing. Personal Details and Daily Activities block
' the move with a message box when their input is rejected; the Welcome page passes straight
' through.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form events"

    Private Sub btnNext_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) _
     Handles btnNext.Click

        ' Restart branch. Only the Report page (index 3) with Prior disabled lands here, and the
        ' Report step below sets exactly that state. It returns to Welcome and resets the labels
        ' and buttons without running any validation.
        If TabCntrl.SelectedIndex = 3 And btnPrior.Enabled = False Then
            TabCntrl.SelectedIndex = 0
            btnNext.Text = "&Next >"
            navWelc.Font = _
             New Font(navWelc.Font, FontStyle.Bold)
            navProf.Font = _
             New Font(navProf.Font, FontStyle.Regular)
            navDay.Font = _
             New Font(navDay.Font, FontStyle.Regular)
            navRep.Font = _
             New Font(navRep.Font, FontStyle.Regular)
            lblTitle.Text = "Welcome"
            btnPrior.Enabled = False
            btnPrint.Enabled = False
            Exit Sub
        End If

        ' Validation keyed to the page being left. Any Exit Sub here keeps the user on the current
        ' page.
        Select Case TabCntrl.SelectedIndex

            Case 1 'user clicks "next" on page personal details

                ' Val parses only the leading number in the text, so "abc" gives 0 and fails the
                ' height check, while "180cm" gives 180 and passes.
                If valFullName.Text = Nothing Then
                    MessageBox.Show("Please enter your full name.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' A birth date still equal to today is treated as never having been entered.
                If valDateofBirth.Value = Today Then
                    MessageBox.Show("Please enter your birthdate.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If Val(valHeight1.Text) < 1 Or Val(valHeight1.Text) > 250 Then
                    MessageBox.Show("Please enter a valid value for your height.", "Validation error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If Val(valWeight.Text) < 20 Or Val(valWeight.Text) > 350 Then
                    MessageBox.Show("Please enter a valid value for your weight.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            Case 2 ' user clicks "next" on page daily activities

                ' The daily schedule must add up to exactly what TotalHour() reports as 24; any
                ' other total blocks the move.
                If TotalHour() <> 24 Then
                    MessageBox.Show("Total time can not be different than 24 hours.", "Total time error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Index 0 of each activity list counts as "no activity". Entering time without
                ' choosing an activity is rejected, and the list is dropped open to point at the
                ' field. For example, valAA1 at index 0 with 1 h 30 m gives 1 + 30 > 0, so the
                ' message is shown. The checks run in a fixed order and stop at the first failure.
                If Me.valWorking.SelectedIndex = 0 And Me.valWorkingH.Value + Me.valWorkingM.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valWorking.DroppedDown = True
                    Exit Sub
                End If
                If Me.valTransport.SelectedIndex = 0 And Me.valTransportH.Value + Me.valTransportM.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valTransport.DroppedDown = True
                    Exit Sub
                End If
                If Me.valAA1.SelectedIndex = 0 And Me.valAA1H.Value + Me.valAA1M.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valAA1.DroppedDown = True
                    Exit Sub
                End If
                If Me.valAA2.SelectedIndex = 0 And Me.valAA2H.Value + Me.valAA2M.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valAA2.DroppedDown = True
                    Exit Sub
                End If
                If Me.valAA3.SelectedIndex = 0 And Me.valAA3H.Value + Me.valAA3M.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valAA3.DroppedDown = True
                    Exit Sub
                End If
                If Me.valAA4.SelectedIndex = 0 And Me.valAA4H.Value + Me.valAA4M.Value > 0 Then
                    MessageBox.Show("You must select the activity which you entered total time for it.", "Validation error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.valAA4.DroppedDown = True
                    Exit Sub
                End If
                ' The reverse case, an activity chosen but given zero time, is not an error. Each
                ' such list is reset to index 0, and selMessShown ensures only one message appears
                ' however many lists are reset. These checks do not exit, so navigation continues.
                ' For example, if Transport and AA2 are both selected with 0 h 0 m, one message
                ' appears, both reset, and the page still advances.
                Dim selMessShown As Boolean = False
                If Me.valWorking.SelectedIndex > 0 And Me.valWorkingH.Value + Me.valWorkingM.Value = 0 Then
                    MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valWorking.SelectedIndex = 0
                End If
                If Me.valTransport.SelectedIndex > 0 And Me.valTransportH.Value + Me.valTransportM.Value = 0 Then
                    If Not selMessShown Then MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valTransport.SelectedIndex = 0
                End If
                If Me.valAA1.SelectedIndex > 0 And Me.valAA1H.Value + Me.valAA1M.Value = 0 Then
                    If Not selMessShown Then MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valAA1.SelectedIndex = 0
                End If
                If Me.valAA2.SelectedIndex > 0 And Me.valAA2H.Value + Me.valAA2M.Value = 0 Then
                    If Not selMessShown Then MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valAA2.SelectedIndex = 0
                End If
                If Me.valAA3.SelectedIndex > 0 And Me.valAA3H.Value + Me.valAA3M.Value = 0 Then
                    If Not selMessShown Then MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valAA3.SelectedIndex = 0
                End If
                If Me.valAA4.SelectedIndex > 0 And Me.valAA4H.Value + Me.valAA4M.Value = 0 Then
                    If Not selMessShown Then MessageBox.Show("You don't need to select any additional activity while total time is 24", "Selection error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    selMessShown = True
                    Me.valAA4.SelectedIndex = 0
                End If

        End Select

        ' Moves forward one tab from any index between 0 and 3.
        If TabCntrl.SelectedIndex >= 0 And TabCntrl.SelectedIndex < 4 Then
            TabCntrl.SelectedIndex = TabCntrl.SelectedIndex + 1
        End If
        ' Sets up the page just arrived at. Each case bolds its own navigation label by building a
        ' new Font from the label's current one with only the style changed, and sets the other
        ' labels to Regular.
        Select Case TabCntrl.SelectedIndex

            ' Prior becomes available once the user is past Welcome.
            Case 1
                navWelc.Font = _
                 New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = _
                 New Font(navProf.Font, FontStyle.Bold)
                navDay.Font = _
                 New Font(navDay.Font, FontStyle.Regular)
                navRep.Font = _
                 New Font(navRep.Font, FontStyle.Regular)
                lblTitle.Text = "Personal Details"
                btnPrior.Enabled = True

            ' The button reads Finish here because the next successful click produces the report.
            Case 2
                navWelc.Font = _
                 New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = _
                 New Font(navProf.Font, FontStyle.Regular)
                navDay.Font = _
                 New Font(navDay.Font, FontStyle.Bold)
                navRep.Font = _
                 New Font(navRep.Font, FontStyle.Regular)
                lblTitle.Text = "Daily Activities"
                btnNext.Text = "&Finish >>"

            ' Results are displayed as the Report page opens, and Print is enabled only here.
            ' Disabling Prior is what makes the next Next click take the restart branch at the top
            ' instead of advancing.
            Case 3
                navWelc.Font = _
                 New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = _
                 New Font(navProf.Font, FontStyle.Regular)
                navDay.Font = _
                 New Font(navDay.Font, FontStyle.Regular)
                navRep.Font = _
                 New Font(navRep.Font, FontStyle.Bold)
                lblTitle.Text = "Report"
                btnNext.Text = "&Restart"
                subDisplayResults()
                btnPrior.Enabled = False
                btnPrint.Enabled = True

        End Select

    End Sub

#End Region

End Class
