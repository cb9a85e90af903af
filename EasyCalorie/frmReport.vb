' Sets up the report viewer when it loads, according to the registration state. A registered copy
' gets the export, print and zoom buttons, a maximize box and Zoom(1). Otherwise the user is asked
' whether to enter a licence key. Saying yes opens the serial form, and any result from it other
' than Cancel turns the same features on. Declining or cancelling hides those buttons, removes the
' maximize box and sets Zoom(60).
Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Public Class frmReport
    Inherits System.Windows.Forms.Form

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''''This for check register serial process and check registered serial
        Dim frmSerial As New frmSerial
        If RegKey.isRegisteredSerialOk = True Then
            rpvViewer.ShowExportButton = True
            rpvViewer.ShowPrintButton = True
            rpvViewer.ShowZoomButton = True
            rpvViewer.Zoom(1)
            Me.MaximizeBox = True
        Else
            Dim result As DialogResult
            result = MessageBox.Show("Some functions are disabled in trial version, Do you want to enter the license key?", _
                  "Information", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                  MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)

            If result = DialogResult.Yes Then
                'Call Register Serial Form
                frmSerial.ShowDialog()
                ' Only Cancel keeps the trial limits here, and RegKey is not checked again after
                ' the serial form closes.
                If frmSerial.DialogResult = DialogResult.Cancel Then

                    Me.MaximizeBox = False
                    rpvViewer.ShowExportButton = False
                    rpvViewer.ShowPrintButton = False
                    rpvViewer.ShowZoomButton = False
                    rpvViewer.Zoom(60)
                Else
                    rpvViewer.ShowExportButton = True
                    rpvViewer.ShowPrintButton = True
                    rpvViewer.ShowZoomButton = True
                    Me.MaximizeBox = True
                    rpvViewer.Zoom(1)
                End If
            Else
                Me.MaximizeBox = False
                rpvViewer.ShowExportButton = False
                rpvViewer.ShowPrintButton = False
                rpvViewer.ShowZoomButton = False
                rpvViewer.Zoom(60)
            End If
        End If

    End Sub


End Class
