''' <summary>
''' Goes through the five steps as a user does, on the forms' default instances that the program's
''' own code uses, and resets them after each test.
''' </summary>
Public Class StepsTests
    Implements IDisposable

    ''' <summary>
    ''' The same default-instance collection that the program reaches as Form1 to Form5, so the
    ''' tests drive the very forms the program's code talks to.
    ''' </summary>
    Private ReadOnly Forms As Exam_Analysis_Tool.My.MyProject.MyForms = Exam_Analysis_Tool.My.MyProject.Forms

    ''' <summary>
    ''' The test framework builds a new StepsTests for each test and disposes it after each one.
    ''' Assigning Nothing to a My.Forms default instance disposes that form, and the next access
    ''' creates a fresh one, so no list, total or chart point carries over from one test to the
    ''' next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        Forms.Form3 = Nothing
        Forms.Form4 = Nothing
        Forms.Form5 = Nothing
    End Sub

    ''' <summary>
    ''' Each point renders as "x=y"; a whole Double such as 120 prints without decimals, so the
    ''' expected arrays read "1a=120".
    ''' </summary>
    Private Function Points(series As String) As String()
        Return Forms.Form1.Chart1.Series(series).Points.Select(Function(p) CStr(p.XValue) & "=" & p.YValue).ToArray()
    End Function

    Private Shared Function Rows(list As Windows.Forms.ListBox) As Object()
        Return list.Items.Cast(Of Object)().ToArray()
    End Function

    ' Presses the button and closes the message that it shows, as a user pressing OK would; tells
    ' whether a message was shown.
    Private Shared Function ClickAnsweringMessage(button As Windows.Forms.Button) As Boolean
        Dim shown = False
        Using answer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        ' This handler runs on the UI thread while the message's
                                        ' modal loop is pumping, so it can close the dialog.
                                        ' ToArray copies the list first because closing a form
                                        ' changes OpenForms during the loop.
                                        For Each dialog In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.Modal).ToArray()
                                            shown = True
                                            dialog.Close()
                                        Next
                                    End Sub
            ' The timer is started before the click because PerformClick does not return until the
            ' message is closed. If no message appears, the click returns at once, the timer is
            ' disposed unfired, and shown stays False.
            answer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    ' Step 1: question 1a of 2 marks and 1b of 4.
    Private Sub AddQuestions()
        Forms.Form3.Show()
        ' Each entry is split at "=" into the question name and its max marks.
        For Each question In {"1a=2", "1b=4"}
            Forms.Form3.TextBox1.Text = question.Split("="c)(0)
            Forms.Form3.TextBox2.Text = question.Split("="c)(1)
            Forms.Form3.Button2.PerformClick()
        Next
    End Sub

    ' Steps 1 and 2: a 60-minute exam.
    Private Sub SetExamLength()
        AddQuestions()
        Forms.Form3.Button1.PerformClick()
        Forms.Form4.TextBox1.Text = "60"
        Forms.Form4.Button1.PerformClick()
    End Sub

    ' Steps 1 to 3: 100 s on 1a, 120 s on 1b.
    Private Sub EnterTimes()
        SetExamLength()
        For Each seconds In {"100", "120"}
            Forms.Form2.TextBox1.Text = seconds
            Forms.Form2.Button2.PerformClick()
        Next
        Forms.Form2.Button1.PerformClick()
    End Sub

    ' Steps 1 to 4: 2 of 2 on 1a, 2 of 4 on 1b.
    Private Sub EnterMarks()
        EnterTimes()
        For Each marks In {"2", "2"}
            Forms.Form5.TextBox1.Text = marks
            Forms.Form5.Button2.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub Step1ListsQuestionsWithNumericMarksAndRecommendedTime()
        ' Before any question is added, Form3's Button1 must not let the user move on.
        Assert.False(Forms.Form3.Button1.Enabled)
        AddQuestions()
        Assert.Equal(6, Forms.Form3.totscore)
        Assert.Equal(2, Forms.Form3.overcount)
        Assert.Equal(New Object() {"1a", "1b"}, Rows(Forms.Form3.ListBox1))
        ' The marks rows are asserted as Integers, not strings, which matches what Form3 stores.
        Assert.Equal(New Object() {2, 4}, Rows(Forms.Form3.ListBox2))
        Assert.Equal(New Object() {"1a", "1b"}, Rows(Forms.Form5.ListBox1))
        Assert.Equal(New Object() {2, 4}, Rows(Forms.Form5.ListBox2))
        ' The recommended time is marks × 60 seconds: 2 × 60 = 120 and 4 × 60 = 240.
        Assert.Equal({"1a=120", "1b=240"}, Points("Recotime"))
        Assert.True(Forms.Form3.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub Step2SpreadsExamSecondsOverMarks()
        AddQuestions()
        Forms.Form3.Button1.PerformClick()
        ' the placeholder, left in the box, is refused
        Assert.True(ClickAnsweringMessage(Forms.Form4.Button1))
        Assert.Empty(Points("Timeallow"))
        Forms.Form4.TextBox1.Text = "60"
        Forms.Form4.Button1.PerformClick()
        ' These values fit 60 minutes = 3600 seconds spread over the 6 total marks, which is 600
        ' seconds a mark: 2 × 600 = 1200 and 4 × 600 = 2400.
        Assert.Equal({"1a=1200", "1b=2400"}, Points("Timeallow"))
        Assert.False(Forms.Form3.Visible)
        Assert.False(Forms.Form4.Visible)
        Assert.True(Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub Step3RecordsTimesAndOpensStep4AfterTheLastQuestion()
        SetExamLength()
        Assert.Equal(New Object() {"1a", "1b"}, Rows(Forms.Form2.ListBox1))
        Forms.Form2.TextBox1.Text = "100"
        Forms.Form2.Button2.PerformClick()
        ' After only one of the two questions, Form2's Button1 stays hidden. It appears only once
        ' the count of times reaches overcount.
        Assert.False(Forms.Form2.Button1.Visible)
        Forms.Form2.TextBox1.Text = "120"
        Forms.Form2.Button2.PerformClick()
        Assert.Equal(New Object() {100, 120}, Rows(Forms.Form2.ListBox2))
        Assert.Equal({"1a=100", "1b=120"}, Points("Timetake"))
        Assert.True(Forms.Form2.Button1.Visible)
        Assert.False(Forms.Form2.Button2.Enabled)
        Forms.Form2.Button1.PerformClick()
        Assert.True(Forms.Form5.Visible)
        Assert.False(Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub Step4PlotsTimeLostToErrorsAndOffersFinaliseAfterTheLastQuestion()
        EnterTimes()
        ' an emptied box is refused, on a middle question and on the last
        Forms.Form5.TextBox1.Text = ""
        Assert.True(ClickAnsweringMessage(Forms.Form5.Button2))
        Forms.Form5.TextBox1.Text = "2"
        Forms.Form5.Button2.PerformClick()
        Assert.False(Forms.Form5.Button1.Visible)
        Forms.Form5.TextBox1.Text = ""
        Assert.True(ClickAnsweringMessage(Forms.Form5.Button2))
        Forms.Form5.TextBox1.Text = "2"
        Forms.Form5.Button2.PerformClick()
        ' The percentage for each question is the typed mark over its max: 2 of 2 gives 100 and 2
        ' of 4 gives 50, stored as Doubles.
        Assert.Equal(New Object() {100D, 50D}, Rows(Forms.Form5.ListBox4))
        ' These values fit seconds taken × the share of marks lost: 100 × 0 = 0 and 120 × 0.5 =
        ' 60.
        Assert.Equal({"1a=0", "1b=60"}, Points("Error"))
        Assert.True(Forms.Form5.Button1.Visible)
    End Sub

    <Fact>
    Public Sub Step5GraphsEverySeriesOnFinalise()
        EnterMarks()
        ' Finalising must leave the points of all four series as they were plotted in the earlier
        ' steps.
        Forms.Form5.Button1.PerformClick()
        Assert.True(Forms.Form1.Visible)
        Assert.Equal({"1a=120", "1b=240"}, Points("Recotime"))
        Assert.Equal({"1a=1200", "1b=2400"}, Points("Timeallow"))
        Assert.Equal({"1a=100", "1b=120"}, Points("Timetake"))
        Assert.Equal({"1a=0", "1b=60"}, Points("Error"))
    End Sub
End Class
