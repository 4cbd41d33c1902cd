''' <summary>
''' Graphic bill formats (GUI_Page_Settings): for what a bill is for (BillFor, the voucher types and other
''' bills as frmVoucher_Settings lists them) the formats there are, which is the default, which are in use,
''' the copies and the print type; a new format can be added (its layout is then designed in GUI_Voucher).
''' </summary>
Public Class frmSET_GUI_BILL
    ''' <summary>
    ''' Every query on this form reads the table name from this overridable property. A derived form
    ''' can therefore run the same screen against another table. The name is joined into the SQL
    ''' text rather than passed as a parameter.
    ''' </summary>
    Protected Overridable ReadOnly Property PageTable As String
        Get
            Return "GUI_Page_Settings"
        End Get
    End Property

    ''' <summary>
    ''' Builds the BillFor choices from three sources in order: accounts, fixed bill kinds, then
    ''' names already stored. Each later source adds only names not yet in the list.
    ''' </summary>
    Private Sub frmSET_GUI_BILL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CBillFor.Properties.Items.Clear()
            ' Takes accounts whose AccountType is numeric and between 100 and 440, each as
            ' PARTYTYPE, an underscore, then its ID. An account with PARTYTYPE SALES and ID 7
            ' appears as SALES_7.
            Dim tbl = Get_Datatable("select PARTYTYPE + '_' + CONVERT(NVARCHAR(15), ID) FROM MASTER_ACCOUNT " &
                            "WHERE (CONVERT(BIGINT, AccountType ) BETWEEN 100 AND 440) AND (ISNUMERIC(AccountType)=1)")
            If tbl IsNot Nothing Then
                For Each r As DataRow In tbl.Rows
                    CBillFor.Properties.Items.Add(Convert.ToString(r(0)))
                Next
            End If
            For Each s In {"DAYCASH", "HOLD", "HOTELCHECKOUT", "Internaltransfer", "Miscellaneous", "SALARYPRINT", "KOTSALES", "ORDERFORM", "LABEL4INCH", "LABEL5INCH", "LABEL8INCH"}
                ' A fixed name that the account query already produced is not added twice.
                If Not CBillFor.Properties.Items.Contains(s) Then CBillFor.Properties.Items.Add(s)
            Next
            ' Stored BillFor values come last. A format saved under a name that neither source
            ' above produces can still be chosen and edited.
            For Each r As DataRow In Sql_Table(SqlOnError.Raise, "SELECT DISTINCT BillFor FROM " & PageTable).Rows
                If Not CBillFor.Properties.Items.Contains(PrintSql.Str(r, "BillFor")) Then CBillFor.Properties.Items.Add(PrintSql.Str(r, "BillFor"))
            Next
        Catch ex As Exception
            ' Any failure is only logged. The list keeps whatever was added before the failing
            ' step.
            Error_Update("Bill formats: " & ex.Message)
        End Try
    End Sub

    Public Sub LoadFormats()
        ' Both columns and DataSource are reset on every load because the grid is unbound. Rows
        ' are added by position, so the order of the column Adds below must match the argument
        ' order of DGV.Rows.Add.
        DGV.Columns.Clear()
        DGV.DataSource = Nothing
        ' NULLs read as the values AddFormat gives a new row: SetDefault 0, Status 1 (in use),
        ' Copy 1 and Printtype Print.
        Dim dt = Sql_Table(SqlOnError.Raise, "SELECT ID, BillName, CAST(ISNULL(SetDefault,0) AS int) AS SetDefault, CAST(ISNULL(Status,1) AS int) AS Status, ISNULL(Copy,1) AS Copy, " &
                                "ISNULL(Printtype,'Print') AS Printtype FROM " & PageTable & " WHERE BillFor=@p0 ORDER BY ID", Convert.ToString(CBillFor.EditValue))
        ' BID is hidden but must stay, because SaveFormats finds each row's record by this ID.
        DGV.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "BID", .HeaderText = "ID", .ReadOnly = True, .Visible = False})
        DGV.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "BNAME", .HeaderText = "Format"})
        DGV.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "BSETDEFAULT", .HeaderText = "Default"})
        DGV.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "BSTATUS", .HeaderText = "In Use"})
        DGV.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "BCOPY", .HeaderText = "Copies"})
        Dim pt As New DataGridViewComboBoxColumn With {.Name = "BPRINTTYPE", .HeaderText = "Print Type", .FlatStyle = FlatStyle.Flat}
        pt.Items.AddRange("Print", "PreviewOnTab", "PreviewOnDialog")
        DGV.Columns.Add(pt)
        For Each r As DataRow In dt.Rows
            Dim p = PrintSql.Str(r, "Printtype")
            ' A stored print type outside the three built-in ones is added to the combo's items.
            ' Without that, the combo cell would hold a value missing from its list.
            If Not pt.Items.Contains(p) Then pt.Items.Add(p)
            ' SetDefault and Status come back as numbers and become ticks when nonzero. A stored 2
            ' also shows as ticked.
            DGV.Rows.Add(r("ID"), r("BillName"), PrintSql.Dec(r, "SetDefault") <> 0, PrintSql.Dec(r, "Status") <> 0, r("Copy"), p)
        Next
    End Sub

    Private Sub CBillFor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBillFor.SelectedIndexChanged
        Try
            ' Changing BillFor rebuilds the grid from the table, so unsaved edits in the grid are
            ' dropped.
            LoadFormats()
        Catch ex As Exception
            Error_Update("Bill formats: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Adds a format named TNewName for the chosen BillFor; the first format of a BillFor is its default.</summary>
    Public Function AddFormat() As Boolean
        ' When nothing is chosen, Convert.ToString of an empty EditValue gives "", so the check
        ' below returns False.
        Dim billFor = Convert.ToString(CBillFor.EditValue).Trim, name = TNewName.Text.Trim
        If billFor = "" OrElse name = "" Then Return False
        ' A name already used under the same BillFor is refused. The same name under a different
        ' BillFor is allowed.
        If CInt(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM " & PageTable & " WHERE BillFor=@p0 AND BillName=@p1", billFor, name)) > 0 Then Return False
        ' If the BillFor has no formats yet, the count is 0 and first is True. The new row is then
        ' stored with SetDefault 1; otherwise with 0.
        Dim first = CInt(Sql_Scalar(SqlOnError.Raise, "SELECT COUNT(*) FROM " & PageTable & " WHERE BillFor=@p0", billFor)) = 0
        ' A new format starts in use, with one copy and print type Print.
        Sql_Execute(SqlOnError.Raise, "INSERT INTO " & PageTable & " (BillFor, BillName, SetDefault, Status, Copy, Printtype) VALUES (@p0,@p1,@p2,1,1,'Print')", billFor, name, If(first, 1, 0))
        TNewName.Text = ""
        ' Reloading shows the new row together with the ID the database gave it.
        LoadFormats()
        Return True
    End Function

    Private Sub BTN_Add_Click(sender As Object, e As EventArgs) Handles BTN_Add.Click
        Try
            ' False covers both missing input and a duplicate name, so one message serves both.
            If Not AddFormat() Then MsgBox("Choose Bill For and type a new format name")
        Catch ex As Exception
            ' Database errors raised through SqlOnError.Raise in AddFormat are shown here.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Stores the grid's default, in-use, copies and print type of every format.</summary>
    Public Sub SaveFormats()
        ' Commits the cell still being edited, such as a tick not yet applied, before the values
        ' are read.
        DGV.EndEdit()
        ' Each row is stored by its own UPDATE. An error at one row stops the loop, and the rows
        ' before it stay stored.
        For Each r As DataGridViewRow In DGV.Rows
            ' Empty check cells count as 0 and Val reads the copies text, so "2" gives 2 and a
            ' blank gives 0. Several rows may be stored as default, since nothing here clears the
            ' others.
            Sql_Execute(SqlOnError.Raise, "UPDATE " & PageTable & " SET BillName=@p0, SetDefault=@p1, Status=@p2, Copy=@p3, Printtype=@p4 WHERE ID=@p5",
                          Convert.ToString(r.Cells("BNAME").Value), If(CBool(If(r.Cells("BSETDEFAULT").Value, False)), 1, 0), If(CBool(If(r.Cells("BSTATUS").Value, False)), 1, 0),
                          CInt(Val(r.Cells("BCOPY").Value)), Convert.ToString(r.Cells("BPRINTTYPE").Value), CLng(Val(r.Cells("BID").Value)))
        Next
    End Sub

    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click
        Try
            SaveFormats()
            ' Shown only after every row has been updated without an exception.
            MsgBox("Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BTN_Cancel_Click(sender As Object, e As EventArgs) Handles BTN_Cancel.Click
        ' Closes without saving; grid edits not stored by BTN_OK are lost.
        Close()
    End Sub
End Class
