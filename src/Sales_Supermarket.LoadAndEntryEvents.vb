' Handles the sales form's startup and keyboard edits to the grid's current row. On load it clears
' and lays out the form and starts a blank entry. If a view mode and voucher number were handed
' in, it loads that voucher, then resets both values so the next open starts fresh. Quantity and
' rate edits, and plus or minus in the batch box, change the current PGrid row and then recompute
' that row and the grand totals. The template button saves each grid column's layout under a key
' built from the sales type.
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Data_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TWeight.TextChanged, TQuantity.TextChanged, TRate.TextChanged
        Dim Name As String, Value As String

        Try
            Name = sender.Name : Value = sender.Text
            ' Of the wired boxes, only quantity and rate change the row. A weight edit passes this
            ' check but changes nothing.
            If Name = "TQuantity" Or Name = "TRate" Or Name = "TMrp" Or Name = "TDiscount" Then
                If Name = "TQuantity" Then
                    ' Val gives 0 for an empty or non-numeric box, so clearing the quantity while
                    ' typing leaves the row's quantity as it was.
                    If Val(TQuantity.Text) = 0 Then Exit Sub
                    PGrid.CurrentRow.Cells("Quantity").Value = Val(TQuantity.Text)
                End If
                ' A Tag of 1 on the Inclrate cell selects the inclusive-rate case. Here the MRP
                ' warning compares against the rate held in that cell's ToolTipText, not
                ' SalesRate. For example, MRPRate 50 and ToolTipText 55 set the warning.
                If Val(PGrid.CurrentRow.Cells("Inclrate").Tag) = 1 Then
                    If Name = "TRate" And Val(TRate.Text) > 0 Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                        If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("Inclrate").ToolTipText) Then LStatus.Text = PGrid.CurrentRow.Cells(Product.Name).Value & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("Inclrate").ToolTipText
                    End If
                Else
                    If Name = "TRate" And Val(TRate.Text) > 0 Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                        If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("SalesRate").Value) Then LStatus.Text = PGrid.CurrentRow.Cells(Product.Name).Value & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("SalesRate").Value
                    End If
                End If
                ' The row total is computed before the grand total so the totals include the new
                ' value. Errors are swallowed so a half-typed entry does not interrupt input.
                Try
                    RowSummations(PGrid.CurrentRow.Index, "")
                    Summations("")
                Catch ex As Exception
                End Try

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MASTER_SALES_SUPERMART_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clear()
        BTN_User.Text = MAINFORM.Username.Caption
        Template()
        DateValue = Now
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        ' A blank entry is always prepared first, and a requested voucher then replaces it.
        New_Click(C_N_New.Name)
        Accountinfor("")

        Try
            ' AccessibleName "VIEW" makes Goto_Edit load the voucher instead of starting a new
            ' entry. It is cleared again afterwards.
            If Editmode = "VIEW" Then
                Me.AccessibleName = "VIEW"
                MODE = "VIEW"
                Me.AccessibleDescription = Editvno
                TInvoice.Text = Editvno
                Goto_Edit(sender, e)
                C_D_Delete.Visible = True : Me.AccessibleName = ""
            End If
        Catch ex As Exception
            Editmode = ""
            Editvno = ""
        End Try

        Editmode = "" : Editvno = ""

        ' The grid's background colour marks which table the form is working on.
        If TABLE.ToLower = "salesreturn" Then PGrid.BackgroundColor = Color.LightGreen
        If TABLE.ToLower = "salesorder" Then PGrid.BackgroundColor = Color.Turquoise
        If TABLE.ToLower = "sales" And MAINFORM.Username.Caption.ToLower = "sales" Then PGrid.BackgroundColor = Color.Tan
    End Sub
    Private Sub MASTER_SALES_SUPERMART_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TBatchNo.Focus()
    End Sub
    Private Sub BTNSaveTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSaveTemplate.Click
        Dim flag As Boolean = True
        For i As Integer = 0 To PGrid.ColumnCount - 1
            ' A missing field gets a full insert, while an existing one has only its width
            ' updated. Single quotes are doubled. Every column is still processed after a failure,
            ' but flag turns false on any failure.
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Replace(PGrid.Columns(i).Name, "'", "''") & "' And GridName='SM_" & Replace(Salestype.Text, "'", "''") & "'", False) = 0 Then
                flag = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('SM_" & Replace(Salestype.Text, "'", "''") & "','" & Replace(PGrid.Columns(i).Name, "'", "''") & "','" & PGrid.Columns(i).Width & "','" & Replace(PGrid.Columns(i).HeaderText, "'", "''") & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')") And flag
            Else
                flag = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & Replace(PGrid.Columns(i).Name, "'", "''") & "' And GridName='SM_" & Replace(Salestype.Text, "'", "''") & "'") And flag
            End If
        Next
        If (flag = True) Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    Private Sub TBatchNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBatchNo.KeyPress
        Try
            ' Keys other than plus or minus, or any key on an empty grid, are typed into the box
            ' as normal.
            If PGrid.RowCount = 0 Or (e.KeyChar = "-" Or e.KeyChar = "+") = False Then Exit Sub
            If e.KeyChar = "+" Then
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) + 1
            ElseIf e.KeyChar = "-" Then
                ' When the SHIFTMINUS option is 1, minus is typed as a character instead of
                ' lowering the quantity.
                If MAINFORM.GENERAL_OPTIONS_1("SHIFTMINUS") = 1 Then Exit Sub
                ' The minus key never takes the quantity below 1; at 1 the key is just discarded.
                If Val(PGrid.CurrentRow.Cells("Quantity").Value) = 1 Then e.KeyChar = ChrW(0) : Exit Sub
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) - 1
            End If

            RowSummations(PGrid.CurrentRow.Index, "")
            Summations("")
            ' Discards the key so plus or minus does not appear in the batch number.
            e.KeyChar = ChrW(0)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Goto_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.AccessibleName = "VIEW" Then
            VIEWRowAdd(TABLE, TInvoice.Text, "")
        Else
            New_Click(C_N_New.Name)
        End If
    End Sub
    ''' <summary>
    ''' Locks the invoice box and upper-cases the number before the lookup.
    ''' </summary>
    Sub ViewDataInfo()
        TInvoice.Enabled = False : VIEWDATA = False
        TInvoice.Text = TInvoice.Text.ToUpper
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub
End Class
