Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a person would, and answers the modal windows they open.
''' </summary>
Friend Module Windows

    Public Function Find(Of T As Control)(ByVal owner As Control, ByVal name As String) As T
        Return DirectCast(owner.Controls.Find(name, True)(0), T)
    End Function

    Public Sub Click(ByVal owner As Control, ByVal name As String)
        Dim target As Control = Find(Of Control)(owner, name)
        If TypeOf target Is Button Then
            DirectCast(target, Button).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
        End If
    End Sub

    Public Function OpenMain() As EasyCalorie.frmMain
        Dim main As New EasyCalorie.frmMain
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Fills Personal Details for a 36-year-old man: height in centimetres (heightType 1) or feet
    ''' and inches (0), weight in kilograms (weightType 1) or pounds (0).
    ''' </summary>
    Public Sub FillDetails(ByVal main As Form, ByVal heightType As Integer, ByVal height1 As String, ByVal height2 As String, _
                           ByVal weightType As Integer, ByVal weight As String)
        Find(Of TextBox)(main, "valFullName").Text = "John Smith"
        Find(Of DateTimePicker)(main, "valDateofBirth").Value = New Date(Today.Year - 36, 1, 1)
        Find(Of ComboBox)(main, "valHeightType").SelectedIndex = heightType
        Find(Of TextBox)(main, "valHeight1").Text = height1
        Find(Of TextBox)(main, "valHeight2").Text = height2
        Find(Of ComboBox)(main, "valWeightType").SelectedIndex = weightType
        Find(Of TextBox)(main, "valWeight").Text = weight
    End Sub

    ''' <summary>8 h sleeping, 2 h eating, 6 h inactive and 8 h of light office work.</summary>
    Public Sub FillDay(ByVal main As Form)
        Find(Of NumericUpDown)(main, "valSleepingH").Value = 8
        Find(Of NumericUpDown)(main, "valEatingH").Value = 2
        Find(Of NumericUpDown)(main, "valInactiveH").Value = 6
        Find(Of NumericUpDown)(main, "valWorkingH").Value = 8
        Find(Of ComboBox)(main, "valWorking").SelectedIndex = 1
    End Sub

    ''' <summary>Goes from Welcome to the report page with the day above.</summary>
    Public Sub ReachReport(ByVal main As Form, ByVal heightType As Integer, ByVal height1 As String, ByVal height2 As String, _
                           ByVal weightType As Integer, ByVal weight As String)
        Click(main, "btnNext")
        FillDetails(main, heightType, height1, height2, weightType, weight)
        Click(main, "btnNext")
        FillDay(main)
        Click(main, "btnNext")
    End Sub

    ''' <summary>
    ''' Runs action, answering each window it opens with the result that answer gives for it.
    ''' Returns what each answered window said: a message box its message, any other its name.
    ''' </summary>
    Public Function Answering(ByVal answer As Func(Of Form, DialogResult), ByVal action As Action) As List(Of String)
        Dim said As New List(Of String)
        Dim failure As Exception = Nothing
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, _
            Sub()
                If Application.OpenForms.Count = 0 Then Exit Sub
                Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If known.Contains(top) OrElse Not top.Visible Then Exit Sub
                known.Add(top)
                Dim text As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                said.Add(If(text Is Nothing, top.Name, CStr(text.GetValue(top))))
                ' A failure here would otherwise stop in Mono's exception dialog; it is closed with the
                ' window and raised once the action is over.
                Try
                    top.DialogResult = answer(top)
                Catch ex As Exception
                    failure = ex
                    top.DialogResult = DialogResult.Cancel
                End Try
            End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New InvalidOperationException("Answering a window failed", failure)
        Return said
    End Function

End Module
