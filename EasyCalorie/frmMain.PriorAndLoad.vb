' Handles backward navigation through the tab pages, plus the form's load and close events. The
' Prior button steps the tab control back one page, then restyles the four navigation labels so
' only the current page's label is bold, and updates the title and button states to match. Loading
' sets the window caption from the registration check, fills default input values, attaches one
' shared tooltip to the six food-group buttons and finally populates the drop-down lists. Closing
' asks for confirmation first.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Event Code Section (Custom Controls) "
    ' -------------------------------------------------------------------

    Private Sub btnPrior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrior.Click
        ' Only pages 1 to 3 step back; on page 0 or any page past 3 the index is left unchanged,
        ' though the labels below are still restyled for whatever page is current.
        If Me.TabCntrl.SelectedIndex <= 3 And Me.TabCntrl.SelectedIndex > 0 Then
            Me.TabCntrl.SelectedIndex -= 1
        End If
        'Re-set nav-bar, font-setting
        Me.btnNext.Text = "&Next >"

        ' Each branch builds a new Font from the label's existing font with only the style
        ' changed, so family and size are kept.
        Select Case Me.TabCntrl.SelectedIndex
            Case 3
                navWelc.Font = New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = New Font(navProf.Font, FontStyle.Regular)
                navDay.Font = New Font(navDay.Font, FontStyle.Regular)
                navRep.Font = New Font(navRep.Font, FontStyle.Bold)
                Me.lblTitle.Text = "Report"

            Case 2
                navWelc.Font = New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = New Font(navProf.Font, FontStyle.Regular)
                navDay.Font = New Font(navDay.Font, FontStyle.Bold)
                navRep.Font = New Font(navRep.Font, FontStyle.Regular)
                Me.lblTitle.Text = "Daily Activities"
                ' Reaching this case after the step back means the tab was on page 3, so printing
                ' is switched off on the way back.
                Me.btnPrint.Enabled = False

            Case 1
                navWelc.Font = New Font(navWelc.Font, FontStyle.Regular)
                navProf.Font = New Font(navProf.Font, FontStyle.Bold)
                navDay.Font = New Font(navDay.Font, FontStyle.Regular)
                navRep.Font = New Font(navRep.Font, FontStyle.Regular)
                Me.lblTitle.Text = "Personal Details"

            Case 0
                navWelc.Font = New Font(navWelc.Font, FontStyle.Bold)
                navProf.Font = New Font(navProf.Font, FontStyle.Regular)
                navDay.Font = New Font(navDay.Font, FontStyle.Regular)
                navRep.Font = New Font(navRep.Font, FontStyle.Regular)
                Me.lblTitle.Text = "Welcome"
                ' On the first page there is nothing earlier, so Prior is disabled.
                Me.btnPrior.Enabled = False

        End Select
    End Sub

#End Region

#Region " Form/Control Load Code Section "
    ' -------------------------------------------------------------------
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If RegKey.isRegisteredSerialOk = True Then
            Me.Text = "Easy Calorie V.1.0"
        Else
            Me.Text = "Easy Calorie V.1.0 (Trial)"
        End If

        ' Set default-values for selected data-details
        valWeightType.SelectedIndex = 0
        valHeightType.SelectedIndex = 0
        valDateofBirth.Value = Today    ' Make the default date Today's date
        ' Set tooltip
        Dim tp As New ToolTip
        tp.AutoPopDelay = 5000
        tp.InitialDelay = 100
        tp.ReshowDelay = 500
        tp.ShowAlways = True
        tp.SetToolTip(btGrains, "Click for more information")
        tp.SetToolTip(btVegetables, "Click for more information")
        tp.SetToolTip(btFruits, "Click for more information")
        tp.SetToolTip(btMilk, "Click for more information")
        tp.SetToolTip(btMeatAndBeans, "Click for more information")
        tp.SetToolTip(btOil, "Click for more information")
        PopulateDropDownLists()
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any answer other than Yes cancels the close, keeping the form open.
        If MessageBox.Show("Do you want to exit application?", "Exit application", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
        End If
    End Sub
#End Region

End Class
