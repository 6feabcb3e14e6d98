''' <summary>
''' Step 1, the main form: lists the exam's questions with their max marks, and plots each
''' question's recommended time.
''' </summary>
Public Class Form3
    'declare variables
    ''' <summary>
    ''' The total of all max marks; Form4 spreads the exam's seconds over it.
    ''' </summary>
    Public totscore As Integer
    ''' <summary>
    ''' The number of questions listed, one row each in ListBox1 and ListBox2.
    ''' </summary>
    Public overcount As Integer
    ''' <summary>
    ''' The row Form4 is at as it goes through the questions.
    ''' </summary>
    Public memcount As Integer

    Private Sub TextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Click, TextBox2.Click
        Dim box As TextBox = sender
        box.Text = ""
        box.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Lets through only backspace and the digits 0-9 (48-57).
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the question here and in Form5, adds its marks to totscore, and plots a minute a mark.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If IsNumeric(TextBox2.Text) AndAlso TextBox2.Text > 0 Then
            ' Marks are kept as numbers: Form5 compares the typed mark with them, and as text
            ' "10" <= "4" would hold.
            Dim marks As Integer = TextBox2.Text
            ListBox1.Items.Add(TextBox1.Text)
            ListBox2.Items.Add(marks)
            Form5.ListBox1.Items.Add(TextBox1.Text)
            Form5.ListBox2.Items.Add(marks)
            totscore = totscore + marks
            overcount = overcount + 1
            ' recommended time in seconds, ie 4 marks = 4 mins
            Form1.Chart1.Series("Recotime").Points.AddXY(TextBox1.Text, marks * 60)
            Button1.Enabled = True
        Else
            MsgBox("Enter the question's max marks, more than 0.")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' show next form, hide current form.
        Form4.Show()
        Me.Hide()
    End Sub

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' handles form closing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim exitmsg As MsgBoxResult
            exitmsg = MsgBox("Progress will be Lost, Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirm exit")
            If exitmsg = MsgBoxResult.Yes Then
                Application.Exit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub
End Class
