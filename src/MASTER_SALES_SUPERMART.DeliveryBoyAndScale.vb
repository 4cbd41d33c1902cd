' Lets the user attach a delivery staff account to the current sale, and reads weights from a
' serial-port scale. DeliveryBoy keeps the chosen account Id in LDeliveryBoy.Tag and its name or
' status in LDeliveryBoy.Text. ReadSerialPort opens the port and starts Timer1. The DataReceived
' handler runs off the UI thread and queues each line in Q under a lock. Timer1 then empties Q on
' the UI thread.
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    Public Sub DeliveryBoy()


        ' In mode 1 each call toggles: a nonzero Tag is cleared, otherwise the lowest Id among
        ' type-6 accounts is taken.
        If Delivery_Boy_Option = 1 Then
            If Val(LDeliveryBoy.Tag) <> 0 Then
                LDeliveryBoy.Tag = 0
                LDeliveryBoy.Text = "NOT DELIVERYBILL"
            Else
                LDeliveryBoy.Tag = SingleInteger("select MIN(ID) from Master_Account Where ACCOUNTTYPE=6", False)
                LDeliveryBoy.Text = "DELIVERYBILL"
                Try
                    If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Deliverypackages") = 1) Then
                        ' An empty value is seeded with the template. Cancelling InputBox returns
                        ' an empty string, so the next call shows the template again.
                        If DeliveryPackages = "" Then DeliveryPackages = "00+00+00"
                        DeliveryPackages = InputBox("Enter Packages!" & vbNewLine & "Eg:Bundle+Cover+Box", "Packages", DeliveryPackages)
                    End If
                Catch ex As Exception

                End Try
            End If

        Else
            Using frm As New frmSearchdialog
                frm.Tag = "ACCOUNTSALES"
                frm.Text = "STAFF"
                frm.AccessibleDescription = " AND accounttype IN (6)"
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' A name with no matching account (Id 0) is created as a new type-6 account.
                    ' Single quotes are doubled for the SQL literal.
                    If SingleInteger("Select Id from Master_Account Where Name='" & Replace(frm.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                        EDIT_ACCOUNT(LDeliveryBoy, 0, "STAFF", 6, frm.SEARCHTXT.Text, "")
                    Else
                        LDeliveryBoy.Text = frm.SEARCHTXT.Text
                        LDeliveryBoy.Tag = SingleInteger("Select Id from Master_Account Where Name='" & Replace(frm.SEARCHTXT.Text, "'", "''") & "'", False)
                    End If
                End If
            End Using
        End If

    End Sub

    Public Sub ReadSerialPort()


        Try

            ' Settings apply only while the port is closed, so an already open port keeps its
            ' earlier settings.
            If SerialPort1.IsOpen = False Then
                SerialPort1.BaudRate = Val(BaudRate)
                SerialPort1.DataBits = Val(DataBit)

                SerialPort1.Parity = IO.Ports.Parity.None
                SerialPort1.StopBits = IO.Ports.StopBits.One
                SerialPort1.PortName = Portname
                SerialPort1.Open()
                Timer1.Start()


            End If
        Catch ex As Exception
            MsgBox("Port Failed Connected...")
        End Try
     
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            ' ReadLine waits for a full newline-ended line. Read errors are dropped silently.
            Dim line As String = SerialPort1.ReadLine
            SyncLock Q
                Q.Enqueue(line)
            End SyncLock
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
     
        SyncLock Q

            ' Only the last queued line is kept in W_S_Value, so readings that arrive between
            ' ticks are discarded.
            While Q.Count > 0

                W_S_Value = Q.Dequeue()


            End While

        End SyncLock

    End Sub

End Class
