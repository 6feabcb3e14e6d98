''' <summary>
''' Collects the mark scored on each question in turn and converts it into lost time for the chart
''' on Form1. A 1-based counter walks the question, max-mark and allowance lists in step.
''' Form3.overcount marks the last question. Each valid mark is added to ListBox3, and its
''' percentage to ListBox4. The lost time is plotted on the "Error" series. After the last question,
''' input is locked and Button1 leads on to Form1.
''' </summary>
Public Class Form5
    ''' <summary>
    ''' 1-based position of the current question, so cont - 1 indexes ListBox1, ListBox2 and
    ''' Form2.ListBox2; only a valid mark in Button2_Click advances it.
    ''' </summary>
    Dim cont As Integer = 1
    Dim percentcorrect As Decimal
    ''' <summary>
    ''' Holds the lost time for the most recently marked question only, overwritten on each valid
    ''' entry.
    ''' </summary>
    Public timelost As Decimal

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
    End Sub

    Private Sub Form5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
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
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Click
        TextBox1.Text = ""
        TextBox1.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Only backspace and character codes 48-57 get through, so no minus sign or decimal point can
    ''' be typed and marks are whole numbers.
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

    ''' <summary>
    ''' Example: a mark of 6 out of a max of 8 gives percentcorrect 75, and with an allowance of 120
    ''' in Form2.ListBox2, timelost = 0.25 * 120 = 30.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' if on the last question,
        If cont = Form3.overcount Then
            ' enable the inputs to be a number over 0 and less than the max mark, else error handle.
            If IsNumeric(TextBox1.Text) AndAlso TextBox1.Text >= 0 AndAlso TextBox1.Text <= ListBox2.Items(cont - 1) Then
                ListBox3.Items.Add(TextBox1.Text)
                ' work out the percentage correct
                percentcorrect = ((TextBox1.Text / ListBox2.Items(cont - 1)) * 100)
                ListBox4.Items.Add(percentcorrect)
                ' calculate the total increase in time to be added for this question to the main graph
                ' here to find it, this is the D3 from the 'analysis spreadsheet.
                timelost = (((100 - percentcorrect) / 100) * Form2.ListBox2.Items(cont - 1))
                ' add to graph
                Form1.Chart1.Series("Error").Points.AddXY(ListBox1.Items(cont - 1), timelost)
                ' cont is not advanced here, and Button2 is disabled, so no further marks can be
                ' added after the last question.
                Button1.Enabled = True
                Button1.Visible = True
                Button2.Enabled = False
                TextBox1.Enabled = False
            Else
                MsgBox("impossible, Try again wank stain")
            End If
        Else
            If IsNumeric(TextBox1.Text) AndAlso TextBox1.Text >= 0 AndAlso TextBox1.Text <= ListBox2.Items(cont - 1) Then
                ListBox3.Items.Add(TextBox1.Text)
                percentcorrect = ((TextBox1.Text / ListBox2.Items(cont - 1)) * 100)
                ListBox4.Items.Add(percentcorrect)
                timelost = (((100 - percentcorrect) / 100) * Form2.ListBox2.Items(cont - 1))
                Form1.Chart1.Series("Error").Points.AddXY(ListBox1.Items(cont - 1), timelost)
                ' Advancing only on a valid mark means a rejected entry is asked for again on the
                ' same question.
                cont = cont + 1
            Else
                MsgBox("impossible, Try again wank stain")
            End If
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
