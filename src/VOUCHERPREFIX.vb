''' <summary>
''' Voucher prefixes: one row of Settings_VoucherPrefix per voucher type (Subform, e.g. SALES_1).
''' InvoiceID builds the next number as company prefix + user prefix + Defaultprefix + Suffix + "-"
''' + number, so a change shows on the next voucher.
''' </summary>
Public Class VOUCHERPREFIX

    Private Sub VOUCHERPREFIX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DGV.Rows.Clear()
        For Each R As DataRow In Sql_Table("SELECT Subform,formname,ISNULL(Defaultprefix,'') AS Defaultprefix,ISNULL(Suffix,'') AS Suffix FROM Settings_VoucherPrefix ORDER BY Subform").Rows
            DGV.Rows.Add(Convert.ToString(R("Subform")), Convert.ToString(R("formname")), Convert.ToString(R("Defaultprefix")), Convert.ToString(R("Suffix")))
        Next
    End Sub

    ''' <summary>
    ''' Writes every row's prefix and suffix back, in one transaction. Spaces at either end are
    ''' dropped, since they would become part of every voucher number.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        DGV.EndEdit()
        Dim Statements As New List(Of KeyValuePair(Of String, Object()))
        For Each Row As DataGridViewRow In DGV.Rows
            Dim Prefix As String = Convert.ToString(Row.Cells(Defaultprefix.Name).Value).Trim
            Dim Suf As String = Convert.ToString(Row.Cells(Suffix.Name).Value).Trim
            Statements.Add(New KeyValuePair(Of String, Object())("UPDATE Settings_VoucherPrefix SET Defaultprefix=@P0,Suffix=@P1 WHERE Subform=@P2", New Object() {Prefix, Suf, Convert.ToString(Row.Cells(Subform.Name).Value)}))
        Next
        If AdminBatch(Statements) Then MsgBox("Stored Successfully")
    End Sub

    Private Sub BTN_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CLOSE.Click
        Me.Close()
    End Sub
End Class
