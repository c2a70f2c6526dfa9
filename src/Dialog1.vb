''' <summary>
''' Hands the two chosen numbers to Form1.AutoList and closes with OK; the other button closes
''' without building a list.
''' </summary>
Public Class Dialog1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.AutoList(NumericUpDown1.Value, NumericUpDown2.Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
