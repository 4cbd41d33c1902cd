''' <summary>
''' Lists product enquiries still marked Pending in a grid, adds new ones chosen from a search
''' dialog, and writes each edited row back to Enquiry_Product as soon as a cell edit ends. Loading
''' fills the grid: each row's Tag holds the record id, and the user and product cells hold their
''' ids in their Tags. The update that saves an edit uses that row Tag as its key. Adding a product
''' inserts a record and then reruns the load, which also refreshes the item and quantity totals in
''' cal.
''' </summary>
Public Class frmenquiryproduct
    Public Query As String = ""
    Public Id As Integer = 0
    Public AccId As Integer = 0
    Public Mode As String = ""
    Public Value As Decimal = 0
    Public TVNo As String = ""
    Private Sub frmBillClear_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim ds As New DataTable
        ' UID is 0 for the current user's rows and 1 for everyone else's, so the current user's
        ' enquiries come first, each group newest id first.
        ds = Get_Datatable("select Id,Username,(select name from master_user where id=m.username  ) as tusername,product,(select name from Master_Product where id=m.product) as productname,Narration ,Qty,MRP ,Status,Case when Username='" & Val(MAINFORM.Username.Tag) & "' then 0 else 1 end as UID  from Enquiry_Product m where Status='Pending' Order by uid,ID DESC")
        DG.Rows.Clear()
        Dim I As Integer
        For I = 0 To ds.Rows.Count - 1
            DG.Rows.Add()
            DG.Rows(I).Tag = ds.Rows(I)("ID")
            DG.Rows(I).Cells(Username.Name).Value = ds.Rows(I)("tUsername")
            DG.Rows(I).Cells(Username.Name).Tag = ds.Rows(I)("Username")
            DG.Rows(I).Cells(Product.Name).Value = ds.Rows(I)("productname")
            DG.Rows(I).Cells(Product.Name).Tag = ds.Rows(I)("product")
            DG.Rows(I).Cells(MRP.Name).Value = ds.Rows(I)("MRP")
            DG.Rows(I).Cells(Qty.Name).Value = ds.Rows(I)("QTY")
            DG.Rows(I).Cells(Status.Name).Value = ds.Rows(I)("Status")
            DG.Rows(I).Cells(Narration.Name).Value = ds.Rows(I)("Narration")
            DG.Rows(I).Cells(eDIT.Name).Value = "EDIT"
            ' Only row 0 is checked: because of the sort order, it is the current user's newest
            ' enquiry whenever that user has any.
            If I = 0 And DG.Rows(I).Cells(Username.Name).Tag = Val(MAINFORM.Username.Tag) Then
                DG.Rows(0).DefaultCellStyle.BackColor = Color.LightGreen
                DG.Rows(0).DefaultCellStyle.Font = New Font(DefaultFont, FontStyle.Bold)
            End If
        Next

        Call cal()

    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim FRMSearchdialog As New frmSearchdialog
            FRMSearchdialog.Tag = "PRODUCT"
            If FRMSearchdialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A new enquiry starts with quantity 1, an empty narration and, as its MRP, the
                ' highest MRP among that product's batches.
                If Cmd_Execute("Insert into Enquiry_Product(Product,Username,Narration,Qty ,MRP,Status)vALUES('" & Val(FRMSearchdialog.SEARCHTXT.Tag) & "','" & MAINFORM.Username.Tag & "','',1,(select max(Mrp) from Master_batchlist where Product='" & Val(FRMSearchdialog.SEARCHTXT.Tag) & "') ,'PENDING')") Then
                    Call frmBillClear_Load(Nothing, Nothing)
                Else
                    MsgBox("Try Again! Failed", MsgBoxStyle.Critical)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the list: every change is already stored as each cell is edited.
    ''' </summary>
    Private Sub BTNOk_Click(sender As System.Object, e As System.EventArgs) Handles BTNOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Sub cal()
        Try
            ' The item count is the number of grid rows, and the quantity total is the sum of each
            ' Qty cell read through Val, so cells of 2, 3 and "x" give 5.
            RItems.Text = DG.Rows.Count
            RQty.Text = 0
            For I As Integer = 0 To DG.Rows.Count - 1
                RQty.Text = Val(RQty.Text) + Val(DG.Rows(I).Cells(Qty.Name).Value)

            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DG_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellEndEdit
        Try
            Select Case DG.Columns(e.ColumnIndex).Name
                Case Status.Name
                    ' The match ignores case, so "c", "Clr" or "cleared" become CLEARED, and any
                    ' other text becomes PENDING.
                    If DG.Rows(e.RowIndex).Cells(Status.Name).Value.ToString.ToLower.StartsWith("c", StringComparison.Ordinal) Then
                        DG.Rows(e.RowIndex).Cells(Status.Name).Value = "CLEARED"
                    Else
                        DG.Rows(e.RowIndex).Cells(Status.Name).Value = "PENDING"
                    End If
            End Select

            If DG.Columns(e.ColumnIndex).Name = Qty.Name Or DG.Columns(e.ColumnIndex).Name = MRP.Name Or DG.Columns(e.ColumnIndex).Name = Narration.Name Or Status.Name = DG.Columns(e.ColumnIndex).Name Then
                ' Narration, Qty, MRP and Status are saved together whichever of them changed.
                ' Single quotes in the narration are doubled, and non-numeric Qty or MRP text is
                ' stored as 0.
                If Not Cmd_Execute("Update Enquiry_Product Set Narration='" & Convert.ToString(DG.Rows(e.RowIndex).Cells(Narration.Name).Value).Replace("'", "''") & "',Qty='" & Val(DG.Rows(e.RowIndex).Cells(Qty.Name).Value) & "' ,MRP='" & Val(DG.Rows(e.RowIndex).Cells(MRP.Name).Value) & "',Status= '" & DG.Rows(e.RowIndex).Cells(Status.Name).Value & "' where id='" & DG.Rows(e.RowIndex).Tag & "'") Then MsgBox("Try Again! Failed", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
