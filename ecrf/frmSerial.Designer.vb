Partial Class frmSerial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.snp1 = New System.Windows.Forms.TextBox
        Me.snp2 = New System.Windows.Forms.TextBox
        Me.snp3 = New System.Windows.Forms.TextBox
        Me.snp4 = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblFullName = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtFullName = New System.Windows.Forms.TextBox
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.lblSerial = New System.Windows.Forms.Label
        Me.pnlInfo = New System.Windows.Forms.Panel
        Me.chkTry = New System.Windows.Forms.CheckBox
        Me.pnlInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'snp1
        '
        Me.snp1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.snp1.Location = New System.Drawing.Point(102, 80)
        Me.snp1.MaxLength = 4
        Me.snp1.Name = "snp1"
        Me.snp1.Size = New System.Drawing.Size(44, 20)
        Me.snp1.TabIndex = 3
        Me.snp1.Text = ""
        '
        'snp2
        '
        Me.snp2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.snp2.Location = New System.Drawing.Point(152, 80)
        Me.snp2.MaxLength = 4
        Me.snp2.Name = "snp2"
        Me.snp2.Size = New System.Drawing.Size(44, 20)
        Me.snp2.TabIndex = 4
        Me.snp2.Text = ""
        '
        'snp3
        '
        Me.snp3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.snp3.Location = New System.Drawing.Point(202, 80)
        Me.snp3.MaxLength = 4
        Me.snp3.Name = "snp3"
        Me.snp3.Size = New System.Drawing.Size(44, 20)
        Me.snp3.TabIndex = 5
        Me.snp3.Text = ""
        '
        'snp4
        '
        Me.snp4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.snp4.Location = New System.Drawing.Point(252, 80)
        Me.snp4.MaxLength = 4
        Me.snp4.Name = "snp4"
        Me.snp4.Size = New System.Drawing.Size(44, 20)
        Me.snp4.TabIndex = 6
        Me.snp4.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(136, 160)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(59, 24)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "&Save"
        '
        'lblFullName
        '
        Me.lblFullName.Location = New System.Drawing.Point(14, 16)
        Me.lblFullName.Name = "lblFullName"
        Me.lblFullName.Size = New System.Drawing.Size(72, 16)
        Me.lblFullName.TabIndex = 0
        Me.lblFullName.Text = "Full Name:"
        '
        'lblCompany
        '
        Me.lblCompany.Location = New System.Drawing.Point(14, 48)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(72, 16)
        Me.lblCompany.TabIndex = 0
        Me.lblCompany.Text = "Company:"
        '
        'txtFullName
        '
        Me.txtFullName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFullName.Location = New System.Drawing.Point(102, 16)
        Me.txtFullName.MaxLength = 256
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Size = New System.Drawing.Size(160, 20)
        Me.txtFullName.TabIndex = 1
        Me.txtFullName.Text = ""
        '
        'txtCompany
        '
        Me.txtCompany.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompany.Location = New System.Drawing.Point(102, 48)
        Me.txtCompany.MaxLength = 256
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(160, 20)
        Me.txtCompany.TabIndex = 2
        Me.txtCompany.Text = ""
        '
        'lblSerial
        '
        Me.lblSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSerial.Location = New System.Drawing.Point(14, 80)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(72, 16)
        Me.lblSerial.TabIndex = 0
        Me.lblSerial.Text = "Key:"
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.lblSerial)
        Me.pnlInfo.Controls.Add(Me.txtCompany)
        Me.pnlInfo.Controls.Add(Me.txtFullName)
        Me.pnlInfo.Controls.Add(Me.lblCompany)
        Me.pnlInfo.Controls.Add(Me.lblFullName)
        Me.pnlInfo.Controls.Add(Me.snp4)
        Me.pnlInfo.Controls.Add(Me.snp3)
        Me.pnlInfo.Controls.Add(Me.snp2)
        Me.pnlInfo.Controls.Add(Me.snp1)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(330, 104)
        Me.pnlInfo.TabIndex = 0
        '
        'chkTry
        '
        Me.chkTry.Location = New System.Drawing.Point(102, 122)
        Me.chkTry.Name = "chkTry"
        Me.chkTry.Size = New System.Drawing.Size(112, 16)
        Me.chkTry.TabIndex = 8
        Me.chkTry.Text = "I want to try first"
        '
        'frmSerial
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(330, 199)
        Me.Controls.Add(Me.chkTry)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSerial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License Information"
        Me.TopMost = True
        Me.pnlInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents snp1 As System.Windows.Forms.TextBox
    Friend WithEvents snp2 As System.Windows.Forms.TextBox
    Friend WithEvents snp3 As System.Windows.Forms.TextBox
    Friend WithEvents snp4 As System.Windows.Forms.TextBox
    Friend WithEvents lblFullName As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents txtFullName As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblSerial As System.Windows.Forms.Label
    Friend WithEvents chkTry As System.Windows.Forms.CheckBox
End Class
