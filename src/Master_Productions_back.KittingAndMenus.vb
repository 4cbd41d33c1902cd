' Implements menu and grid handlers for a production form, plus a kitting flow that turns chosen
' stock batches into new sub-product batches. When lstatus reads "READ MODE", row deletion is
' blocked, and GridName picks which grid the grid-adjust dialog edits. In the kitting flow, the
' user picks a product, optionally a location, and then batch quantities. Each picked batch goes
' into RGrid through RGrid_Row_BatchAdd_Only. For each sub-product defined for the product, a
' Master_BatchList row is inserted, priced from the last picked batch, and then added to PGrid
' through PGrid_Row_BatchAdd_Only.
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Spreadsheet
Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cancels the user's row deletion while the form is in read mode; RGrid_UserDeletingRow
    ''' applies the same rule to the other grid.
    ''' </summary>
    Private Sub PGrid_UserDeletingRow(sender As Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs)
        If lstatus.Text = "READ MODE" Then e.Cancel = True
    End Sub

    Private Sub RGrid_UserDeletingRow(sender As Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs)
        If lstatus.Text = "READ MODE" Then e.Cancel = True
    End Sub
    Private Sub Master_Sales_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is allowed only when each grid is empty or holds only its new-row placeholder
        ' (NewRowIndex 0); with two entered rows NewRowIndex is 2, so closing is cancelled and
        ' focus returns to PGrid.
        If (PGrid.RowCount = 0 Or PGrid.NewRowIndex = 0) And (RGrid.RowCount = 0 Or RGrid.NewRowIndex = 0) Then
        Else
            e.Cancel = True
            MsgBox("Please data not cleared in " & Me.Text)
            PGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The sender is cast to Label, so a non-Label sender throws and the empty Catch ignores it;
    ''' the bold font is built from BTNDelete's font, not from the sender's own.
    ''' </summary>
    Private Sub BTNDelete_MouseHover(sender As Object, e As EventArgs)
        Dim c As Color
        Try
            CType(sender, Label).ForeColor = Color.Brown
            CType(sender, Label).Font = New Font(BTNDelete.Font, FontStyle.Bold)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNDelete_MouseLeave(sender As Object, e As EventArgs)
        Dim c As Color
        Try
            CType(sender, Label).ForeColor = Color.Black
            CType(sender, Label).Font = New Font(BTNDelete.Font, FontStyle.Regular)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' InputBox returns "" both on Cancel and on blank input, so either case keeps the current
    ''' message.
    ''' </summary>
    Private Sub BTNMessage_Click(sender As Object, e As EventArgs)
        Dim MESS As String
        MESS = InputBox("Enter Message:", "Message", LMessage.Text)
        If MESS = "" Then Exit Sub
        LMessage.Text = MESS
    End Sub
    ''' <summary>
    ''' The dialog is prefilled with the current panel width. On OK, Val turns non-numeric text into
    ''' 0, that width is applied to pnl_LEFT and saved under PRODUCTIONWIDTH, and any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub ProductWidthToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim MESS As New Message_Box
            MESS.TxtBOX.Text = Val(pnl_LEFT.Width)
            MESS.TxtBOX.Visible = True
            MESS.Tag = "INPUTOKCANCEL"
            MESS.Label1.Text = "Enter Production Width"
            If MESS.ShowDialog = Windows.Forms.DialogResult.OK Then
                pnl_LEFT.Width = Val(MESS.TxtBOX.Text)
                Settings_Update("PRODUCTIONWIDTH", Val(pnl_LEFT.Width), "", "", "")
            End If
            MESS.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridAdjustmentToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim REPDIALOG As New Rep_Gridadjust
        Dim TYPE As String = ""
        ' Evaluates as (GridName = "P") = True, so "P" selects PRODUCTION and any other value
        ' selects RAWMATERIAL.
        If GridName = "P" = True Then
            TYPE = "PRODUCTION"
        Else
            TYPE = "RAWMATERIAL"
        End If
        REPDIALOG.GridName.Text = TYPE
        REPDIALOG.Rep_Type = "Rep_Grid."
        REPDIALOG.Tag = "grid"
        ' Both dialog handlers are called directly with this form's sender and args before
        ' ShowDialog, so the dialog is already loaded when it appears.
        REPDIALOG.USER_RIGHTS_Load(sender, e)
        REPDIALOG.BTN_SHOW_Click(sender, e)
        If REPDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs)
        Dim PRODUCT As Integer = 0
        Dim BatchID As Integer = 0
        Dim BatchNorate As Decimal = 0
        Using SELECTPRODUCT As New frmSearchdialog
            SELECTPRODUCT.NegativeStock = NEGATIVE_STOCK
            SELECTPRODUCT.Tag = "PRODUCT"
            Dim LOCATION As Integer = 0
            If SELECTPRODUCT.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A location is asked for only when location-wise stock is on; if it is off or the
                ' search is cancelled, LOCATION stays 0 and is passed to every added row.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Dim SELECTLOCATION As New frmSearchdialog
                    SELECTLOCATION.Tag = "Location"
                    If SELECTLOCATION.ShowDialog = Windows.Forms.DialogResult.OK Then
                        LOCATION = Val(SELECTLOCATION.SEARCHTXT.Tag)
                    End If
                    SELECTLOCATION.Dispose()
                End If
                Dim SELECTITEMS As New frmProductionItems
                PRODUCT = Val(SELECTPRODUCT.SEARCHTXT.Tag)
                SELECTITEMS.SProduct = PRODUCT
                SELECTITEMS.SLocation = Val(LOCATION)
                If SELECTITEMS.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Rows with a nonzero Batch tag are added to RGrid as kitting rows, and
                    ' BatchID is left holding the last of them, which prices all the sub-product
                    ' batches below; BatchNorate sums Qty over every row, batch or not.
                    For i As Integer = 0 To SELECTITEMS.DGV.Rows.Count - 1
                        If Val(SELECTITEMS.DGV.Rows(i).Cells("Batch").Tag) <> 0 Then
                            RGrid_Row_BatchAdd_Only(SELECTITEMS.DGV.Rows(i).Cells("Batch").Tag, "Kitting", i, Val(SELECTITEMS.DGV.Rows(i).Cells("Qty").Value), LOCATION)
                            BatchID = Val(SELECTITEMS.DGV.Rows(i).Cells("Batch").Tag)
                        Else
                        End If
                        BatchNorate += Val(SELECTITEMS.DGV.Rows(i).Cells("Qty").Value)
                    Next
                    If Val(SELECTPRODUCT.SEARCHTXT.Tag) <> 0 Then
                        Dim DT4 As New DataTable
                        ' Column 0 is the sub-product ID and column 3 (Production) is the quantity
                        ' used for its PGrid row.
                        DT4 = Get_Datatable("select SubProduct as Product,(Select Name from Master_Product Where ID=M.SubProduct ) as ProductName,Qty,Production  from Master_Sub_Product M where Product =" & PRODUCT)
                        For i As Integer = 0 To DT4.Rows.Count - 1
                            Dim SUBPRODUCT As Integer = Val(DT4.Rows(i)(0))
                            ' The next batch number is the highest numeric Batchno plus 1, or 1
                            ' when there is none; a maximum of 1045 gives 1046.
                            Dim VNO As String = SingleString("Select IsNull((Select convert(decimal(15,0),Max(Batchno)) from Master_BatchList Where ISNUMERIC (Batchno)=1),0)+1")
                            Dim RQTY As Decimal = SingleDecimal("Select Qty from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' ")
                            ' Each sales rate is the source batch's PurchaseRate × (1 + its PTAX
                            ' account's TaxRate/100) × (1 + margin/100) × sub-product Qty, rounded
                            ' to a whole number. With 100, 5% tax, a 20% margin and Qty 2, this
                            ' gives 100 × 1.05 × 1.2 × 2 = 252. PurchaseRate is 100 × Qty with no
                            ' tax, MRP and one comment column reuse the first margin, and both tax
                            ' columns take the source batch's PTax.
                            Cmd_Execute("INSERT INTO Master_BatchList(WSQty,BATCHNO,PRODUCT,PACKAGE,BDescription,SALESRATE,SALESRATE1,SALESRATE2,SALESRATE3,PURCHASERATE,MRP,EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,SIZE,COLOR,PATTERN,STYLE,FREEPRODUCT,FREEPRODUCTQTY,COMMENT1,COMMENT2,COMMENT3,CompanyName,UserName,VNo,BWeight,Alternatebarcode,Freedescriptions,BatchDate,FreeManualQty,SPLInclRate,Cess,GMonth,DMonth,SMonth,WarrantyDetails,Location,PackQty) Select '0','" & VNO & "' as Batchno ,'" & SUBPRODUCT & "' as Product,'','',convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as SRate,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin1*(.01)+1)*Qty from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as SRate1,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin2*(.01)+1)*Qty from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as SRate2,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin3*(.01)+1)*Qty from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as SRate3,convert(decimal(15,0),(Select PurchaseRate  from Master_BatchList M  Where id ='" & BatchID & "')*(Select Qty from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as PRate,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as MRP,Null,(Select PTax  from Master_BatchList M  Where id ='" & BatchID & "') as PTax,(Select PTax  from Master_BatchList M  Where id ='" & BatchID & "') as STax,'0',Null,Null,Null,Null,Null,Null,0,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )) as DLSRateCommt1,'',''," & Val(MAINFORM.CompanyName.Tag) & "," & Val(MAINFORM.Username.Tag) & ",'PRO VNO','','',N'',Convert(Date,Getdate()),'0',convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & BatchID & "')*(Select Qty  from Master_Sub_Product Where Product='" & PRODUCT & "' And SubProduct='" & SUBPRODUCT & "' )),Null,0,0,0,'',Null,0")
                            ' The inserted row's ID is found again by its batch number.
                            Dim code As Integer = SingleInteger("Select ID from Master_BatchList Where Batchno='" & VNO & "'", False)
                            ' Val yields a Double, so a fractional Production quantity is rounded
                            ' when stored in the Integer.
                            Dim qty1 As Integer = Val(DT4.Rows(i)(3))
                            ' The sub-product loop index i is passed as the row position.
                            PGrid_Row_BatchAdd_Only(code, "Kitting", i, qty1, LOCATION)
                        Next

                    End If
                End If
                ' Only the items dialog needs explicit disposal here, because the Using block
                ' disposes the product search dialog.
                SELECTITEMS.Dispose()
            End If
        End Using
    End Sub
End Class
