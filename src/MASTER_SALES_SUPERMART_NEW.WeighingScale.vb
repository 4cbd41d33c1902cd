' Reads weights from a serial scale. ReadSerialPort opens the port and starts the timer, the
' DataReceived handler queues each line on the port's own thread, and the timer drains that queue
' into W_S_Value on the form's thread, with the lock on Q shared by both.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Sub ReadSerialPort()
        Try
            ' Settings are applied only while the port is closed, so a repeat call does nothing.
            If Not SerialPort1.IsOpen Then
                SerialPort1.BaudRate = Val(BaudRate)
                SerialPort1.DataBits = Val(DataBit)
                SerialPort1.Parity = IO.Ports.Parity.None
                SerialPort1.StopBits = IO.Ports.StopBits.One
                SerialPort1.PortName = Portname
                SerialPort1.Open()
                ' The timer starts only after Open succeeds, so a failed open leaves nothing
                ' polling.
                Timer1.Start()
            End If
        Catch ex As Exception
            MsgBox("Port Failed Connected...")
        End Try
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            ' ReadLine waits for a full line; any exception drops the data silently.
            Dim line As String = SerialPort1.ReadLine()
            SyncLock Q
                Q.Enqueue(line)
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        SyncLock Q
            Do While Q.Count > 0
                ' Every queued reading overwrites the last, so only the newest weight is kept. A line
                ' that is not a number (a partial line, or one with units) is skipped.
                Dim reading As String = Q.Dequeue()
                Try
                    W_S_Value = CDec(reading)
                Catch ex As Exception
                End Try
            Loop
        End SyncLock
    End Sub

End Class
