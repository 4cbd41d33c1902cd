Imports System.Data.SqlClient
Imports System.Threading
''' <summary>
''' Sends SMS text messages through a GSM modem on a serial port and keeps message templates in the
''' General_Settings table. Choosing a template in TMessage loads its text into LMessage.Text and
''' its SQL query into LMessage.Tag, then fills the grid from that query. Send walks the grid rows,
''' fills the placeholders and writes text-mode AT commands for each row. OK_Button sends one
''' message from TextBox1 to the number in Phone. Both send paths share the form-level SerialPort
''' and close and reopen it before every message.
''' </summary>
Public Class frmSendDSMSms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each send handler closes this port if it is open and sets it up again, so a change to PORT
    ''' takes effect on the next send.
    ''' </summary>
    Dim SerialPort As New System.IO.Ports.SerialPort
    Dim CR As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If SerialPort.IsOpen = True Then SerialPort.Close()

        SerialPort.PortName = PORT.Text
        SerialPort.BaudRate = 9600
        SerialPort.Parity = IO.Ports.Parity.None
        SerialPort.StopBits = IO.Ports.StopBits.One
        SerialPort.DataBits = 8
        ' The port runs at 9600 baud, 8 data bits, no parity and one stop bit, with RTS/CTS flow
        ' control and both DTR and RTS raised.
        SerialPort.Handshake = IO.Ports.Handshake.RequestToSend
        SerialPort.DtrEnable = True
        SerialPort.RtsEnable = True
        SerialPort.NewLine = vbCrLf
        Dim txt As String = TextBox1.Text
        Try
            ' If Open fails, the message box appears but the method carries on, and the IsOpen
            ' check below then shows a second notice.
            SerialPort.Open()
        Catch ex As Exception
            MsgBox("The modem with the port '" & SerialPort.PortName & "'is not plugged in!!" & vbCrLf & "Please plug the modem and try again.")

        End Try


        If SerialPort.IsOpen = True Then

            MsgButton.Text = "port open"
            ' The commands are written one after another without reading the modem's replies: AT
            ' checks the link, AT+CMGF=1 selects text mode, AT+CMGS with the quoted number starts
            ' a message, and Chr(26) (Ctrl+Z) ends and submits the text.
            SerialPort.Write("AT" & vbCrLf)
            SerialPort.Write("AT+CMGF=1" & vbCrLf)
            SerialPort.Write("AT+CMGS=" & Chr(34) & Phone.Text & Chr(34) & vbCrLf)
            SerialPort.Write(txt & Chr(26))
        Else
            MsgBox("Port " & Chr(39) & SerialPort.PortName & Chr(39) & " is not available!")
        End If
    End Sub

    Private Sub Creditduebalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNaddMessage.Click
        Try
            If Not TMessage.Text = "" Then
                Dim a As Boolean = False
                ' Single quotes are doubled so each value can sit inside a SQL string literal, and
                ' the description is the key of the template row.
                Dim DESCRIPTION As String = TMessage.Text.Replace("'", "''")
                ' The prompts are pre-filled with the current template text and query, so the user
                ' edits them instead of retyping them.
                Dim Value5 As String = General_Class.Cus_Msg_Box("Enter Message", "Message", True, LMessage.Text, "OK").Replace("'", "''")
                Dim Value6 As String = General_Class.Cus_Msg_Box("Enter Query", "Query", True, LMessage.Tag, "OK").Replace("'", "''")
                ' If no row has this description, a new row is inserted; otherwise that row's text
                ' and query are updated.
                If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & DESCRIPTION & "'", False) = 0 Then
                    a = General_Class.Cmd_Execute("Insert Into General_Settings (Value5,Value6,DESCRIPTION)Values('" & Value5 & "','" & Value6 & "','" & DESCRIPTION & "')")
                Else
                    a = General_Class.Cmd_Execute("UPDATE General_Settings SET Value5='" & Value5 & "', Value6='" & Value6 & "' WHERE DESCRIPTION='" & DESCRIPTION & "'")
                End If
                If a Then MsgBox("Stored Successfully") Else MsgBox("Try Again! Failed")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmSendDSMSms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TMessage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMessage.SelectedIndexChanged
        ' Value5 holds the template text, and Value6 holds the query whose result fills the grid.
        LMessage.Text = General_Class.SingleString("Select Value5 From General_Settings WHERE DESCRIPTION='" & TMessage.Text.Replace("'", "''") & "'")
        LMessage.Tag = General_Class.SingleString("Select Value6 From General_Settings WHERE DESCRIPTION='" & TMessage.Text.Replace("'", "''") & "'")
        ' Send reads the phone, name, due and balance columns from this result.
        DGV.DataSource = General_Class.Get_Datatable(LMessage.Tag)
    End Sub

    Private Sub Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send.Click
        Try


            Dim sentAny As Boolean = False
            For index As Integer = 0 To DGV.Rows.Count - 1
                Dim Message As String
                Dim fet As String
                ' Pauses one second before each row to pace the writes to the modem.
                System.Threading.Thread.Sleep(1000)
                fet = Convert.ToString(DGV.Rows(index).Cells("phone").Value)
                If SerialPort.IsOpen = True Then SerialPort.Close()


                SerialPort.PortName = PORT.Text
                SerialPort.BaudRate = 9600
                SerialPort.Parity = IO.Ports.Parity.None
                SerialPort.StopBits = IO.Ports.StopBits.One
                SerialPort.DataBits = 8
                SerialPort.Handshake = IO.Ports.Handshake.RequestToSend
                SerialPort.DtrEnable = True
                SerialPort.RtsEnable = True
                SerialPort.NewLine = vbCrLf

                Try
                    SerialPort.Open()
                Catch ex As Exception
                    MsgBox("The modem with the port '" & SerialPort.PortName & "'is not plugged in!!" & vbCrLf & "Please plug the modem and try again.")
                End Try


                If SerialPort.IsOpen = True Then
                    ' Only ten-character numbers are sent. For example, "9876543210" passes, while
                    ' "+919876543210" has 13 characters and is skipped without a notice.
                    If fet.Length = 10 Then
                        ' Each placeholder is replaced with the row's cell value, so "Due #due#"
                        ' becomes "Due 500" when due is 500.
                        Message = LMessage.Text.Replace("#phone#", DGV.Rows(index).Cells("phone").Value).Replace("#name#", DGV.Rows(index).Cells("name").Value).Replace("#due#", DGV.Rows(index).Cells("due").Value).Replace("#balance#", DGV.Rows(index).Cells("balance").Value)
                        SerialPort.Write("AT" & vbCrLf)
                        SerialPort.Write("AT+CMGF=1" & vbCrLf)
                        SerialPort.Write("AT+CMGS=" & Chr(34) & fet & Chr(34) & vbCrLf)
                        SerialPort.Write(Message & Chr(26))
                        sentAny = True
                        Try
                            ' Records the text that was sent in the status column, and any error
                            ' from this step is ignored.
                            DGV.Rows(index).Cells("status").Value = Message
                        Catch ex As Exception

                        End Try
                    End If
                Else
                    MsgBox("Port " & Chr(39) & SerialPort.PortName & Chr(39) & " is not available!")
                    ' Leaves at the first port failure, so the remaining rows and the summary
                    ' message are skipped.
                    Exit Sub
                End If
            Next


            ' sentAny is True once at least one row has passed the length check and been written.
            If sentAny Then
                MsgBox("Messages send successfully")
            Else
                MsgBox("No message was sent: no ten-digit phone number found.")
            End If
        Catch ex As Exception
            General_Class.Cus_Msg_Box("Message", ex.Message, False, "", "OK")
        End Try

    End Sub

End Class
