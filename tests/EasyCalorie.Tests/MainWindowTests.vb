''' <summary>
''' Drives frmMain through its four pages, from Welcome to the report, with the helpers in Windows,
''' and checks titles, bold navigation labels, button captions, validation messages and report
''' figures. Each test opens its own window in a Using block and disposes it at the end; tests never
''' run in parallel. Answering returns the messages in the order they appeared, so each expected
''' array also fixes the order of the checks. The report figures are checked against values worked
''' out by hand in the comments.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartsOnWelcomeAsATrialWithItsListsFilled()
        Using main As EasyCalorie.frmMain = OpenMain()
            ' A fresh start must show the trial title, so these tests assume no licence is stored
            ' under SOFTWARE\EasyCalorie.
            Assert.Equal("Easy Calorie V.1.0 (Trial)", main.Text)
            Assert.Equal(0, Find(Of TabControl)(main, "TabCntrl").SelectedIndex)
            For Each list As String In New String() {"valWorking", "valTransport", "valAA1", "valAA2", "valAA3", "valAA4"}
                ' Each activity list must hold more than one item once the window opens.
                Assert.True(Find(Of ComboBox)(main, list).Items.Count > 1, list)
            Next
            ' Index 0 is feet and inches for height and pounds for weight, as FillDetails
            ' documents, so the window starts in those units.
            Assert.Equal(0, Find(Of ComboBox)(main, "valHeightType").SelectedIndex)
            Assert.Equal(0, Find(Of ComboBox)(main, "valWeightType").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub NextAndPriorMoveAPageAndMarkIt()
        Using main As EasyCalorie.frmMain = OpenMain()
            Dim tabs As TabControl = Find(Of TabControl)(main, "TabCntrl")
            Dim btnNext As Button = Find(Of Button)(main, "btnNext")
            Dim btnPrior As Button = Find(Of Button)(main, "btnPrior")
            ' Prior is disabled on Welcome, the first page.
            Assert.False(btnPrior.Enabled)
            Click(main, "btnNext")
            Assert.Equal(1, tabs.SelectedIndex)
            Assert.True(Find(Of Label)(main, "navProf").Font.Bold)
            Assert.False(Find(Of Label)(main, "navWelc").Font.Bold)
            Assert.Equal("Personal Details", Find(Of Label)(main, "lblTitle").Text)
            Click(main, "btnPrior")
            Assert.Equal(0, tabs.SelectedIndex)
            Assert.True(Find(Of Label)(main, "navWelc").Font.Bold)
            Assert.Equal("Welcome", Find(Of Label)(main, "lblTitle").Text)
            Assert.False(btnPrior.Enabled)

            Click(main, "btnNext")
            FillDetails(main, 1, "180", "", 1, "80")
            Click(main, "btnNext")
            Assert.Equal(2, tabs.SelectedIndex)
            ' On Daily Activities the Next button reads Finish. On the report it reads Restart,
            ' which wraps to index 0 and restores Next.
            Assert.Equal("&Finish >>", btnNext.Text)
            Assert.Equal("Daily Activities", Find(Of Label)(main, "lblTitle").Text)
            FillDay(main)
            Click(main, "btnNext")
            Assert.Equal(3, tabs.SelectedIndex)
            Assert.True(Find(Of Label)(main, "navRep").Font.Bold)
            Assert.Equal("&Restart", btnNext.Text)
            Click(main, "btnNext")
            Assert.Equal(0, tabs.SelectedIndex)
            Assert.Equal("Welcome", Find(Of Label)(main, "lblTitle").Text)
            Assert.Equal("&Next >", btnNext.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PersonalDetailsKeepThePageOnEachMistake()
        Using main As EasyCalorie.frmMain = OpenMain()
            Dim tabs As TabControl = Find(Of TabControl)(main, "TabCntrl")
            Click(main, "btnNext")
            ' Five mistakes, each followed by Next. FillDetails resets every field first, so only
            ' one value is wrong at a time. Each mistake must give its own message and leave the
            ' page at index 1.
            Dim said As List(Of String) = Answering(Function(f) DialogResult.OK, _
                Sub()
                    FillDetails(main, 1, "180", "", 1, "80")
                    Find(Of TextBox)(main, "valFullName").Text = ""
                    Click(main, "btnNext")
                    FillDetails(main, 1, "180", "", 1, "80")
                    ' A birth date of today counts as not entered.
                    Find(Of DateTimePicker)(main, "valDateofBirth").Value = Today
                    Click(main, "btnNext")
                    ' 251 cm is refused here, as are 351 kg and 19 kg below, while 180 cm and 80
                    ' kg pass, so the limits lie between these values.
                    FillDetails(main, 1, "251", "", 1, "80")
                    Click(main, "btnNext")
                    FillDetails(main, 1, "180", "", 1, "351")
                    Click(main, "btnNext")
                    FillDetails(main, 1, "180", "", 1, "19")
                    Click(main, "btnNext")
                End Sub)
            Assert.Equal(New String() {"Please enter your full name.", "Please enter your birthdate.", _
                                       "Please enter a valid value for your height.", "Please enter a valid value for your weight.", _
                                       "Please enter a valid value for your weight."}, said)
            Assert.Equal(1, tabs.SelectedIndex)

            ' The last FillDetails left index 1, so setting 0 is a change, and it empties the
            ' height box. The inch box shows only for feet and inches.
            Find(Of ComboBox)(main, "valHeightType").SelectedIndex = 0
            Assert.Equal("", Find(Of TextBox)(main, "valHeight1").Text)
            Assert.True(Find(Of TextBox)(main, "valHeight2").Visible)
            Find(Of ComboBox)(main, "valHeightType").SelectedIndex = 1
            Assert.False(Find(Of TextBox)(main, "valHeight2").Visible)
            ' The weight type was 1 here as well, so switching to 0 clears the weight.
            Find(Of ComboBox)(main, "valWeightType").SelectedIndex = 0
            Assert.Equal("", Find(Of TextBox)(main, "valWeight").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DailyActivitiesHoldTheDayToTwentyFourHours()
        Using main As EasyCalorie.frmMain = OpenMain()
            Dim tabs As TabControl = Find(Of TabControl)(main, "TabCntrl")
            Click(main, "btnNext")
            FillDetails(main, 1, "180", "", 1, "80")
            Click(main, "btnNext")
            Dim sleeping As NumericUpDown = Find(Of NumericUpDown)(main, "valSleepingH")
            Dim eating As NumericUpDown = Find(Of NumericUpDown)(main, "valEatingH")
            Dim working As NumericUpDown = Find(Of NumericUpDown)(main, "valWorkingH")
            ' Expected messages, in order: Next with 8.5 h, the up button pushing 24 h to 25, Next
            ' with working hours but no work chosen, and a group title picked in valAA1, which is
            ' reset to 0.
            Dim said As List(Of String) = Answering(Function(f) DialogResult.OK, _
                Sub()
                    sleeping.Value = 7
                    eating.Value = 1
                    Find(Of NumericUpDown)(main, "valEatingM").Value = 30
                    ' The bar counts hundredths of an hour: 7 h + 1 h 30 min = 8.5 h gives 850.
                    Assert.Equal(850, Find(Of ProgressBar)(main, "pbTime").Value)
                    Assert.Equal("8.5 hrs", Find(Of Label)(main, "lblTotalHour").Text)
                    Click(main, "btnNext")
                    working.Value = 15
                    Find(Of NumericUpDown)(main, "valWorkingM").Value = 30
                    ' One more hour would make 25 h, so the rise is refused with a message and the
                    ' value stays 15.
                    working.UpButton()
                    Assert.Equal(15D, working.Value)
                    Click(main, "btnNext")
                    Find(Of ComboBox)(main, "valAA1").SelectedIndex = 1
                    Find(Of ComboBox)(main, "valAA1").Focus()
                    sleeping.Focus()
                End Sub)
            Assert.Equal(New String() {"Total time can not be different than 24 hours.", "Total time can not be higher than 24 hours.", _
                                       "You must select the activity which you entered total time for it.", _
                                       "Please do not select the grup titles."}, said)
            Assert.Equal(2, tabs.SelectedIndex)
            ' 7 + 1.5 + 15.5 = 24 h fills the bar to 2400.
            Assert.Equal(2400, Find(Of ProgressBar)(main, "pbTime").Value)
            Assert.Equal(0, Find(Of ComboBox)(main, "valAA1").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ReportShowsTheFiguresWorkedOutByHand()
        Using main As EasyCalorie.frmMain = OpenMain()
            ' A man born 1 January 36 years ago, 180 cm and 80 kg, with FillDay's 8 h of light
            ' office work.
            ReachReport(main, 1, "180", "", 1, "80")
            ' 80 / 1.8² = 24.7. BMR = (66.5 + 13.75 × 80 + 5.003 × 180 − 6.775 × 36
            ' + 5 + 10 × 80 + 6.25 × 180 − 5 × 36) / 2 = 1,786.57; light office work gives 12
            ' weighted hours, so the need is 1.2 × BMR = 2,143.9 Kcal, whose 55 % is 1,179 Kcal in
            ' 295 g of carbohydrate.
            Assert.Equal("You are a 36 year old man, 180 cm tall, with a current weight of 80 kgs.", Find(Of Label)(main, "lblRepTxt1").Text)
            Assert.Equal("Your body mass index (BMI) is 24.7 (Acceptable)", Find(Of Label)(main, "lblBMI").Text)
            Assert.Equal("Estimated daily energy requirement is 2,144 Kcal (BMR=1,787 Kcal)", Find(Of Label)(main, "lblDEN").Text)
            Assert.Equal("1,179 Kcal from 295 gr carbohydrate", Find(Of Label)(main, "lblCarb").Text)
            ' Of the 2,143.9 Kcal, 30 % is fat at 9 Kcal a gram (643 Kcal, 71.5 g shown as 71) and
            ' 15 % is protein at 4 Kcal a gram (322 Kcal, 80 g).
            Assert.Equal("643 Kcal from 71 gr fat", Find(Of Label)(main, "lblFat").Text)
            Assert.Equal("322 Kcal from 80 gr protein", Find(Of Label)(main, "lblProtein").Text)
            ' 2,100 Kcal reads the 2,200 column of the food guide.
            Dim amounts As New Dictionary(Of String, String) From {
                {"lblGrains", "198.4 gr"}, {"lblVegetables", "3.0 cups"}, {"lblFruits", "2.0 cups"}, {"lblMilk", "3.0 cups"},
                {"lblMeatAndBeans", "170.1 gr"}, {"lblOil", "6.0 teaspoons"}, {"lblDarkgreenVeg", "3.0 cups"},
                {"lblOrangeVeg", "2.0 cups"}, {"lblLegumes", "3.0 cups"}, {"lblStarchyVeg", "6.0 cups"}, {"lblOtherVeg", "7.0 cups"}}
            For Each amount As KeyValuePair(Of String, String) In amounts
                Assert.Equal(amount.Value, Find(Of Label)(main, amount.Key).Text)
            Next
            ' A birthday still to come this year counts one year less.
            Click(main, "btnNext")
            ' Restart went back to Welcome, and this reaches Personal Details. The other fields
            ' still hold the earlier entries, since only the date is changed before the report.
            Click(main, "btnNext")
            Find(Of DateTimePicker)(main, "valDateofBirth").Value = Today.AddYears(-36).AddDays(1)
            Click(main, "btnNext")
            Click(main, "btnNext")
            Assert.StartsWith("You are a 35 year old man", Find(Of Label)(main, "lblRepTxt1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReportInFeetAndPoundsGivesOunces()
        Using main As EasyCalorie.frmMain = OpenMain()
            ReachReport(main, 0, "5", "11", 0, "176")
            ' 5 ft 11 in is 180.34 cm and 176 lbs is 79.83 kg: BMI 24.5 and BMR 1,786.5; the need is
            ' 2,143.8 Kcal, and 294.8 g of carbohydrate is 10 ounces.
            Assert.Equal("You are a 36 year old man, 5' 11"" tall, with a current weight of 176 lbs.", Find(Of Label)(main, "lblRepTxt1").Text)
            Assert.Equal("Your body mass index (BMI) is 24.5 (Acceptable)", Find(Of Label)(main, "lblBMI").Text)
            Assert.Equal("Estimated daily energy requirement is 2,144 Kcal (BMR=1,786 Kcal)", Find(Of Label)(main, "lblDEN").Text)
            Assert.Equal("1,179 Kcal from 10 ounces carbohydrate", Find(Of Label)(main, "lblCarb").Text)
            ' 198.4 g of grains at about 28.35 g an ounce is 7.0 ounces; the other units do not
            ' change with the weight type.
            Assert.Equal("7.0 ounces", Find(Of Label)(main, "lblGrains").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndNoKeepsTheWindowOpen()
        Using main As EasyCalorie.frmMain = OpenMain()
            ' Both ways out, the button and closing the window, ask the same question. Answering
            ' No to each leaves the window visible, and Using disposes it.
            Dim said As List(Of String) = Answering(Function(f) DialogResult.No, _
                Sub()
                    Click(main, "btnExit")
                    main.Close()
                End Sub)
            Assert.Equal(New String() {"Do you want to exit application?", "Do you want to exit application?"}, said)
            Assert.True(main.Visible)
        End Using
    End Sub

End Class
