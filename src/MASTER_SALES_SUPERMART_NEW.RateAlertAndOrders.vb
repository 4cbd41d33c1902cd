' Checks sale rates against cost and loads records into the sales form through search dialogs.
' RateAlert compares the current grid row's sales rate with its cost. Depending on a setting, it
' either flags the row or replaces the rate from the batch table and recomputes the totals; it
' runs when TRate loses focus. The sales order and sales bill searches both exit while the grid
' holds rows.
Imports System.Drawing.Color
Imports System.Data.SqlClient

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.ViewInfo

Imports DevExpress.Spreadsheet
Imports Newtonsoft

Partial Public Class MASTER_SALES_SUPERMART_NEW
  Inherits DevExpress.XtraEditors.XtraForm

  Public Sub RateAlert()
    ' Runs only for new entries; an empty or "NONE" setting turns the check off.
    If MODE = "NEW" Then
      If Not (ALERT_PURCHASERATE_LESS_SALESRATE = "" Or ALERT_PURCHASERATE_LESS_SALESRATE = "NONE") Then
        Try
          Dim PR As Decimal = 0
          ' The special inclusive rate is used as cost, falling back to the purchase rate when it
          ' is zero or non-numeric. E.g. inclusive 0, purchase 90 and sales 80 gives 90 > 80, so
          ' the chosen action fires.
          If Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value) <> 0 Then
            PR = Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value)
          Else
            PR = Val(PGrid.CurrentRow.Cells(PurchaseRate.Name).Value)
          End If
          If PR <> 0 Then
            If Val(PR) > Val(PGrid.CurrentRow.Cells(SalesRate.Name).Value) Then
              If ALERT_PURCHASERATE_LESS_SALESRATE = "ALERT" Then
                PGrid.CurrentRow.ErrorText = "Salesrate Less Than Purchaserate"
                MsgBox("Salesrate Less Than Purchaserate")
              ElseIf ALERT_PURCHASERATE_LESS_SALESRATE = "RETAIN PURCHASERATE" Then
                ' Sets the sales rate to the batch purchase rate plus its tax, rounded to two
                ' places: rate 100 with tax 5 gives 105.00. The row and form totals are then
                ' recomputed to match.
                PGrid.CurrentRow.Cells(SalesRate.Name).Value = General_Class.SingleDecimal("SELECT Convert(decimal(15,2),PurchaseRate*(Select (Taxrate*0.01)+1 from Master_Account where ID=M.PTAX )) FROM MASTER_BATCHLIST M Where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                RowSummations(PGrid.CurrentRow.Index, "")
                Summations("")
              ElseIf ALERT_PURCHASERATE_LESS_SALESRATE = "RETAIN SALESRATE" Then
                PGrid.CurrentRow.Cells(SalesRate.Name).Value = General_Class.SingleDecimal("SELECT Convert(decimal(15,2),Salesrate) FROM MASTER_BATCHLIST M Where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                RowSummations(PGrid.CurrentRow.Index, "")
                Summations("")
              End If
            Else
              ' Clears any earlier mismatch flag once the rate is no longer below cost.
              PGrid.CurrentRow.ErrorText = ""
            End If
          End If
        Catch ex As Exception

        End Try
      End If
    End If
  End Sub
  Private Sub TRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRate.Leave
    RateAlert()
  End Sub

  Private Sub SalesOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesOrder.Click
    If PGrid.RowCount <> 0 Then MsgBox("Please Cancel/Save Records...") : Exit Sub
    Dim Search As frmSearchdialog = New frmSearchdialog
    Try
      Search.Table_Name = "SALESORDER_HEADER"
      Search.Tag = "INVOICE"
      Dim Where As String
      Where = ""
      ' Users under the SALESORDERCONVERT_ restriction get an extra filter on their own username.
      ' That filter text is passed to the dialog through AccessibleDescription.
      If USER_WISE_SEARCH.ToUpper.Contains("SALESORDERCONVERT_") Then
        Where = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
      End If
      If Where <> "" Then Where += "  OR Vno Like 'MSO%'"
      Search.AccessibleDescription = " " & Where
      If Search.ShowDialog() = DialogResult.OK Then
        Me.AccessibleName = "NEW"
        MODE = "NEW"
        Purchase_Order = Search.SEARCHTXT.Text
        Me.AccessibleDescription = Search.SEARCHTXT.Text

        ' The date text, its tag and DateValue are saved before VIEWRowAdd and restored after it,
        ' so the loaded order keeps this entry's date.
        Dim bk_tdate As String = TDate.Text
        Dim bk_datevalue As DateTime = DateValue
        Dim bk_tdate_tag As String = TDate.Tag
        VIEWRowAdd("SALESORDER", Search.SEARCHTXT.Text, "")
        TDate.Text = bk_tdate
        DateValue = bk_datevalue
        TDate.Tag = bk_tdate_tag
        Me.AccessibleName = ""
      End If
    Finally
      If Not Search Is Nothing Then Search.Dispose()
    End Try
  End Sub

  Private Sub LPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrinter.Click, LPrinter.Click
    Try
      Using Search As frmSearchdialog = New frmSearchdialog
        ' The tag carries the current sales type; the chosen text becomes the printer name.
        Search.Tag = "BILL@" & Salestype.Text
        If Search.ShowDialog() = DialogResult.OK Then
          TPrinter.Text = Search.SEARCHTXT.Text
        End If
      End Using
    Catch ex As Exception

    End Try
  End Sub

  Private Sub Salesbill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salesbill.Click
    If PGrid.RowCount <> 0 Then LStatus.Text = "Cancel/Save Current Records!, Can't Search" : Exit Sub
    MODE = "EDIT"
    Dim Search As frmSearchdialog = New frmSearchdialog
    Try
      Search.Table_Name = "SALES_HEADER"
      Search.Tag = "INVOICE"
      ' With DATESEARCH set to 1, the search lists only bills on the form's current date,
      ' formatted yyyy-MM-dd.
      If DATESEARCH = 1 Then Search.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
      If Search.ShowDialog() = DialogResult.OK Then
        ' MODE is already EDIT even if the dialog is cancelled; only the chosen number is stored
        ' here.
        Salesbill_VNO = Search.SEARCHTXT.Text
      End If
    Finally
      If Not Search Is Nothing Then Search.Dispose()
    End Try
  End Sub
End Class
