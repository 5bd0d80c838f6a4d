' Looks up a serial number typed on the form in an OleDb database and shows the purchase bill it
' came in on and the sale bill it went out on. The button and the Enter key in the text box both
' run the purchase lookup first, then the sale lookup. Each lookup opens its own connection from
' the Utilities connection string and joins a bill table to its item table by bill number. It then
' fills one group of labels, or clears them and shows a not-found panel when no row matches. Both
' lookups reuse the shared connection, command and reader fields.
Imports System.Data.OleDb

Public Class Search
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim uti As New Utilities

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub gtngetit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gtngetit.Click
        ' Blank input skips both lookups, so the labels keep whatever the previous search showed.
        If txtsrno.Text = Nothing Or txtsrno.Text.Length = 0 Then
            Exit Sub
        End If

        GetPurchaseDetails()
        GetSaleDetails()

    End Sub

    Sub GetPurchaseDetails()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select p.BillNo,p.BillDate,p.DealerName,d.GoodsName,d.Rate from [PurchaseBill] p, [PurchaseDetails] d where p.BillNo=d.BillNo and d.SerialNo=@srno", con)
        ' OleDb binds parameters by position rather than by name, so this one value fills the
        ' single placeholder as text.
        cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = txtsrno.Text
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows = True Then
                Panel1.Visible = False
                ' If several rows match, each one overwrites the labels, so the last row read is
                ' what stays on screen.
                While dr.Read
                    lblpbillno.Text = dr(0).ToString
                    ' Keeps only the text before the first space in the date column's string form.
                    lblpbilldate.Text = dr(1).ToString.Substring(0, dr(1).ToString.IndexOf(" "))
                    lbldealername.Text = dr(2).ToString
                    lblpgoodsname.Text = dr(3).ToString
                    lblprate.Text = dr(4).ToString
                End While
            Else
                Panel1.Visible = True
                lblpbillno.Text = Nothing
                lblpbilldate.Text = Nothing
                lbldealername.Text = Nothing
                lblpgoodsname.Text = Nothing
                lblprate.Text = Nothing
                lblperr.Text = "Purchase Details Not Found"
            End If
            con.Close()
        Catch ex As Exception
            ' The Close in the Try block is skipped when an exception is thrown, so the connection
            ' is closed here before the full exception text is shown.
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub GetSaleDetails()
        con = New OleDbConnection(uti.DBStr)
        ' Same flow as the purchase lookup, but against the sale bill and goods description
        ' tables, filling the second label group and Panel2.
        cmd = New OleDbCommand("Select s.BillNo,s.BillDate,s.Buyer,d.GoodsName,d.Rate from [SaleBill] s, [GoodsDescription] d where s.BillNo=d.BillNo and d.SerialNo=@srno", con)
        cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = txtsrno.Text
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows = True Then
                Panel2.Visible = False
                While dr.Read
                    lblsbillno.Text = dr(0).ToString
                    lblsbilldate.Text = dr(1).ToString.Substring(0, dr(1).ToString.IndexOf(" "))
                    lblbuyer.Text = dr(2).ToString
                    lblsgoodsname.Text = dr(3).ToString
                    lblsrate.Text = dr(4).ToString
                End While
            Else
                Panel2.Visible = True
                lblsbillno.Text = Nothing
                lblsbilldate.Text = Nothing
                lblbuyer.Text = Nothing
                lblsgoodsname.Text = Nothing
                lblsrate.Text = Nothing
                lblserr.Text = "Sale Details Not Found"
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub txtsrno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsrno.KeyDown
        ' Enter runs the same check and both lookups as the button.
        If e.KeyCode = Keys.Enter Then
            If txtsrno.Text = Nothing Or txtsrno.Text.Length = 0 Then
                Exit Sub
            End If
            GetPurchaseDetails()
            GetSaleDetails()
        End If
    End Sub
End Class
