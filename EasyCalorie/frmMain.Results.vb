' Turns the profile and activity inputs on frmMain into a nutrition summary: age and a sex label,
' height in centimetres and weight in kilograms, body mass index with a category, a basal
' metabolic rate, an estimated daily energy need, a carbohydrate/fat/protein split, and amounts
' per food group. Every value is computed inside subDisplayResults from the form's controls and
' written straight to its labels, so nothing is kept between calls. The food-group amounts come
' from two hard-coded tables, and a calorie level derived from the energy need picks the column.
' When btnPrint is enabled, the same figures are copied into the text objects of a repTemp Crystal
' report, which frmReport shows as a modal dialog. Many of those figures are read back from the
' labels just filled.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs from top to bottom with no early exit, and each derived value feeds the next: age and
    ''' weight go into the BMR, weighted activity into the PAL, and the energy need into the
    ''' macronutrients and the calorie level. The report step at the end reuses both locals and
    ''' label texts. Locals start at zero or Nothing, so any chain of If tests that matches no case
    ''' leaves that default in place. For example, when neither valMale nor valFemale is checked,
    ''' strSex, strBMI_Cat, sngBEE and sngDEN keep their defaults.
    ''' </summary>
    Private Sub subDisplayResults()

        'Calculate DEN
        Dim sngSEE, sngPAL, sngBMI, sngDEN, sngBEE, sngHeight, sngActivity As Single
        Dim sngDiscretionary As Single
        Dim sngCarbCalories, sngCarbWeight, sngFatCalories, sngProteinCalories, sngFatWeight As Single
        Dim sngProteinWeight As Single
        ' intAge is the age in whole years: the difference of calendar years, less one while this
        ' year's birthday is still to come. It feeds the sex label, both BMR equations and the
        ' report.
        Dim intAge As Integer
        Dim sngWeight As Single
        Dim sngSleeping, sngEating, sngWorking, sngTransport, sngInactive, sngAA1, sngAA2, sngAA3, sngAA4 As Single
        Dim strSex, strBMI_Cat As String
        Dim strHeightUnits, strWeightUnits As String

        'Get the User's Age from the DEM DateOfBirth
        intAge = Year(Today) - Year(valDateofBirth.Value)
        ' DateAdd moves the birth date forward by intAge years; if that anniversary falls after
        ' today, the birthday has not yet come this year. .Date drops any time part of the
        ' picker's value, so on the birthday itself the anniversary equals Today and is not
        ' counted as later. A 29 February birth date is moved to 28 February in non-leap years, so
        ' in those years the age goes up on that day.
        If DateAdd(DateInterval.Year, intAge, valDateofBirth.Value.Date) > Today Then
            intAge = intAge - 1
        End If

        'Get the User's Sex from DEM Sex
        If intAge > 18 And valMale.Checked = True Then
            strSex = ("man")
        End If
        If intAge <= 18 And valMale.Checked = True Then
            strSex = ("boy")
        End If
        If intAge > 18 And valFemale.Checked = True Then
            strSex = ("woman")
        End If
        If intAge <= 18 And valFemale.Checked = True Then
            strSex = ("girl")
        End If

        'Get the User's Height
        If valHeightType.SelectedIndex = 0 Then
            ' Chr(34) is the double-quote character, used as the inch mark, so the display text
            ' reads like 5' 10" and keeps the boxes' raw text rather than the parsed numbers.
            strHeightUnits = valHeight1.Text & "' " & valHeight2.Text & Chr(34)
            sngHeight = (Val(valHeight1.Text) * 30.48) + (Val(valHeight2.Text) * 2.54)
        End If
        If valHeightType.SelectedIndex = 1 Then
            strHeightUnits = valHeight1.Text & " cm"
            sngHeight = Val(valHeight1.Text)
        End If

        'Get the User's Weight
        If valWeightType.SelectedIndex = 0 Then
            strWeightUnits = valWeight.Text & " lbs."
            'Convert weight in pounds to Kgs.
            sngWeight = Val(valWeight.Text) * 0.45359237
        End If
        If valWeightType.SelectedIndex = 1 Then
            strWeightUnits = valWeight.Text & " kgs."
            sngWeight = Val(valWeight.Text)
        End If

        'User Header Info
        lblRepTxt1.Text = "You are a " & CStr(intAge) & " year old " & strSex & ", " & strHeightUnits & " tall, with a current weight of " & strWeightUnits

        'Find and display BMI
        sngBMI = sngWeight / (sngHeight / 100 * sngHeight / 100)
        ' BMI is kilograms over the square of height in metres. The expression above evaluates
        ' left to right as (h/100 × h)/100, which equals h²/10000. Example: 70 kg at 175 cm gives
        ' 70 / 3.0625 ≈ 22.9, which is Acceptable for either sex. Every finite BMI falls into
        ' exactly one band: the open and closed ends of the bands meet with no gap or overlap.
        If valMale.Checked = True Then
            If sngBMI < 20 Then
                strBMI_Cat = ("(Underweight)")
            End If
            If sngBMI >= 20 And sngBMI <= 25 Then
                strBMI_Cat = ("(Acceptable)")
            End If
            If sngBMI > 25 And sngBMI <= 30 Then
                strBMI_Cat = ("(Overweight)")
            End If
            If sngBMI > 30 And sngBMI <= 40 Then
                strBMI_Cat = ("(Obese)")
            End If
            If sngBMI > 40 Then
                strBMI_Cat = ("(Morbidly Obese)")
            End If
        End If
        ' The women's bands match the men's except that Acceptable starts at 19, so a BMI of 19.5
        ' is Acceptable for a woman but Underweight for a man.
        If valFemale.Checked = True Then
            If sngBMI < 19 Then
                strBMI_Cat = ("(Underweight)")
            End If
            If sngBMI >= 19 And sngBMI <= 25 Then
                strBMI_Cat = ("(Acceptable)")
            End If
            If sngBMI > 25 And sngBMI <= 30 Then
                strBMI_Cat = ("(Overweight)")
            End If
            If sngBMI > 30 And sngBMI <= 40 Then
                strBMI_Cat = ("(Obese)")
            End If
            If sngBMI > 40 Then
                strBMI_Cat = ("(Morbidly Obese)")
            End If
        End If
        ' "#,##0.0 " keeps one decimal and a leading zero, and its trailing space separates the
        ' number from the bracketed category, as in 22.9 (Acceptable).
        lblBMI.Text = "Your body mass index (BMI) is " & Format(sngBMI, "#,##0.0 ") & strBMI_Cat

        'Find Allocated Energy
        sngSleeping = 0.9 * (valSleepingH.Value + (valSleepingM.Value / 60))
        ' Each activity's time is weighted: sleeping by 0.9, eating by 1.5, inactive time by 1,
        ' and the rest by the factor in their combo's SelectedValue. That value must convert to a
        ' number for the multiplications to work.
        sngEating = 1.5 * (valEatingH.Value + (valEatingM.Value / 60))
        ' Inactive hours have a factor of 1, so decimal hours go into the sum unchanged; 2 h 15
        ' min counts as 2.25.
        sngInactive = valInactiveH.Value + (valInactiveM.Value / 60)
        ' Only these weighted activities, and not sleeping, eating or inactive time, are summed
        ' into sngDiscretionary, which picks the activity level below.
        sngWorking = valWorking.SelectedValue * (valWorkingH.Value + (valWorkingM.Value / 60))
        ' Hours plus minutes / 60 gives decimal hours. Example: 1 h 30 min is 1.5 h, and with a
        ' SelectedValue factor of 4 it adds 6 weighted hours.
        sngTransport = valTransport.SelectedValue * (valTransportH.Value + (valTransportM.Value / 60))
        sngAA1 = valAA1.SelectedValue * (valAA1H.Value + (valAA1M.Value / 60))
        sngAA2 = valAA2.SelectedValue * (valAA2H.Value + (valAA2M.Value / 60))
        sngAA3 = valAA3.SelectedValue * (valAA3H.Value + (valAA3M.Value / 60))
        sngAA4 = valAA4.SelectedValue * (valAA4H.Value + (valAA4M.Value / 60))

        'Finding Daily Energy Expenditure
        sngActivity = sngSleeping + sngEating + sngInactive + sngWorking + sngTransport + sngAA1 + sngAA2 + sngAA3 + sngAA4
        ' sngSEE is total weighted hours times body weight, e.g. 24 weighted hours × 70 kg =
        ' 1,680. It is read only in the women's middle PAL band below.
        sngSEE = sngActivity * sngWeight

        'Finding Discretionary Activity
        sngDiscretionary = sngWorking + sngTransport + sngAA1 + sngAA2 + sngAA3 + sngAA4

        ' When neither radio button is checked, neither sex branch runs, so sngBEE, sngPAL and
        ' sngDEN stay 0, and the calorie level later falls back to 1,000.
        If valMale.Checked = True Then
            'Finding Males' Basal Metabolic Rate
            Dim sngBMRf, sngBMRi As Single
            ' Two BMR equations in kg, cm and years are computed and then averaged. Example for a
            ' 30-year-old man of 70 kg and 175 cm: 66.5 + 962.5 + 875.525 − 203.25 = 1,701.275,
            ' and 5 + 700 + 1,093.75 − 150 = 1,648.75. The two average to about 1,675 kcal.
            sngBMRf = 66.5 + (13.75 * sngWeight) + (5.003 * sngHeight) - (6.775 * intAge)
            sngBMRi = 5 + (10 * sngWeight) + (6.25 * sngHeight) - (5 * intAge)
            sngBEE = (sngBMRf + sngBMRi) / 2

            'Finding Physical Activity Level
            If sngDiscretionary < 21.5 Then
                sngPAL = 1.2
            End If
            ' PAL comes from weighted discretionary hours in five half-open bands. Below 21.5 it
            ' is 1.2; from 21.5 it is 1.375; from 28 it is 1.55; from 39 it is 1.725; and from 50
            ' it is 1.9. Example: 30 weighted hours falls in [28, 39) and gives 1.55.
            If sngDiscretionary >= 21.5 And sngDiscretionary < 28 Then
                sngPAL = 1.375
            End If
            If sngDiscretionary >= 28 And sngDiscretionary < 39 Then
                sngPAL = 1.55
            End If
            If sngDiscretionary >= 39 And sngDiscretionary < 50 Then
                sngPAL = 1.725
            End If
            If sngDiscretionary >= 50 Then
                sngPAL = 1.9
            End If

            'Estimating Daily Energy Requirements
            If sngPAL < 1.375 Then
                ' At the lowest level the need is PAL × BMR alone; for the 1,675 kcal example at
                ' PAL 1.2 this is about 2,010 kcal.
                sngDEN = sngPAL * sngBEE
            End If
            ' From PAL 1.375 up, weighted discretionary hours × weight is added to PAL × BMR, and
            ' the sum is scaled by 0.666. Example: BMR 1,675, PAL 1.55, 30 hours and 70 kg give
            ' (2,596.3 + 2,100) × 0.666 ≈ 3,128 kcal.
            If sngPAL >= 1.375 Then
                sngDEN = ((sngPAL * sngBEE) + sngDiscretionary * sngWeight) * 0.666
            End If
        End If

        If valFemale.Checked = True Then
            'Finding Females' Basal Metabolic Rate
            Dim sngBMRf, sngBMRi As Single
            ' The women's branch has the same shape, with the women's equations. Example for a
            ' 30-year-old woman of 60 kg and 165 cm: 655.1 + 573.78 + 305.25 − 140.28 = 1,393.85,
            ' and −161 + 600 + 1,031.25 − 150 = 1,320.25. The two average to about 1,357 kcal.
            sngBMRf = 655.1 + (9.563 * sngWeight) + (1.85 * sngHeight) - (4.676 * intAge)
            sngBMRi = -161 + (10 * sngWeight) + (6.25 * sngHeight) - (5 * intAge)
            sngBEE = (sngBMRf + sngBMRi) / 2

            'Finding Physical Activity Level
            If sngDiscretionary < 16.75 Then
                sngPAL = 1.2
            End If
            ' The women's PAL bands start lower: 16.75, 23.25, 34.25 and 39 weighted hours. The
            ' top band begins at 39, where the men's 1.725 band starts.
            If sngDiscretionary >= 16.75 And sngDiscretionary < 23.25 Then
                sngPAL = 1.375
            End If
            If sngDiscretionary >= 23.25 And sngDiscretionary < 34.25 Then
                sngPAL = 1.55
            End If
            If sngDiscretionary >= 34.25 And sngDiscretionary < 39 Then
                sngPAL = 1.725
            End If
            If sngDiscretionary >= 39 Then
                sngPAL = 1.9
            End If

            'Estimating Daily Energy Requirements
            If sngPAL < 1.375 Then
                sngDEN = sngPAL * sngBEE
            End If
            ' In the two middle bands, PAL × BMR is averaged with sngSEE, the weighted hours over
            ' the whole day, instead of using discretionary hours. Example: PAL 1.55, BMR 1,357
            ' and sngSEE 1,680 give (2,103.4 + 1,680) × 0.5 ≈ 1,892 kcal.
            If sngPAL >= 1.375 And sngPAL < 1.725 Then
                sngDEN = ((sngPAL * sngBEE) + sngSEE) * 0.5
            End If
            ' From PAL 1.725 the women's need uses the same 0.666 formula that the men's uses from
            ' 1.375.
            If sngPAL >= 1.725 Then
                sngDEN = ((sngPAL * sngBEE) + sngDiscretionary * sngWeight) * 0.666
            End If
        End If

        ' "#,###" rounds to whole kcal with thousands separators. The closing parenthesis sits
        ' inside the second pattern and is printed as a literal, giving text such as 2,010 Kcal
        ' (BMR=1,675 Kcal).
        lblDEN.Text = "Estimated daily energy requirement is " & Format(sngDEN, "#,### Kcal") & " (BMR=" & Format(sngBEE, "#,### Kcal)")

        'Calculation of number of Kcal allocated to Carbohydrate, Fat and Protein
        sngCarbCalories = sngDEN * (55 / 100)
        ' The energy need is split 55 % carbohydrate, 30 % fat and 15 % protein, at 4, 9 and 4
        ' kcal per gram. Example for 2,000 kcal: 1,100 kcal / 275 g, 600 kcal / 66.7 g, and 300 kcal / 75 g.
        sngCarbWeight = sngCarbCalories / 4
        sngFatCalories = sngDEN * (30 / 100)
        sngFatWeight = sngFatCalories / 9
        sngProteinCalories = sngDEN * (15 / 100)
        sngProteinWeight = sngProteinCalories / 4
        ' When pounds were chosen, the gram weights are divided by 28.349523125, the number of
        ' grams in an avoirdupois ounce. For example, 275 g becomes about 9.7 oz, which "#,###"
        ' shows as 10. The kcal figures are the same in both branches; only the weight unit
        ' changes.
        If valWeightType.SelectedIndex = 0 Then
            sngCarbWeight = sngCarbWeight / 28.349523125
            sngFatWeight = sngFatWeight / 28.349523125
            sngProteinWeight = sngProteinWeight / 28.349523125
            lblCarb.Text = Format(sngCarbCalories, "#,### Kcal") & " from " & Format(sngCarbWeight, "#,### ounces") & " carbohydrate"
            lblFat.Text = Format(sngFatCalories, "#,### Kcal") & " from " & Format(sngFatWeight, "#,### ounces") & " fat"
            lblProtein.Text = Format(sngProteinCalories, "#,### Kcal") & " from " & Format(sngProteinWeight, "#,### ounces") & " protein"
        Else
            lblCarb.Text = Format(sngCarbCalories, "#,### Kcal") & " from " & Format(sngCarbWeight, "#,### gr") & " carbohydrate"
            lblFat.Text = Format(sngFatCalories, "#,### Kcal") & " from " & Format(sngFatWeight, "#,### gr") & " fat"
            lblProtein.Text = Format(sngProteinCalories, "#,### Kcal") & " from " & Format(sngProteinWeight, "#,### gr") & " protein"
        End If

        'Food Guidance Multidimensional array
        Dim sngGGuide(6, 11), sngDGGuide(6, 11), sngCalorieLevel As Single

        ' The energy need is rounded down to a whole hundred, with 1,000 as the floor, so the
        ' level is always a multiple of 100 from 1,000 up. Example: 2,010 and 2,099 kcal both give
        ' 2,000, and 950 kcal, a zero or a negative need gives 1,000. From 1,000 up, Int floors
        ' the value, so the level never exceeds the need.
        If sngDEN < 1000 Then sngCalorieLevel = 1000 Else sngCalorieLevel = 100 * Int(sngDEN / 100)

        ' Row 0 of each table holds the calorie level of its column, 1,000 to 3,200 in steps of
        ' 200. Rows 1–6 of sngGGuide hold fruit, vegetables, grains, meat and beans, milk, and
        ' oils. Their units are the ones the display code appends: cups, cups, ounces, ounces,
        ' cups and teaspoons. The upper bounds 6 and 11 make 7 rows by 12 columns.
        sngGGuide(0, 0) = 1000
        sngGGuide(0, 1) = 1200
        sngGGuide(0, 2) = 1400

        sngGGuide(0, 3) = 1600
        sngGGuide(0, 4) = 1800
        sngGGuide(0, 5) = 2000

        sngGGuide(0, 6) = 2200
        sngGGuide(0, 7) = 2400
        sngGGuide(0, 8) = 2600

        sngGGuide(0, 9) = 2800
        sngGGuide(0, 10) = 3000
        sngGGuide(0, 11) = 3200

        'Fruits
        sngGGuide(1, 0) = 1
        sngGGuide(1, 1) = 1
        sngGGuide(1, 2) = 1.5

        sngGGuide(1, 3) = 1.5
        sngGGuide(1, 4) = 1.5
        sngGGuide(1, 5) = 2

        sngGGuide(1, 6) = 2
        sngGGuide(1, 7) = 2
        sngGGuide(1, 8) = 2

        sngGGuide(1, 9) = 2.5
        sngGGuide(1, 10) = 2.5
        sngGGuide(1, 11) = 2.5

        'Vegetables
        sngGGuide(2, 0) = 1
        sngGGuide(2, 1) = 1.5
        sngGGuide(2, 2) = 1.5

        sngGGuide(2, 3) = 2
        sngGGuide(2, 4) = 2.5
        sngGGuide(2, 5) = 2.5

        sngGGuide(2, 6) = 3
        sngGGuide(2, 7) = 3
        sngGGuide(2, 8) = 3.5

        sngGGuide(2, 9) = 3.5
        sngGGuide(2, 10) = 4
        sngGGuide(2, 11) = 4

        'Grains
        sngGGuide(3, 0) = 3
        sngGGuide(3, 1) = 4
        sngGGuide(3, 2) = 5

        sngGGuide(3, 3) = 5
        sngGGuide(3, 4) = 6
        sngGGuide(3, 5) = 6

        sngGGuide(3, 6) = 7
        sngGGuide(3, 7) = 8
        sngGGuide(3, 8) = 9

        sngGGuide(3, 9) = 10
        sngGGuide(3, 10) = 10
        sngGGuide(3, 11) = 10

        'Meat, Beans, and Eggs
        sngGGuide(4, 0) = 2
        sngGGuide(4, 1) = 3
        sngGGuide(4, 2) = 4

        sngGGuide(4, 3) = 5
        sngGGuide(4, 4) = 5
        sngGGuide(4, 5) = 5.5

        sngGGuide(4, 6) = 6
        sngGGuide(4, 7) = 6.5
        sngGGuide(4, 8) = 6.5

        sngGGuide(4, 9) = 7
        sngGGuide(4, 10) = 7
        sngGGuide(4, 11) = 7

        'Milk and Yogurt
        sngGGuide(5, 0) = 2
        sngGGuide(5, 1) = 2
        sngGGuide(5, 2) = 2

        sngGGuide(5, 3) = 3
        sngGGuide(5, 4) = 3
        sngGGuide(5, 5) = 3

        sngGGuide(5, 6) = 3
        sngGGuide(5, 7) = 3
        sngGGuide(5, 8) = 3

        sngGGuide(5, 9) = 3
        sngGGuide(5, 10) = 3
        sngGGuide(5, 11) = 3

        'Oils and fats
        sngGGuide(6, 0) = 3
        sngGGuide(6, 1) = 4
        sngGGuide(6, 2) = 4

        sngGGuide(6, 3) = 5
        sngGGuide(6, 4) = 5
        sngGGuide(6, 5) = 6

        sngGGuide(6, 6) = 6
        sngGGuide(6, 7) = 7
        sngGGuide(6, 8) = 8

        sngGGuide(6, 9) = 8
        sngGGuide(6, 10) = 10
        sngGGuide(6, 11) = 11

        'Daily vegetable consumption guidance
        sngDGGuide(0, 0) = 1000
        sngDGGuide(0, 1) = 1200
        sngDGGuide(0, 2) = 1400

        sngDGGuide(0, 3) = 1600
        sngDGGuide(0, 4) = 1800
        sngDGGuide(0, 5) = 2000

        sngDGGuide(0, 6) = 2200
        sngDGGuide(0, 7) = 2400
        sngDGGuide(0, 8) = 2600

        sngDGGuide(0, 9) = 2800
        sngDGGuide(0, 10) = 3000
        sngDGGuide(0, 11) = 3200

        'Dark Green Vegetables
        sngDGGuide(1, 0) = 1
        sngDGGuide(1, 1) = 1.5
        sngDGGuide(1, 2) = 1.5

        sngDGGuide(1, 3) = 2
        sngDGGuide(1, 4) = 3
        sngDGGuide(1, 5) = 3

        sngDGGuide(1, 6) = 3
        sngDGGuide(1, 7) = 3
        sngDGGuide(1, 8) = 3

        sngDGGuide(1, 9) = 3
        sngDGGuide(1, 10) = 3
        sngDGGuide(1, 11) = 3

        'Orange Vegetables
        sngDGGuide(2, 0) = 0.5
        sngDGGuide(2, 1) = 1
        sngDGGuide(2, 2) = 1

        sngDGGuide(2, 3) = 1.5
        sngDGGuide(2, 4) = 2
        sngDGGuide(2, 5) = 2

        sngDGGuide(2, 6) = 2
        sngDGGuide(2, 7) = 2
        sngDGGuide(2, 8) = 2.5

        sngDGGuide(2, 9) = 2.5
        sngDGGuide(2, 10) = 2.5
        sngDGGuide(2, 11) = 2.5

        'Legumes
        sngDGGuide(3, 0) = 0.5
        sngDGGuide(3, 1) = 1
        sngDGGuide(3, 2) = 1

        sngDGGuide(3, 3) = 2.5
        sngDGGuide(3, 4) = 3
        sngDGGuide(3, 5) = 3

        sngDGGuide(3, 6) = 3
        sngDGGuide(3, 7) = 3
        sngDGGuide(3, 8) = 3.5

        sngDGGuide(3, 9) = 3.5
        sngDGGuide(3, 10) = 3.5
        sngDGGuide(3, 11) = 3.5

        'Starchy Vegetables
        sngDGGuide(4, 0) = 1.5
        sngDGGuide(4, 1) = 2.5
        sngDGGuide(4, 2) = 2.5

        sngDGGuide(4, 3) = 2.5
        sngDGGuide(4, 4) = 3
        sngDGGuide(4, 5) = 3

        sngDGGuide(4, 6) = 6
        sngDGGuide(4, 7) = 6
        sngDGGuide(4, 8) = 7

        sngDGGuide(4, 9) = 7
        sngDGGuide(4, 10) = 9
        sngDGGuide(4, 11) = 9

        'Other Vegetables
        sngDGGuide(5, 0) = 3.5
        sngDGGuide(5, 1) = 4.5
        sngDGGuide(5, 2) = 4.5

        sngDGGuide(5, 3) = 5.5
        sngDGGuide(5, 4) = 6.5
        sngDGGuide(5, 5) = 6.5

        sngDGGuide(5, 6) = 7
        sngDGGuide(5, 7) = 7
        sngDGGuide(5, 8) = 8.5

        sngDGGuide(5, 9) = 8.5
        sngDGGuide(5, 10) = 10
        sngDGGuide(5, 11) = 10


        ' Each band covers the 200 kcal up to and including its column's level, so a level of
        ' 1,900 or 2,000 selects column 5. Because the level is a whole hundred from 1,000 up,
        ' this first test only matches 1,000. Exactly one band, or the over-3,200 branch, runs on
        ' each call.
        If sngCalorieLevel > 0 And sngCalorieLevel <= 1000 Then

            lblFruits.Text = Format(sngGGuide(1, 0), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 0), "#,##0.0 cups")
            ' Grains and meat are stored in ounces. When kilograms were chosen, they are
            ' multiplied by 28.349523125 and shown in grams, so 6 oz becomes 170.1 gr.
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 0), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 0) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 0), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 0) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 0), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 0), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 1000 And sngCalorieLevel <= 1200 Then

            lblFruits.Text = Format(sngGGuide(1, 1), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 1), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 1), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 1) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 1), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 1) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 1), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 1), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 1200 And sngCalorieLevel <= 1400 Then

            lblFruits.Text = Format(sngGGuide(1, 2), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 2), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 2), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 2) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 2), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 2) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 2), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 2), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 1400 And sngCalorieLevel <= 1600 Then

            lblFruits.Text = Format(sngGGuide(1, 3), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 3), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 3), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 3) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 3), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 3) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 3), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 3), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 1600 And sngCalorieLevel <= 1800 Then

            lblFruits.Text = Format(sngGGuide(1, 4), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 4), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 4), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 4) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 4), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 4) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 4), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 4), "#,##0.0 teaspoons")

        End If


        ' The 30-year-old man at PAL 1.2 (level 2,000) lands here: 2 cups fruit, 2.5 cups
        ' vegetables, 6 oz grains, 5.5 oz meat and beans, 3 cups milk and 6 teaspoons oil.
        If sngCalorieLevel > 1800 And sngCalorieLevel <= 2000 Then

            lblFruits.Text = Format(sngGGuide(1, 5), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 5), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 5), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 5) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 5), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 5) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 5), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 5), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 2000 And sngCalorieLevel <= 2200 Then

            lblFruits.Text = Format(sngGGuide(1, 6), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 6), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 6), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 6) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 6), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 6) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 6), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 6), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 2200 And sngCalorieLevel <= 2400 Then

            lblFruits.Text = Format(sngGGuide(1, 7), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 7), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 7), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 7) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 7), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 7) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 7), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 7), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 2400 And sngCalorieLevel <= 2600 Then

            lblFruits.Text = Format(sngGGuide(1, 8), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 8), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 8), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 8) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 8), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 8) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 8), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 8), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 2600 And sngCalorieLevel <= 2800 Then

            lblFruits.Text = Format(sngGGuide(1, 9), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 9), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 9), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 9) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 9), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 9) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 9), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 9), "#,##0.0 teaspoons")

        End If

        If sngCalorieLevel > 2800 And sngCalorieLevel <= 3000 Then

            lblFruits.Text = Format(sngGGuide(1, 10), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 10), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 10), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 10) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 10), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 10) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 10), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 10), "#,##0.0 teaspoons")

        End If

        ' The PAL 1.55 example at about 3,128 kcal has level 3,100 and uses this last column: 2.5
        ' cups fruit, 4 cups vegetables, 10 oz grains, 7 oz meat and beans, 3 cups milk and 11
        ' teaspoons oil.
        If sngCalorieLevel > 3000 And sngCalorieLevel <= 3200 Then

            lblFruits.Text = Format(sngGGuide(1, 11), "#,##0.0 cups")
            lblVegetables.Text = Format(sngGGuide(2, 11), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format(sngGGuide(3, 11), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(sngGGuide(3, 11) * 28.349523125, "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format(sngGGuide(4, 11), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(sngGGuide(4, 11) * 28.349523125, "#,##0.0 gr")
            End If
            lblMilk.Text = Format(sngGGuide(5, 11), "#,##0.0 cups")
            lblOil.Text = Format(sngGGuide(6, 11), "#,##0.0 teaspoons")

        End If

        ' Above 3,200 the last column is scaled by level / 3,200. Example: level 3,600 is a factor
        ' of 1.125, giving 2.5 × 1.125 = 2.8125 cups fruit, shown as 2.8, and 7 × 1.125 = 7.875 oz
        ' meat, shown as 7.9. In the gram branch the ounces are converted first and then scaled,
        ' which gives the same product.
        If sngCalorieLevel > 3200 Then
            lblFruits.Text = Format((sngGGuide(1, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblVegetables.Text = Format((sngGGuide(2, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            If valWeightType.SelectedIndex = 0 Then
                lblGrains.Text = Format((sngGGuide(3, 11) * sngCalorieLevel / 3200), "#,##0.0 ounces")
            Else
                lblGrains.Text = Format(((sngGGuide(3, 11) * 28.349523125) * sngCalorieLevel / 3200), "#,##0.0 gr")
            End If
            If valWeightType.SelectedIndex = 0 Then
                lblMeatAndBeans.Text = Format((sngGGuide(4, 11) * sngCalorieLevel / 3200), "#,##0.0 ounces")
            Else
                lblMeatAndBeans.Text = Format(((sngGGuide(4, 11) * 28.349523125) * sngCalorieLevel / 3200), "#,##0.0 gr")
            End If
            lblMilk.Text = Format((sngGGuide(5, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblOil.Text = Format((sngGGuide(6, 11) * sngCalorieLevel / 3200), "#,##0.0 teaspoons")
        End If

        'daily_food_consumption_guidance

        If sngCalorieLevel > 0 And sngCalorieLevel <= 1000 Then

            ' The vegetable subgroups use the same column choice as the food groups above, so the
            ' two sets of labels always describe the same calorie level.
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 0), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 0), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 0), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 0), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 0), "#,##0.0 cups")

        End If


        If sngCalorieLevel > 1000 And sngCalorieLevel <= 1200 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 1), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 1), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 1), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 1), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 1), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 1200 And sngCalorieLevel <= 1400 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 2), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 2), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 2), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 2), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 2), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 1400 And sngCalorieLevel <= 1600 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 3), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 3), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 3), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 3), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 3), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 1600 And sngCalorieLevel <= 1800 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 4), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 4), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 4), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 4), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 4), "#,##0.0 cups")
        End If

        ' At level 2,000 this gives 3 cups dark green, 2 cups orange, 3 cups legumes, 3 cups
        ' starchy and 6.5 cups other vegetables.
        If sngCalorieLevel > 1800 And sngCalorieLevel <= 2000 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 5), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 5), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 5), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 5), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 5), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 2000 And sngCalorieLevel <= 2200 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 6), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 6), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 6), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 6), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 6), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 2200 And sngCalorieLevel <= 2400 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 7), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 7), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 7), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 7), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 7), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 2400 And sngCalorieLevel <= 2600 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 8), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 8), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 8), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 8), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 8), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 2600 And sngCalorieLevel <= 2800 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 9), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 9), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 9), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 9), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 9), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 2800 And sngCalorieLevel <= 3000 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 10), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 10), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 10), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 10), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 10), "#,##0.0 cups")
        End If

        If sngCalorieLevel > 3000 And sngCalorieLevel <= 3200 Then
            lblDarkgreenVeg.Text = Format(sngDGGuide(1, 11), "#,##0.0 cups")
            lblOrangeVeg.Text = Format(sngDGGuide(2, 11), "#,##0.0 cups")
            lblLegumes.Text = Format(sngDGGuide(3, 11), "#,##0.0 cups")
            lblStarchyVeg.Text = Format(sngDGGuide(4, 11), "#,##0.0 cups")
            lblOtherVeg.Text = Format(sngDGGuide(5, 11), "#,##0.0 cups")
        End If

        ' The subgroups scale past 3,200 in the same way as the food groups. At level 3,600, 10
        ' cups of other vegetables becomes 11.25.
        If sngCalorieLevel > 3200 Then
            lblDarkgreenVeg.Text = Format((sngDGGuide(1, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblOrangeVeg.Text = Format((sngDGGuide(2, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblLegumes.Text = Format((sngDGGuide(3, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblStarchyVeg.Text = Format((sngDGGuide(4, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")
            lblOtherVeg.Text = Format((sngDGGuide(5, 11) * sngCalorieLevel / 3200), "#,##0.0 cups")

        End If

        ' The report is built only while btnPrint is enabled. The button is disabled for as long
        ' as the modal report is open and enabled again afterwards, so any call made in that time
        ' updates the labels but skips this block.
        If btnPrint.Enabled = True Then

            btnPrint.Enabled = False

            ' oField is reused for every text object. Each ReportObjects lookup by name returns
            ' that object from the report definition, and assigning its Text changes what the
            ' report prints.
            Dim xForm As New frmReport
            Dim cryReport As repTemp
            Dim oField As CrystalDecisions.CrystalReports.Engine.TextObject

            'Create a new instance of the report
            cryReport = New repTemp

            'Get the User's Name from the profile
            oField = cryReport.ReportDefinition.ReportObjects("txtFullName")
            ' The lookups use string names, which have to match the text object names defined in
            ' repTemp.
            oField.Text = valFullName.Text

            'Get the User's sex
            oField = cryReport.ReportDefinition.ReportObjects("txtSex")
            ' The report gets Male or Female, not the age-based label shown on the form, and
            ' anything other than valMale being checked prints Female.
            If valMale.Checked = True Then
                oField.Text = ("Male")
            Else
                oField.Text = ("Female")
            End If

            'Get the User's DOB
            oField = cryReport.ReportDefinition.ReportObjects("txtDateOfBirth")
            ' The picker's Text is its displayed, formatted date, so the report shows the date the
            ' way the control shows it.
            oField.Text = valDateofBirth.Text

            'Get the User's AGE
            oField = cryReport.ReportDefinition.ReportObjects("txtAge")
            ' Str puts a leading space before a non-negative number, and Trim removes it, so the
            ' field reads 30, not " 30".
            oField.Text = Trim(Str(intAge))

            'Height and Weight
            oField = cryReport.ReportDefinition.ReportObjects("txtHeight")
            ' The unit strings built earlier keep the user's raw box text, so the report shows
            ' height and weight as typed, with their units attached.
            oField.Text = strHeightUnits

            oField = cryReport.ReportDefinition.ReportObjects("txtWeight")
            oField.Text = strWeightUnits

            'BMI Calculations Info
            oField = cryReport.ReportDefinition.ReportObjects("txtBMI")
            ' This uses the same number and category as lblBMI, but without its leading sentence.
            oField.Text = Format(sngBMI, "#,##0.0 ") & strBMI_Cat

            'Daily Energy Requirements
            oField = cryReport.ReportDefinition.ReportObjects("txtDEN")
            oField.Text = Format(sngDEN, "#,### Kcal") & " (BMR=" & Format(sngBEE, "#,### Kcal)")

            'Calculation of number of Kcal allocated to Carbohydrate, Fat and Protein
            oField = cryReport.ReportDefinition.ReportObjects("txtCarb")
            ' The macronutrient, food-group and vegetable fields copy label text, so they depend
            ' on the assignments above having run earlier in this same call. If this block ran
            ' before them, it would copy whatever the labels held from the previous call.
            oField.Text = lblCarb.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtFat")
            oField.Text = lblFat.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtProtein")
            oField.Text = lblProtein.Text

            'Sleeping Duration (hours)
            If sngSleeping > 0 Then
                ' Each activity row is filled only when its weighted value is above 0, and it
                ' shows the unweighted decimal hours; 7 h 20 min prints as 7.3 hr(s). Otherwise
                ' its Text is set to Nothing.
                oField = cryReport.ReportDefinition.ReportObjects("txtSleeping")
                oField.Text = Format(valSleepingH.Value + (valSleepingM.Value / 60), "#,##0.0 hr(s)")
            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtSleeping")
                oField.Text = Nothing
            End If

            'Eating Duration (hours)
            If sngEating > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtEating")
                oField.Text = Format(valEatingH.Value + (valEatingM.Value / 60), "#,##0.0 hr(s)")
            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtEating")
                oField.Text = Nothing
            End If

            'Inactive Duration (hours)
            If sngInactive > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtInactive")
                oField.Text = Format(valInactiveH.Value + (valInactiveM.Value / 60), "#,##0.0 hr(s)")
            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtInactive")
                oField.Text = Nothing
            End If

            'Working Duration/description (hours)
            If sngWorking > 0 Then
                ' Working, transport and the AA rows test their weighted value, so a row with
                ' hours but a factor of 0 is cleared like an empty one. Its description is the
                ' combo's trimmed display text, not the SelectedValue factor.
                oField = cryReport.ReportDefinition.ReportObjects("txtWorking")
                oField.Text = Format(valWorkingH.Value + (valWorkingM.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtWorkingDesc")
                oField.Text = Trim(valWorking.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtWorking")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtWorkingDesc")
                oField.Text = Nothing
            End If

            'Transport Duration/description (hours)
            If sngTransport > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtTransport")
                oField.Text = Format(valTransportH.Value + (valTransportM.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtTransportDesc")
                oField.Text = Trim(valTransport.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtTransport")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtTransportDesc")
                oField.Text = Nothing
            End If

            'AA1 Duration/description (hours)
            If sngAA1 > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtAA1")
                oField.Text = Format(valAA1H.Value + (valAA1M.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtAA1Desc")
                oField.Text = Trim(valAA1.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtAA1")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtAA1Desc")
                oField.Text = Nothing
            End If

            'AA2 Duration/description (hours)
            If sngAA2 > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtAA2")
                oField.Text = Format(valAA2H.Value + (valAA2M.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtAA2Desc")
                oField.Text = Trim(valAA2.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtAA2")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtAA2Desc")
                oField.Text = Nothing
            End If

            'AA3 Duration/description (hours)
            If sngAA3 > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtAA3")
                oField.Text = Format(valAA3H.Value + (valAA3M.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtAA3Desc")
                oField.Text = Trim(valAA3.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtAA3")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtAA3Desc")
                oField.Text = Nothing
            End If

            'AA4 Duration/description (hours)
            If sngAA4 > 0 Then
                oField = cryReport.ReportDefinition.ReportObjects("txtAA4")
                oField.Text = Format(valAA4H.Value + (valAA4M.Value / 60), "#,##0.0 hr(s)")
                oField = cryReport.ReportDefinition.ReportObjects("txtAA4Desc")
                oField.Text = Trim(valAA4.Text)

            Else
                oField = cryReport.ReportDefinition.ReportObjects("txtAA4")
                oField.Text = Nothing
                oField = cryReport.ReportDefinition.ReportObjects("txtAA4Desc")
                oField.Text = Nothing
            End If

            'Food Guidance

            oField = cryReport.ReportDefinition.ReportObjects("txtGrains")
            ' These labels already carry the unit chosen for the grains and meat amounts (ounces
            ' or gr), so the report matches the form.
            oField.Text = lblGrains.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtVegetables")
            oField.Text = lblVegetables.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtFruits")
            oField.Text = lblFruits.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtMilk")
            oField.Text = lblMilk.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtMeatAndBeans")
            oField.Text = lblMeatAndBeans.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtOil")
            oField.Text = lblOil.Text

            'daily_food_consumption_guidance

            oField = cryReport.ReportDefinition.ReportObjects("txtDarkGreenVeg")
            ' The vegetable subgroup labels are copied as they are, and they are always in cups.
            oField.Text = lblDarkgreenVeg.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtOrangeVeg")
            oField.Text = lblOrangeVeg.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtLegumes")
            oField.Text = lblLegumes.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtStarchyVeg")
            oField.Text = lblStarchyVeg.Text

            oField = cryReport.ReportDefinition.ReportObjects("txtOtherVeg")
            oField.Text = lblOtherVeg.Text

            'Set the report as the viewer's source
            xForm.rpvViewer.ReportSource = cryReport

            'Show the relevant report
            xForm.ShowDialog()
            ' A window shown with ShowDialog is only hidden when it closes, so it and its report are
            ' released here.
            xForm.Dispose()
            cryReport.Dispose()
            ' btnPrint comes back only after the dialog has closed and both objects are disposed,
            ' so each later call builds a fresh report instance.
            btnPrint.Enabled = True
        End If

    End Sub

End Class
