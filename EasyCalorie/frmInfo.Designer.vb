<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents TabCntrl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtPage1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPage6 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPage2 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPage3 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPage4 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPage5 As System.Windows.Forms.RichTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.TabCntrl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtPage1 = New System.Windows.Forms.RichTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtPage2 = New System.Windows.Forms.RichTextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtPage3 = New System.Windows.Forms.RichTextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtPage4 = New System.Windows.Forms.RichTextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtPage5 = New System.Windows.Forms.RichTextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.txtPage6 = New System.Windows.Forms.RichTextBox
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.TabCntrl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCntrl
        '
        Me.TabCntrl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabCntrl.Controls.Add(Me.TabPage1)
        Me.TabCntrl.Controls.Add(Me.TabPage2)
        Me.TabCntrl.Controls.Add(Me.TabPage3)
        Me.TabCntrl.Controls.Add(Me.TabPage4)
        Me.TabCntrl.Controls.Add(Me.TabPage5)
        Me.TabCntrl.Controls.Add(Me.TabPage6)
        Me.TabCntrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCntrl.Location = New System.Drawing.Point(0, 0)
        Me.TabCntrl.Multiline = True
        Me.TabCntrl.Name = "TabCntrl"
        Me.TabCntrl.SelectedIndex = 0
        Me.TabCntrl.Size = New System.Drawing.Size(410, 535)
        Me.TabCntrl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtPage1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(402, 506)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Grains"
        '
        'txtPage1
        '
        Me.txtPage1.BackColor = System.Drawing.Color.White
        Me.txtPage1.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage1.Location = New System.Drawing.Point(0, 0)
        Me.txtPage1.Name = "txtPage1"
        Me.txtPage1.ReadOnly = True
        Me.txtPage1.Size = New System.Drawing.Size(402, 456)
        Me.txtPage1.TabIndex = 0
        Me.txtPage1.TabStop = False
        Me.txtPage1.Text = resources.GetString("txtPage1.Text")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtPage2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(402, 506)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vegetables"
        '
        'txtPage2
        '
        Me.txtPage2.BackColor = System.Drawing.Color.White
        Me.txtPage2.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage2.Location = New System.Drawing.Point(0, 0)
        Me.txtPage2.Name = "txtPage2"
        Me.txtPage2.ReadOnly = True
        Me.txtPage2.Size = New System.Drawing.Size(402, 456)
        Me.txtPage2.TabIndex = 1
        Me.txtPage2.TabStop = False
        Me.txtPage2.Text = resources.GetString("txtPage2.Text")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtPage3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(402, 506)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Fruits"
        '
        'txtPage3
        '
        Me.txtPage3.BackColor = System.Drawing.Color.White
        Me.txtPage3.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage3.Location = New System.Drawing.Point(0, 0)
        Me.txtPage3.Name = "txtPage3"
        Me.txtPage3.ReadOnly = True
        Me.txtPage3.Size = New System.Drawing.Size(402, 456)
        Me.txtPage3.TabIndex = 1
        Me.txtPage3.TabStop = False
        Me.txtPage3.Text = resources.GetString("txtPage3.Text")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtPage4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(402, 506)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Milk"
        '
        'txtPage4
        '
        Me.txtPage4.BackColor = System.Drawing.Color.White
        Me.txtPage4.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage4.Location = New System.Drawing.Point(0, 0)
        Me.txtPage4.Name = "txtPage4"
        Me.txtPage4.ReadOnly = True
        Me.txtPage4.Size = New System.Drawing.Size(402, 456)
        Me.txtPage4.TabIndex = 1
        Me.txtPage4.TabStop = False
        Me.txtPage4.Text = resources.GetString("txtPage4.Text")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtPage5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(402, 506)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Meat and Beans"
        '
        'txtPage5
        '
        Me.txtPage5.BackColor = System.Drawing.Color.White
        Me.txtPage5.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage5.Location = New System.Drawing.Point(0, 0)
        Me.txtPage5.Name = "txtPage5"
        Me.txtPage5.ReadOnly = True
        Me.txtPage5.Size = New System.Drawing.Size(402, 456)
        Me.txtPage5.TabIndex = 1
        Me.txtPage5.TabStop = False
        Me.txtPage5.Text = resources.GetString("txtPage5.Text")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtPage6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(402, 506)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Oil"
        '
        'txtPage6
        '
        Me.txtPage6.BackColor = System.Drawing.Color.White
        Me.txtPage6.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtPage6.Location = New System.Drawing.Point(0, 0)
        Me.txtPage6.Name = "txtPage6"
        Me.txtPage6.ReadOnly = True
        Me.txtPage6.Size = New System.Drawing.Size(402, 456)
        Me.txtPage6.TabIndex = 1
        Me.txtPage6.TabStop = False
        Me.txtPage6.Text = resources.GetString("txtPage6.Text")
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 487)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(410, 48)
        Me.pnlBottom.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(170, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(71, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        '
        'frmInfo
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(410, 535)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.TabCntrl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Information"
        Me.TabCntrl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
