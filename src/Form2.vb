''' <summary>
''' Step 3: records the seconds taken on each question, in order, and plots them in Form1's
''' "Timetake" series.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.AddRange(Form3.ListBox1.Items)
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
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

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form5.Show()
        Me.Hide()
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Click
        TextBox1.Text = ""
        TextBox1.ForeColor = Color.Black
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the time on the next question's row; the last question unlocks Button1 and locks the
    ''' input.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If IsNumeric(TextBox1.Text) Then
            ' kept as a number: Form5 multiplies by it
            Dim seconds As Integer = TextBox1.Text
            ListBox2.Items.Add(seconds)
            Form1.Chart1.Series("Timetake").Points.AddXY(ListBox1.Items(ListBox2.Items.Count - 1), seconds)
            If ListBox2.Items.Count = Form3.overcount Then
                Button1.Enabled = True
                Button1.Visible = True
                Button2.Enabled = False
                TextBox1.Enabled = False
            End If
        Else
            MsgBox("Enter the seconds taken on this question.")
        End If
    End Sub
End Class
