' Checks the main form's input as it changes and keeps it within range: height, weight and name
' boxes, birth date, activity drop-downs, and the hour and minute spinners. Every spinner handler
' calls UpDownChange, which uses TotalHour to keep the day at no more than 24 hours and to redraw
' the progress bar, the label width and the label text. The food-group buttons share
' frmInfoDisplay, which picks the info form's tab from the button's name. Printing disables
' navigation while subDisplayResults runs, then sets the window title from the registration check.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds an activity name paired with a numeric value; both are set only through the
    ''' constructor, since the two properties are read-only.
    ''' </summary>
    Public Class myActivityList
        Private myActivityName As String
        Private myActivityValue As Double

        ' Constructor that includes parmeters:
        Public Sub New(ByVal strActivityName As String, _
                ByVal valActivityValue As Double)
            ' Parameters necessary to build an activity
            myActivityName = strActivityName
            myActivityValue = valActivityValue
        End Sub

        ' User-level access in read-only mode:
        Public ReadOnly Property ActivityName() As String

            Get
                ' Return value; name of activity:
                Return Me.myActivityName

            End Get
        End Property

        Public ReadOnly Property ActivityValue() As Double

            Get
                ' Return value; value of activity:

                Return Me.myActivityValue
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Changing the height unit clears both height boxes, so a number typed for the old unit is not
    ''' read under the new one. With the second unit (index 1) the height goes in the first box
    ''' alone.
    ''' </summary>
    Private Sub valHeightType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valHeightType.SelectedIndexChanged
        valHeight1.Text = Nothing
        valHeight2.Text = Nothing
        If valHeightType.SelectedIndex = 1 Then
            valHeight2.Visible = False
        Else
            valHeight2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the weight so a value entered under the previous unit is not kept.
    ''' </summary>
    Private Sub valWeightType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valWeightType.SelectedIndexChanged
        valWeight.Text = Nothing
    End Sub

    ''' <summary>
    ''' Sums hours plus minutes / 60 over nine activity rows (sleeping, eating, inactive, working,
    ''' transport and four extra activities), eighteen spinners in all. Example: sleeping 8 h 30 m
    ''' and working 7 h 45 m give 8.5 + 7.75 = 16.25.
    ''' </summary>
    Public Function TotalHour() As Single
        TotalHour = CSng(valSleepingH.Value + valSleepingM.Value / 60 + valEatingH.Value + _
                                valEatingM.Value / 60 + valInactiveH.Value + _
                                valInactiveM.Value / 60 + valWorkingH.Value + _
                                valWorkingM.Value / 60 + valTransportH.Value + _
                                valTransportM.Value / 60 + valAA1H.Value + _
                                valAA1M.Value / 60 + valAA2H.Value + valAA2M.Value / 60 + _
                                valAA3H.Value + valAA3M.Value / 60 + valAA4H.Value + _
                                valAA4M.Value / 60)
    End Function

    ''' <summary>
    ''' Shared by all eighteen spinner handlers. blnLowering is Static, so it keeps its value
    ''' between calls and is shared by every spinner. sender is late-bound and must expose value and
    ''' increment.
    ''' </summary>
    Public Sub UpDownChange(ByVal sender As System.Object)
        Static blnLowering As Boolean
        If TotalHour() > 24 Then
            ' Undoes the last step that pushed the total past 24. Setting value raises
            ' ValueChanged again, so this routine runs again with the lowered value, and goes on
            ' lowering while the total is still past 24; only the first call shows the message.
            Dim blnFirst As Boolean = Not blnLowering
            blnLowering = True
            sender.value = sender.value - sender.increment
            If blnFirst Then
                blnLowering = False
                MessageBox.Show("Total time can not be higher than 24 hours.", "Total time error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        ' Scales hours by 100 for the bar, e.g. 16.25 becomes 1625, so the bar's Maximum must
        ' reach 2400 to take a full 24-hour day.
        pbTime.Value = CInt(Int(TotalHour() * 100))
        ' The label grows 20 pixels per whole hour over a 15-pixel base: 16.25 hours gives 15 +
        ' 320 = 335 pixels, and 24 hours gives 495.
        lblTotalHour.Size = New Size(15 + Int(TotalHour() * 20), 16)
        ' Shows one decimal and the unit, e.g. 16.5 becomes "16.5 hrs.".
        lblTotalHour.Text = Format(TotalHour, "#,##0.0 hrs.")
    End Sub

    ''' <summary>
    ''' The hour spinners (here and below) and then the minute spinners all pass themselves to
    ''' UpDownChange, so the step that broke the limit is undone on the spinner that made it.
    ''' </summary>
    Private Sub valSleepingH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valSleepingH.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valEatingH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valEatingH.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valInactiveH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valInactiveH.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valWorkingH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valWorkingH.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valTransportH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valTransportH.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA1H_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA1H.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA2H_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA2H.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA3H_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA3H.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA4H_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA4H.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valSleepingM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valSleepingM.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valEatingM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valEatingM.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valInactiveM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valInactiveM.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valWorkingM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valWorkingM.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valTransportM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valTransportM.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA1M_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA1M.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA2M_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA2M.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA3M_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA3M.ValueChanged
        UpDownChange(sender)
    End Sub

    Private Sub valAA4M_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valAA4M.ValueChanged
        UpDownChange(sender)
    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so "abc", "-5" and "0" clear the box while "12x" is kept
    ''' as typed. A leading 0 is cleared at once, so a value under one must begin with the decimal
    ''' point.
    ''' </summary>
    Private Sub valHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valHeight1.TextChanged
        If Val(valHeight1.Text) <= 0 Then
            valHeight1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the height box: text whose leading number is not positive is cleared.
    ''' </summary>
    Private Sub valWeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valWeight.TextChanged
        If Val(valWeight.Text) <= 0 Then
            valWeight.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears the name when it starts with a positive number, e.g. "3abc" is cleared while "abc3"
    ''' is kept.
    ''' </summary>
    Private Sub valFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valFullName.TextChanged
        If Val(valFullName.Text) > 0 Then
            valFullName.Text = Nothing
        End If
    End Sub

    Private Sub valDateofBirth_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDateofBirth.Enter
        ' The birth date must be at least 7 years before today. It is recomputed on each entry so
        ' the limit moves with the current date. Lowering the limit clamps the date, so whether
        ' the picker was still on today is read first.
        Dim blnToday As Boolean = (valDateofBirth.Value = Today())
        valDateofBirth.MaxDate = DateAdd(DateInterval.Year, -7, Today)
        If blnToday Then
            ' A picker still on today jumps ten years below the new limit, i.e. 17 years before
            ' today.
            valDateofBirth.Value = DateAdd(DateInterval.Year, -10, valDateofBirth.MaxDate)
        End If
    End Sub

    Private Sub valAA1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valAA1.Leave
        myDropDownListLeave(sender)
    End Sub

    Private Sub valAA2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valAA2.Leave
        myDropDownListLeave(sender)
    End Sub

    Private Sub valAA3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valAA3.Leave
        myDropDownListLeave(sender)
    End Sub

    Private Sub valAA4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valAA4.Leave
        myDropDownListLeave(sender)
    End Sub

    Private Sub valWorking_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valWorking.Leave
        myDropDownListLeave(sender)
    End Sub

    Private Sub valTransport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valTransport.Leave
        myDropDownListLeave(sender)
    End Sub
    ''' <summary>
    ''' Rows whose value is "99" are treated as group headings and cannot stay selected when focus
    ''' leaves the list. Row 0 is exempt and is where the selection is sent back.
    ''' </summary>
    Private Sub myDropDownListLeave(ByVal sender As Object)
        ' SelectedValue is turned into text, so it is compared as a string whatever type it holds.
        If (sender.SelectedIndex > 0 And Convert.ToString(sender.SelectedValue) = "99") Then
            MessageBox.Show("Please do not select the grup titles.", "Selection error", MessageBoxButtons.OK, _
                               MessageBoxIcon.Exclamation)
            sender.SelectedIndex = 0
        End If
    End Sub
    Private Sub valHeight2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valHeight2.TextChanged
        If Val(valHeight2.Text) <= 0 Then
            valHeight2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A new frmInfo is built on each call and opened on the tab that matches the button's name.
    ''' The name checks are exact strings, so a renamed button falls through every test and shows
    ''' nothing. All five vegetable subgroup buttons share tab 1. The names are distinct, so at most
    ''' one dialog opens per call.
    ''' </summary>
    Private Sub frmInfoDisplay(ByVal sender As Object)
        Dim frmInfo As New frmInfo
        If sender.name = "btGrains" Then
            frmInfo.TabCntrl.SelectedIndex = 0
            frmInfo.ShowDialog()
        End If

        If sender.name = "btVegetables" Or sender.name = "btnDarkGreenVeg" Or sender.name = "btnOrangeVeg" _
            Or sender.name = "btnLegumes" Or sender.name = "btnStarchyVeg" Or sender.name = "btnOtherVeg" Then
            frmInfo.TabCntrl.SelectedIndex = 1
            frmInfo.ShowDialog()
        End If
        If sender.name = "btFruits" Then
            frmInfo.TabCntrl.SelectedIndex = 2
            frmInfo.ShowDialog()
        End If
        If sender.name = "btMilk" Then
            frmInfo.TabCntrl.SelectedIndex = 3
            frmInfo.ShowDialog()
        End If
        If sender.name = "btMeatAndBeans" Then
            frmInfo.TabCntrl.SelectedIndex = 4
            frmInfo.ShowDialog()
        End If
        If sender.name = "btOil" Then
            frmInfo.TabCntrl.SelectedIndex = 5
            frmInfo.ShowDialog()
        End If
        ' ShowDialog only hides the window when it closes, so it is released here.
        frmInfo.Dispose()

    End Sub
    ''' <summary>
    ''' Each food-group button below, including the vegetable subgroup buttons, only passes itself
    ''' to frmInfoDisplay.
    ''' </summary>
    Private Sub btGrains_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGrains.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btVegetables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btVegetables.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btFruits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFruits.Click
        frmInfoDisplay(sender)
    End Sub


    Private Sub btMilk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMilk.Click
        frmInfoDisplay(sender)
    End Sub


    Private Sub btMeatAndBeans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMeatAndBeans.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btOil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOil.Click
        frmInfoDisplay(sender)
    End Sub

    ''' <summary>
    ''' Locks the tabs and the Next and Exit buttons while the report is built, so the input cannot
    ''' be changed or the form left mid-run.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Disable all controls
        ' Show hour glass
        Me.Cursor = Cursors.WaitCursor
        TabCntrl.Enabled = False
        btnNext.Enabled = False
        btnExit.Enabled = False
        'Run report
        subDisplayResults()
        'Enable all controls
        'Show normal cursor
        TabCntrl.Enabled = True
        btnNext.Enabled = True
        btnExit.Enabled = True
        Me.Cursor = Cursors.Default
        ' The title is set from the registration check each time a report is run, with "(Trial)"
        ' added when the serial check fails.
        If RegKey.isRegisteredSerialOk = True Then
            Me.Text = "Easy Calorie V.1.0"
        Else
            Me.Text = "Easy Calorie V.1.0 (Trial)"
        End If
    End Sub

    Private Sub btnDarkGreenVeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDarkGreenVeg.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btnOrangeVeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrangeVeg.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btnLegumes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLegumes.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btnStarchyVeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStarchyVeg.Click
        frmInfoDisplay(sender)
    End Sub

    Private Sub btnOtherVeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherVeg.Click
        frmInfoDisplay(sender)
    End Sub


    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
    ''' <summary>
    ''' Only a Yes answer ends the program. Application.Exit closes every open form, and No leaves
    ''' the main form as it was.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim myResult As DialogResult
        myResult = MessageBox.Show("Do you want to exit application?", "Exit application", MessageBoxButtons.YesNo)
        If myResult = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

End Class
