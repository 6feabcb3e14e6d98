''' <summary>
''' Step 2: spreads the exam time over the questions by their marks and plots each question's
''' allowance.
''' </summary>
Public Class Form4
    'declare variables
    Public tottime As Integer
    ''' <summary>
    ''' Seconds per mark. For example, 60 minutes is 3600 s, and over a totscore of 120 that is 30,
    ''' so a 4-mark question gets 120 s.
    ''' </summary>
    Public secondspermark As Decimal
    Public question As String
    Public allowance As Decimal

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Click
        TextBox1.Text = ""
        TextBox1.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Lets through only backspace and the digits 0-9 (48-57).
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then
            MsgBox("Enter the exam's length in minutes.")
            Exit Sub
        End If
        'convert minutes to seconds 
        tottime = TextBox1.Text * 60
        'create multiplier
        secondspermark = tottime / Form3.totscore
        'progress through list of questions and add automatic time allowance.
        Form3.memcount = 0
        ' ListBox1 and ListBox2 are read at the same index, so both need overcount rows in
        ' matching order.
        While Form3.memcount < Form3.overcount
            'select content of the list box sequentially
            question = Form3.ListBox1.Items(Form3.memcount)
            'select content of the list box sequentially, and multiply by multiplier
            allowance = Form3.ListBox2.Items(Form3.memcount) * secondspermark
            '(add text and number directly to the chart, in the correct x,y co-ordinates (think graph)
            Form1.Chart1.Series("Timeallow").Points.AddXY(question, allowance)
            'after all the previous works, add one to the variable memcount.
            Form3.memcount = Form3.memcount + 1
        End While
        ' show next form, hide current form.
        Form2.Show()
        Me.Hide()
    End Sub

    Private Sub Form4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' handles form closing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim exitmsg As MsgBoxResult
            exitmsg = MsgBox("Progress will be Lost, Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirm exit")
            If exitmsg = MsgBoxResult.Yes Then
                ' Exit closes the other forms with ApplicationExitCall, so the UserClosing check
                ' above stops a second prompt.
                Application.Exit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
