Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

Public Class ReportTests

    ''' <summary>Presses Print on the report page, answers the licence question, and checks the
    ''' report window's viewer while it is shown; the window is released once it closes.</summary>
    Private Function Print(ByVal main As Form, ByVal enterKey As DialogResult, ByVal check As Action(Of CrystalReportViewer)) As List(Of String)
        Dim said As List(Of String) = Answering( _
            Function(f)
                ' Every window other than the report is answered here: frmSerial is always
                ' cancelled, and any other window gets enterKey, the answer to the licence
                ' question.
                If f.Name <> "frmReport" Then Return If(f.Name = "frmSerial", DialogResult.Cancel, enterKey)
                ' The viewer is read while frmReport is still open. A failed assert is caught by
                ' Answering, which closes the window and raises the failure once the click
                ' returns.
                check(Find(Of CrystalReportViewer)(f, "rpvViewer"))
                Assert.False(f.MaximizeBox)
                Return DialogResult.OK
            End Function, _
            Sub() Click(main, "btnPrint"))
        ' Fails unless the report window actually opened.
        Assert.Contains("frmReport", said)
        Return said
    End Function

    ''' <summary>
    ''' The trial view hides all three viewer buttons and zooms to 60, which the stub records in
    ''' lblZoom.
    ''' </summary>
    Private Sub AssertTrialView(ByVal viewer As CrystalReportViewer)
        Assert.False(viewer.ShowExportButton)
        Assert.False(viewer.ShowPrintButton)
        Assert.False(viewer.ShowZoomButton)
        Assert.Equal("Zoom 60", Find(Of Label)(viewer, "lblZoom").Text)
    End Sub

    <Fact>
    Public Sub PrintFillsTheReportAndDecliningTheKeyGivesTheTrialView()
        Using main As EasyCalorie.frmMain = OpenMain()
            ReachReport(main, 1, "180", "", 1, "80")
            Dim fields As Dictionary(Of String, TextObject) = Nothing
            ' No declines the key, so frmSerial never opens and only the question and the report
            ' are said.
            Dim said As List(Of String) = Print(main, DialogResult.No, _
                  Sub(v)
                      fields = DirectCast(v.ReportSource, ReportDocument).ReportDefinition.ReportObjects
                      AssertTrialView(v)
                      Assert.Contains("txtFullName: John Smith", Find(Of TextBox)(v, "txtReport").Lines)
                  End Sub)
            Assert.Equal(New String() {"Some functions are disabled in trial version, Do you want to enter the license key?", "frmReport"}, said)
            Assert.Equal("John Smith", fields("txtFullName").Text)
            Assert.Equal("24.7 (Acceptable)", fields("txtBMI").Text)
            ' txtDEN holds the label's text after its fixed lead-in.
            Assert.Equal("Estimated daily energy requirement is " & fields("txtDEN").Text, Find(Of Label)(main, "lblDEN").Text)
            Assert.Equal(Find(Of Label)(main, "lblCarb").Text, fields("txtCarb").Text)
            ' FillDay's 8 h of work shows as "8.0 hr(s)". Transport got no hours and leaves both
            ' its fields unset, hence null.
            Assert.Equal("8.0 hr(s)", fields("txtWorking").Text)
            Assert.Equal(Trim(Find(Of ComboBox)(main, "valWorking").Text), fields("txtWorkingDesc").Text)
            Assert.Null(fields("txtTransport").Text)
            Assert.Null(fields("txtTransportDesc").Text)
            ' Print stays enabled after the report closes.
            Assert.True(Find(Of Button)(main, "btnPrint").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheLicenceDialogWithoutAKeyGivesTheTrialView()
        Using main As EasyCalorie.frmMain = OpenMain()
            ReachReport(main, 1, "180", "", 1, "80")
            ' Yes opens frmSerial, which Print cancels. It is the second window said, after the
            ' question, and the trial view still follows.
            Assert.Equal("frmSerial", Print(main, DialogResult.Yes, AddressOf AssertTrialView)(1))
        End Using
    End Sub

    <Fact>
    Public Sub EachFoodGroupOpensItsInformationTab()
        ' The six main groups open tabs 0 to 5 in order; the five vegetable subgroups all open the
        ' Vegetables tab, index 1.
        Dim tabs As New Dictionary(Of String, Integer) From {
            {"btGrains", 0}, {"btVegetables", 1}, {"btFruits", 2}, {"btMilk", 3}, {"btMeatAndBeans", 4}, {"btOil", 5},
            {"btnDarkGreenVeg", 1}, {"btnOrangeVeg", 1}, {"btnLegumes", 1}, {"btnStarchyVeg", 1}, {"btnOtherVeg", 1}}
        Using main As EasyCalorie.frmMain = OpenMain()
            ReachReport(main, 1, "180", "", 1, "80")
            For Each group As KeyValuePair(Of String, Integer) In tabs
                Dim shown As Integer = -1
                Dim text As String = Nothing
                ' The return value is not needed here; the opened window is read through the
                ' captured variables and closed with OK.
                Answering(Function(f)
                              shown = Find(Of TabControl)(f, "TabCntrl").SelectedIndex
                              ' Each tab's text box is named txtPage plus its one-based number.
                              text = Find(Of RichTextBox)(f, "txtPage" & (shown + 1)).Text
                              Return DialogResult.OK
                          End Function, _
                          Sub() Click(main, group.Key))
                Assert.Equal(group.Value, shown)
                Assert.NotEmpty(text)
            Next
        End Using
    End Sub

End Class
