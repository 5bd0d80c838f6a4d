''' <summary>
''' A discount calculator: an amount and a discount percentage give the discount and the net
''' amount, e.g. 250 at 10 % gives 25 and 225.
''' </summary>
Public Class Discount

    Private Sub txtamount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamount.TextChanged, txtdiscount.TextChanged
        If IsNumeric(txtamount.Text) And IsNumeric(txtdiscount.Text) Then
            Dim disc As Double = Math.Round(CDbl(txtamount.Text) * CDbl(txtdiscount.Text) / 100, 2, MidpointRounding.AwayFromZero)
            lbldiscount.Text = disc.ToString
            lblnetamount.Text = (CDbl(txtamount.Text) - disc).ToString
        Else
            lbldiscount.Text = Nothing
            lblnetamount.Text = Nothing
        End If
    End Sub
End Class
