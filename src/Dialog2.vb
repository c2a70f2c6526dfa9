''' <summary>
''' Rewrites the Inf text of P.Lst items 1 to P.K by optionally prefixing each with a zero-padded
''' index and dash and replacing TB_Str1 text with TB_Str2 text. When the dialog is shown, it lists
''' the current texts. Button3 previews the result in TB_PV2 without changing anything. Button1
''' applies the same transformation to the items and closes with OK, so both builders must stay
''' identical.
''' </summary>
Public Class Dialog2
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Res is a zero mask as wide as P.K's digits: with P.K = 120 it is "000", so item 7
        ' becomes "007-".
        Dim Res As String = New String("0"c, P.K.ToString.Length)
        Dim S As String = ""

        For i As Integer = 1 To P.K
            S = ""
            If CheckBox1.Checked Then S = Format(i, Res) & "-"
            ' String.Replace throws on an empty search string, so an empty TB_Str1 copies Inf
            ' unchanged.
            If TB_Str1.Text <> "" Then
                S &= P.Lst(i).Inf.Replace(TB_Str1.Text, TB_Str2.Text)
            Else
                S &= P.Lst(i).Inf
            End If
            P.Lst(i).Inf = S.Trim
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Dialog2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TB_PV1.Text = ""
        For i As Integer = 1 To P.K
            TB_PV1.Text &= P.Lst(i).Inf & vbNewLine
        Next
        ' Trim drops the trailing newline after the last item.
        TB_PV1.Text = TB_PV1.Text.Trim
        TB_PV2.Text = TB_PV1.Text
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Res As String = New String("0"c, P.K.ToString.Length)
        Dim S As String = ""
        TB_PV2.Text = ""
        For i As Integer = 1 To P.K
            S = ""
            If CheckBox1.Checked Then S = Format(i, Res) & "-"
            If TB_Str1.Text <> "" Then
                S &= P.Lst(i).Inf.Replace(TB_Str1.Text, TB_Str2.Text)
            Else
                S &= P.Lst(i).Inf
            End If
            TB_PV2.Text &= S.Trim & vbNewLine
        Next
        TB_PV2.Text = TB_PV2.Text.Trim
    End Sub
End Class
