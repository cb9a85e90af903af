''' <summary>
''' Collects a full name, an optional company and a 16-character key typed across four boxes, then
''' checks the key with RegKey.isECSerialOk and stores it with RegKey.srcPutIntoRegistery. On load,
''' RegKey.isRegisteredSerialOk decides the mode: when registered, the entry panel is disabled,
''' chkTry is hidden and the button reads Ok. In btnSave_Click, the visibility and state of chkTry
''' decide whether the key is checked or the application simply exits.
''' </summary>
Public Class frmSerial
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Each key box holds four characters; reaching four moves focus to the next box, and the last
    ''' box moves it to the Save button.
    ''' </summary>
    Private Sub snp1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles snp1.TextChanged
        If Len(snp1.Text) = 4 Then
            snp2.Focus()
        End If
    End Sub

    Private Sub snp2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles snp2.TextChanged
        If Len(snp2.Text) = 4 Then
            snp3.Focus()
        End If
    End Sub

    Private Sub snp3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles snp3.TextChanged
        If Len(snp3.Text) = 4 Then
            snp4.Focus()
        End If
    End Sub

    Private Sub snp4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles snp4.TextChanged
        If Len(snp4.Text) = 4 Then
            btnSave.Focus()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The key is checked only when chkTry is visible (not yet registered) and unchecked.
        If Me.chkTry.Visible = True And Me.chkTry.Checked = False Then
            Dim sCompany As String
            Dim sSerial As String
            Dim pId As String
            pId = "V.1.0"
            ' An empty text box equals Nothing in a VB string comparison, so a blank name is
            ' rejected here.
            If Me.txtFullName.Text = Nothing Then
                MessageBox.Show("Please enter your full name.", "Validation error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            
            If Me.txtCompany.Text = Nothing Then
                sCompany = "N/A"
            Else
                sCompany = Me.txtCompany.Text
            End If

            ' Four full boxes give 16 characters; a short box gives fewer, and the key is rejected
            ' before RegKey is asked.
            sSerial = Me.snp1.Text & Me.snp2.Text & Me.snp3.Text & Me.snp4.Text
            If Len(sSerial) <> 16 Then
                MessageBox.Show("Please enter a valid key.", "Entry Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If RegKey.isECSerialOk(sSerial) = True Then
                RegKey.srcPutIntoRegistery(Me.txtFullName.Text, sCompany, sSerial, pId)
                ' This closes the whole application after saving, not just this form.
                System.Windows.Forms.Application.Exit()
            Else
                MessageBox.Show("Please enter a valid key.", "Entry Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        Else
            ' This branch is reached when already registered or when chkTry is checked; only the
            ' registered case shows the message.
            If Me.chkTry.Checked = False Then
                MessageBox.Show("You have already saved your license information.", "Information", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub frmSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If RegKey.isRegisteredSerialOk = True Then
            Me.pnlInfo.Enabled = False
            Me.chkTry.Visible = False
            Me.btnSave.Text = "&Ok"
        Else
            Me.pnlInfo.Enabled = True
            Me.chkTry.Visible = True
        End If
    End Sub

    Private Sub txtFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        ' Val reads a leading number, so "42abc" gives 42 and clears the name, while "abc" gives 0
        ' and is kept; clearing raises this event again with Val of empty text being 0, which
        ' stops it.
        If Val(Me.txtFullName.Text) > 0 Then
            Me.txtFullName.Text = Nothing
        End If
    End Sub

    Private Sub chkTry_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTry.CheckedChanged
        ' Checking chkTry disables the entry panel, and unchecking it enables the panel again.
        If sender.checked = True Then
            Me.pnlInfo.Enabled = False
        Else 
            Me.pnlInfo.Enabled = True
        End If
    End Sub

End Class
