Imports System
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Collections
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.Parameters
Partial Public Class frmInternaltransfer
    Inherits DevExpress.XtraEditors.XtraForm

    Sub ScanItems(BCode As String, PQty As Decimal)
        Invalid()
        Dim Op As String = ""
        Dim MBatchOP As Integer
        Dim ID As String = ""
        Dim Itemdt As New DataTable
        If BCode = "" Then Exit Sub
        ' A code holding "$" keeps only one part of it: "$ABC$" becomes "ABC" (the part after the
        ' leading "$"), and "ABC$12" becomes "ABC" (the part before the first "$").
        If BCode.ToString.Contains("$") Then
            Try
                If BCode.ToString.StartsWith("$") Then
                    BCode = BCode.ToString.Split("$")(1)
                Else
                    BCode = BCode.ToString.Split("$")(0)
                End If
            Catch ex As Exception

            End Try
        End If
        Dim [Cstr] As String = BCode.Replace("'", "''")
        Dim slctlocal As String = ""
        Dim slcttotallocal As String = ""
        Dim slctcompny As String = ""
        ' The three filters stay empty when the user has no location. Otherwise the scan counts
        ' stock only at the user's own location. TLStock is counted at the location and company
        ' picked in SLocation and SCompany.
        If UserLocation <> 0 Then
            slctlocal = " And Location='" & UserLocation & "'"
            slcttotallocal = " And Location='" & SingleInteger(" Select Id from Master_Location where Name='" & SLocation.Text.Replace("'", "''") & "' ", False) & "'"
            slctcompny = SingleInteger(" Select Id from Master_Company where Name='" & SCompany.Text.Replace("'", "''") & "' ", False)

        End If

        ' A batch number takes precedence over a product barcode. If the code is a batch number,
        ' stock is counted for that batch alone. Otherwise it is counted by product across all its
        ' batches, and Pval marks that case for the fallback below.
        MBatchOP = SingleInteger(" Select ID from Master_batchlist where Batchno='" & [Cstr] & "' ", False)
        Dim Exestr As String = ""
        Dim Pval As Boolean = False
        If MBatchOP <> 0 Then
            Exestr = " batchno='" & MBatchOP & "'"
        Else
            MBatchOP = SingleInteger(" Select ID from Master_product where barcode='" & [Cstr] & "' ", False)
            Exestr = " product='" & MBatchOP & "'"
            Pval = True
        End If

        While True

            ' Returns one row per batch, product and location in the logged-in company whose
            ' receipts minus issues are above zero. For example, receipts 50 and issued 20 give
            ' Stock 30, while a batch at 0 or below is dropped. TLStock is the same difference
            ' summed over the whole selection at the chosen location.
            Itemdt = Get_Datatable("Select Location as ID,(Select Name from Master_Company where ID=(Select Company from Master_Location Where M.Location=ID)) as Company,(Select Name from Master_Location Where M.Location=ID) as Location,(Select Batchno from Master_batchlist where M.Batchno=ID) as Batchno,Batchno as batch,(Select Name from Master_Unit where ID= (Select Unit from Master_Pricelist where ID=(Select Defaultunit from Master_Product  where M.Product =ID))) as Unit,(Select Defaultunit from Master_Product  where M.Product =ID) as UnitID,(Select Name from Master_Product  where M.Product =ID) as Productname,(Select Barcode from Master_Product  where M.Product =ID) as Code,Product,IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock,(Select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) from Stockledger M Where Company  ='" & slctcompny & "' " & slcttotallocal & " And " & Exestr & ")  as TLStock         from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "' " & slctlocal & " And " & Exestr & " Group By Batchno,Product,Location  Having (IsNull(sum(receipt),0)-IsNull(sum(Issued ),0))>0")

            If Itemdt.Rows.Count = 0 Then
                If Pval = True Then
                    ' A product barcode with no stock at the user's location is searched again at
                    ' a location of this company where the product still has stock. The loop then
                    ' restarts with only the location filter replaced.
                    Dim MLocation As Integer = SingleInteger("Select Max(Location) from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "'  And " & Exestr & " Group By Location Having (Sum(Receipt)-Sum(Issued))>0 ", False)
                    slctlocal = " And Location='" & MLocation & "'"
                    If MLocation <> 0 Then
                        Continue While
                    End If
                End If
                ' A code that yields no lines is appended to the status text after a comma, for
                ' example "…,ABC".
                lstatus.Text = lstatus.Text & "," & BCode

            Else
                ' If the grid already holds the scanned batch (or, for a barcode, the same product
                ' name), the cursor moves to that row's quantity cell and no line is added. The
                ' comparison uses only the first row found.
                For i As Integer = 0 To Pgrid.RowCount - 1
                    If Exestr.Contains("batchno") Then
                        If Pgrid.Rows(i).Cells(MBatchNo.Name).Value = Itemdt.Rows(0)("batchno") Then
                            Try
                                Pgrid.CurrentCell = Pgrid.Rows(i).Cells(MQty.Name)
                                GoTo CellFound
                            Catch ex As Exception
                            End Try
                        End If
                    Else

                        If Pgrid.Rows(i).Cells(MProduct.Name).Value = Itemdt.Rows(0)("ProductName") Then
                            Try
                                Pgrid.CurrentCell = Pgrid.Rows(i).Cells(MQty.Name)
                                GoTo CellFound
                            Catch ex As Exception
                            End Try
                        End If

                    End If
                Next

                ' n starts at the current row count, so each appended row is addressed by its
                ' index. Each stock row found becomes its own grid line.
                Dim n As Integer
                n = Pgrid.Rows.Count
                For k As Integer = 0 To Itemdt.Rows.Count - 1
                    Pgrid.Rows.Add()
                    Pgrid.Rows(n).Cells(MLocation.Name).Value = Itemdt.Rows(k)("Location")
                    Pgrid.Rows(n).Cells(MLocation.Name).Tag = Itemdt.Rows(k)("ID")
                    Pgrid.Rows(n).Cells(MProduct.Name).Tag = Itemdt.Rows(k)("Product")
                    Pgrid.Rows(n).Cells(MProduct.Name).Value = Itemdt.Rows(k)("Productname")
                    Pgrid.Rows(n).Cells(MBatchNo.Name).Tag = Itemdt.Rows(k)("batch")
                    Pgrid.Rows(n).Cells(MBatchNo.Name).Value = Itemdt.Rows(k)("batchno")
                    Pgrid.Rows(n).Cells(MStock.Name).Value = Val(Itemdt.Rows(k)("Stock"))
                    Pgrid.Rows(n).Cells(TLStock.Name).Value = Val(Itemdt.Rows(k)("TLStock"))
                    Pgrid.Rows(n).Cells(Company.Name).Value = Itemdt.Rows(k)("Company")
                    Pgrid.Rows(n).Cells(MUnit.Name).Value = Itemdt.Rows(k)("Unit")
                    Pgrid.Rows(n).Cells(MUnit.Name).Tag = Itemdt.Rows(k)("UnitID")
                    ' Tag 0 marks a freshly scanned line. LoadData instead stores the saved
                    ' quantity in this tag.
                    Pgrid.Rows(n).Cells(MQty.Name).Tag = 0
                    ' For a Decimal, Nothing equals 0, so a quantity is written only when PQty is
                    ' non-zero.
                    If PQty <> Nothing Then
                        Pgrid.Rows(n).Cells(MQty.Name).Value = PQty
                    End If
                    ' A line without a batch gets batch tag 0 and shows BASE. Later code therefore
                    ' treats it as a product-level line.
                    If IsDBNull(Pgrid.Rows(n).Cells(MBatchNo.Name).Tag) Then Pgrid.Rows(n).Cells(MBatchNo.Name).Tag = 0 : Pgrid.Rows(n).Cells(MBatchNo.Name).Value = "BASE"
                    If Val(Pgrid.Rows(n).Cells(MBatchNo.Name).Tag) <> 0 Then
                        ' Batch lines take their rate from the batch. Product lines take it from
                        ' the price list, whose productname column holds the product ID, as in
                        ' frmKotproduct's BASE row.
                        Pgrid.Rows(n).Cells(Rate.Name).Value = SingleSingle("Select SPLinclrate from  master_batchlist Where ID='" & Itemdt.Rows(k)("batch") & "' ")

                    Else
                        Pgrid.Rows(n).Cells(Rate.Name).Value = SingleSingle("Select SPLinclrate from  master_pricelist Where productname='" & Itemdt.Rows(k)("Product") & "' ")
                    End If
                    Pgrid.Rows(n).Cells(Code.Name).Value = Itemdt.Rows(k)("code")


                    ' Only the first added line receives focus, at its quantity cell.
                    If k = 0 Then
                        Try
                            Pgrid.CurrentCell = Pgrid.Rows(n).Cells(MQty.Name)
                            Pgrid.Focus()
                        Catch ex As Exception
                        End Try

                    End If
                    n = n + 1
                Next
                ' The code box is cleared only when lines were added. Jumping to CellFound keeps
                ' the scanned text.
                TCode.Text = ""
CellFound:
            End If

            ' The loop body runs once, unless the location fallback above sends it round again.
            Exit While

        End While
    End Sub
    ''' <summary>
    ''' Fills the company list with every company. It then reads the logged-in user's location into
    ''' UserLocation, which ScanItems and LoadSection filter by. Clear runs even if the lookups
    ''' fail.
    ''' </summary>
    Sub LoadDisplay()

        Try
            SCompany.Properties.Items.Clear()
            Dim dt As New DataTable
            dt = Get_Datatable("Select Name From Master_Company")
            For K As Integer = 0 To dt.Rows.Count - 1
                Dim tvNode As New TreeNode()
                SCompany.Properties.Items.Add(dt.Rows(K)(0))
            Next
            UserLocation = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
        Catch ex As Exception

        End Try

        Clear()
    End Sub
    Sub LoadSection()
        Try
            SLocation.Text = ""
            SLocation.Properties.Items.Clear()
            Dim dt As New DataTable
            Dim localstr As String = ""
            ' When the user has a location, that location is left out of the list of choices.
            If UserLocation <> 0 Then
                localstr = " and Id<>'" & UserLocation & "'"
            End If
            dt = Get_Datatable("Select Name From Master_Location Where Company in (Select ID From Master_Company where name='" & SCompany.Text.Replace("'", "''") & "') " & localstr)
            For K As Integer = 0 To dt.Rows.Count - 1
                Dim tvNode As New TreeNode()

                SLocation.Properties.Items.Add(dt.Rows(K)(0))
            Next


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Picking a company rebuilds the location list for that company.
    ''' </summary>
    Private Sub SSection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SCompany.SelectedIndexChanged
        Call LoadSection()
        Call LoadDisData()
    End Sub

    Sub LoadDisData()

    End Sub


    Private Sub BTNCOUNTER_Click(sender As Object, e As EventArgs)
        Dim frm As New MASTER_LOCATION
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then


        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation first; No cancels the deletion. Otherwise it finds the saved
    ''' raw-material and production lines with the same voucher, product, location and, when the row
    ''' has one, batch. It queues their IDs as "RawID~ProductionID", for example "15~22". A row
    ''' never saved has no raw-material line and queues nothing.
    ''' </summary>
    Private Sub PGrid_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles Pgrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If

        Dim Id, Idprd As Integer
        Dim EDCI As String = ""
        If Val(Pgrid.Rows(e.Row.Index).Cells(MBatchNo.Name).Tag) <> 0 Then
            EDCI = "  And BatchNo=" & Pgrid.Rows(e.Row.Index).Cells(MBatchNo.Name).Tag & ""
        End If
        Id = SingleInteger("Select Idv from rawmaterial_Body where vno='" & TInvoice.Text.Replace("'", "''") & "' and Product='" & Pgrid.Rows(e.Row.Index).Cells(MProduct.Name).Tag & "' " & EDCI & " And Location=" & Pgrid.Rows(e.Row.Index).Cells(MLocation.Name).Tag & "", False)
        Idprd = SingleInteger("Select Idv from PRODUCTION_body where vno='" & TInvoice.Text.Replace("'", "''") & "' and Product='" & Pgrid.Rows(e.Row.Index).Cells(MProduct.Name).Tag & "' " & EDCI & " And Location=" & Pgrid.Rows(e.Row.Index).Cells(MLocation.Name).Tag & "", False)
        If Id <> 0 Then PGrid_UP_Deleted.Add(Id & "~" & Idprd)
    End Sub


End Class
