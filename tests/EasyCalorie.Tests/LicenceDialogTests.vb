Imports Microsoft.Win32

Public Class LicenceDialogTests

    <Fact>
    Public Sub UnregisteredDialogOffersATrialAndRefusesIncompleteEntries()
        ' Show rather than ShowDialog keeps the test on its own thread, so the controls can be
        ' driven directly while Answering's timer closes the message boxes that Save raises.
        Using dlg As New ecrf.frmSerial
            dlg.Show()
            Dim pnlInfo As Panel = Find(Of Panel)(dlg, "pnlInfo")
            Dim chkTry As CheckBox = Find(Of CheckBox)(dlg, "chkTry")
            Assert.True(pnlInfo.Enabled)
            Assert.True(chkTry.Visible)
            ' The trial box must disable the entry panel; it is unticked again so the Save checks
            ' below run with the panel enabled.
            chkTry.Checked = True
            Assert.False(pnlInfo.Enabled)
            chkTry.Checked = False

            Dim save As Button = Find(Of Button)(dlg, "btnSave")
            ' Three saves: an empty form, then a name with a three-letter first key part, then all
            ' four parts "0000". Each must raise exactly one message, answered OK.
            Dim said As List(Of String) = Answering(Function(f) DialogResult.OK, _
                Sub()
                    save.PerformClick()
                    Find(Of TextBox)(dlg, "txtFullName").Text = "JOHN SMITH"
                    Find(Of TextBox)(dlg, "snp1").Text = "ABC"
                    save.PerformClick()
                    For Each box As String In New String() {"snp1", "snp2", "snp3", "snp4"}
                        Find(Of TextBox)(dlg, box).Text = "0000"
                    Next
                    save.PerformClick()
                End Sub)
            Assert.Equal(New String() {"Please enter your full name.", "Please enter a valid key.", "Please enter a valid key."}, said)
            ' None of the refused entries may reach the registry. This assumes no licence key was
            ' present before the test.
            Assert.Null(Registry.LocalMachine.OpenSubKey("SOFTWARE\EasyCalorie"))
        End Using
    End Sub

    <Fact>
    Public Sub InstallerShowsTheLicenceDialogWhileUnregistered()
        ' Cancel answers the licence dialog; only its name is said, so Install must open frmSerial
        ' and no message box.
        Dim said As List(Of String) = Answering(Function(f) DialogResult.Cancel, _
            Sub() Call New ecrf.MyInstallerClass().Install(New Hashtable))
        Assert.Equal(New String() {"frmSerial"}, said)
    End Sub

End Class
