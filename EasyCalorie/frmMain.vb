' Declares the form's constructor, its cleanup of the designer component container and the control
' fields it holds. Construction runs the base Form constructor and then InitializeComponent, in
' that order. Dispose releases the container only on an explicit dispose and then always hands off
' to the base class. Every control field is Friend WithEvents, so code in the same assembly can
' reach the controls, and Handles clauses can bind to their events.
Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  Public Sub New()
    ' The base Form is fully constructed before InitializeComponent runs against it.
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Managed components are released only when disposing is True, meaning Dispose was called in
    ' code. During finalization, other managed objects may already have been collected.
    If disposing Then
      ' The guard skips the call when no container was ever assigned, which avoids a
      ' NullReferenceException.
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    ' This runs on both paths, so the base Form always releases its own resources.
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' With WithEvents, Handles-declared event handlers attach when a control is assigned to the
  ''' field and detach when the field is reassigned.
  ''' </summary>
  Friend WithEvents btnPrior As System.Windows.Forms.Button
  Friend WithEvents btnNext As System.Windows.Forms.Button
  Friend WithEvents pnlLeft As System.Windows.Forms.Panel
  Friend WithEvents pnlTop As System.Windows.Forms.Panel
  Friend WithEvents navWelc As System.Windows.Forms.Label
  Friend WithEvents navProf As System.Windows.Forms.Label
  Friend WithEvents pnlCenter As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents pnlSub As System.Windows.Forms.Panel
  Friend WithEvents lblTitle As System.Windows.Forms.Label
  Friend WithEvents TabCntrl As System.Windows.Forms.TabControl
  Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
  Friend WithEvents lblFullName As System.Windows.Forms.Label
  Friend WithEvents valFullName As System.Windows.Forms.TextBox
  Friend WithEvents valDateofBirth As System.Windows.Forms.DateTimePicker
  Friend WithEvents lblDateofBirth As System.Windows.Forms.Label
  Friend WithEvents lblSex As System.Windows.Forms.Label
  Friend WithEvents valMale As System.Windows.Forms.RadioButton
  Friend WithEvents valFemale As System.Windows.Forms.RadioButton
  Friend WithEvents txtPage1 As System.Windows.Forms.RichTextBox
  Friend WithEvents txtPage2 As System.Windows.Forms.RichTextBox
  Friend WithEvents lblHeight As System.Windows.Forms.Label
  Friend WithEvents lblWeight As System.Windows.Forms.Label
  Friend WithEvents valHeightType As System.Windows.Forms.ComboBox
  Friend WithEvents valWeight As System.Windows.Forms.TextBox
  Friend WithEvents valWeightType As System.Windows.Forms.ComboBox
  Friend WithEvents navDay As System.Windows.Forms.Label
  Friend WithEvents txtPage3 As System.Windows.Forms.RichTextBox
  Friend WithEvents lblSleeping As System.Windows.Forms.Label
  Friend WithEvents lblEating As System.Windows.Forms.Label
  Friend WithEvents lblInactive As System.Windows.Forms.Label
  Friend WithEvents lblInactiveDesc As System.Windows.Forms.Label
  Friend WithEvents lblEatingDesc As System.Windows.Forms.Label
  Friend WithEvents lblWorking As System.Windows.Forms.Label
  Friend WithEvents lblTransport As System.Windows.Forms.Label
  Friend WithEvents valAA1 As System.Windows.Forms.ComboBox
  Friend WithEvents lblAdditionalAct As System.Windows.Forms.Label
  Friend WithEvents valAA2 As System.Windows.Forms.ComboBox
  Friend WithEvents valAA3 As System.Windows.Forms.ComboBox
  Friend WithEvents valAA4 As System.Windows.Forms.ComboBox

#End Region

End Class
