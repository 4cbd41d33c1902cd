' Resets the supermarket sales form for a fresh invoice, fills placeholder tags on grid row cells,
' and takes weighing-scale readings from a serial port. Scale lines arrive on the port's receive
' event and are queued in Q. A timer started when the port opens drains that queue into W_S_Value,
' and SyncLock on Q guards both sides.
Imports DevExpress.XtraEditors
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    Sub Clear()
        PGrid.Rows.Clear()
        TAccount.Tag = "0"
        LCash.Text = "0.00"
        LCredit.Text = "0.00"
        LUPI.Text = "0.00"
        LCard.Text = "0.00"
        LCheque.Text = "0.00"
        LWallet.Text = "0.00"
        LVoucher.Text = "0.00"
        LReturnvalue.Text = "0.00"
        LPointsDiscount.Text = "0.00"
        LTender.Text = 0
        LCoupenValue.AccessibleDescription = ""
        LCoupenValue.Text = 0
        CoupenQty.Text = 0
        LBalance.Text = 0
        LCreditlimit.Text = "0.00"
        ' Price list defaults to STANDARD, and WRSFORMAT = 1 overrides it with RETAIL SALE.
        TPricelist.Text = "STANDARD"
        If WRSFORMAT = 1 Then
            TPricelist.Text = "RETAIL SALE"
        End If

        LDiscount_II.AccessibleName = "%"
        DateValue = Now
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        LName.Text = ""
        LAddress = ""
        ' A held bill whose ORIGINALTABLE names a sales table goes back to that table in NEW mode,
        ' so the next bill is not saved into the hold table.
        If TABLE.ToLower.Contains("hold") = True Then
            If ORIGINALTABLE.ToLower.Contains("sales") Then
                TABLE = ORIGINALTABLE 'REPLACE INSEAD OF SAVE POINT 
                MODE = "NEW"
            End If

        End If
        ' The next invoice number comes from the "_Header" table named by TABLE, after the
        ' hold-table switch above.
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
        LDeliveryBoy.Tag = 0
        If Delivery_Boy_Option = 1 Then
            LDeliveryBoy.Text = "NOT DELIVERYBILL"
        Else
            LDeliveryBoy.Text = "SALESMAN"
        End If

        LCash.Tag = ""
        LStatus.Text = ""
        LDiscount_II.Tag = 0
        TBatchNo.Text = ""
        LDiscount_II.Text = "0.00"
        Accountinfor("")
        LRefund.Text = "0.00"
        LBalance.Text = "0.00"
        LInvoiceamount.Text = "0.00"
        LCurrentpoints.Text = "0.00"
        LEditpoints = "0.00"
        LIssuedpoints = "0.00"
        LBalancepoint.Text = "0.00"
        LOldpoints.Text = "0.00"
        Grossamount = "0.00"
        LTax.Text = "0.00"
        LUnitQty.Text = "0.00"
        LQty.Text = "0.00"
        LFreeQty.Text = "0.00"
        LMRPValue = "0.00"
        LDiscount.Text = "0.00"
        LNetamount.Text = "0.00"
        LInvoicevalue.Text = "0.00"
        LCard.Text = "0.00"
        LVoucher.Text = "0.00"
        C_D_Delete.Visible = False
        Visibility_Details("")

    End Sub
    ''' <summary>
    ''' Sets the cell Tag to "Null" when it is Nothing, DBNull or has a Val of 0. A Tag of "12" is
    ''' kept, while "abc" becomes "Null". Val("Null") is 0, so calling this again leaves it
    ''' unchanged.
    ''' </summary>
    Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim c As Boolean = False
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            c = True
        End If
        ' The checks run in order so Val only sees a Tag that is neither Nothing nor DBNull.
        If c = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) = True Then
                c = True
            End If
        End If
        If c = False Then
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then
                c = True
            End If
        End If
        If c = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
        End If

    End Sub

    Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")

        ' Only a DBNull value is replaced with 0; a value of Nothing is left as it is.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) = True Then
            PGrid.Rows(I).Cells("FreeProductQty").Value = 0
        End If

    End Sub

    Sub ReadSerialPort()
        Try
            ' The port is configured and opened only while closed, so repeat calls do nothing.
            If SerialPort1.IsOpen = False Then

                SerialPort1.BaudRate = Val(BaudRate)
                SerialPort1.DataBits = Val(DataBit)
                SerialPort1.Parity = IO.Ports.Parity.None
                SerialPort1.StopBits = IO.Ports.StopBits.One
                SerialPort1.PortName = Portname
                SerialPort1.Open()
                ' If Open throws, this line is skipped, so the timer never starts for a failed
                ' port.
                Timer1.Start()
            End If


        Catch ex As Exception
            MsgBox("Port Failed Connected...")
        End Try
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            ' ReadLine blocks until a newline arrives, so each queued item is one whole scale
            ' line.
            Dim Line As String = SerialPort1.ReadLine
            SyncLock (Q)
                Q.Enqueue(Line)
            End SyncLock

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The whole queue is drained but only the last line is kept, so W_S_Value holds the newest
        ' reading and older ones are dropped.
        SyncLock (Q)
            While Q.Count > 0
                W_S_Value = Q.Dequeue

            End While

        End SyncLock

    End Sub

End Class
