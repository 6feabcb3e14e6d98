Imports System.Windows.Forms.DataVisualization.Charting
Public Class Form1
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user are confirmed, so closes for other reasons, such as the
        ' ApplicationExitCall raised by Application.Exit below, pass through without a second
        ' prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            ' vbDefaultButton2 makes No the default button, so pressing Enter keeps the form open.
            If (MsgBox("Are you sure you want to exit? This result will be lost.

A save feature would have been included, however since the IT staff decided it would be a fun idea to fuck around with the Admin Privellages, I can't tell whether the code is bad or whether I don't have the permissions.
SORRY.", vbQuestion + vbYesNo + vbDefaultButton2, "Confirm exit") = vbYes) Then
                ' Application.Exit raises FormClosing again, this time with a reason other than
                ' UserClosing.
                Application.Exit()
            Else
                ' Setting Cancel stops the close and keeps the current result on screen.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form1_Unload(ByVal Cancel As Integer, ByVal UnloadMode As Integer)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
