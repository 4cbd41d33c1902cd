''' <summary>
''' Send SMS: the queue of Settings_Smsdetails that General_Class.Send_sms fills (Status 0 = waiting
''' for the sending service), and a message typed here queued the same way: through the chosen
''' gateway row of Settings_Smssettings, whose URL gets #message#, #sender# and #receiver# filled.
''' </summary>
Public Class frmSENDSms

    Private Sub frmSENDSms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTemplates()
        CHK_PENDING.Checked = True
        LoadQueue()
    End Sub

    Private Sub LoadTemplates()
        CTemplate.Properties.Items.Clear()
        CTemplate.Properties.Items.Add("")
        For Each R As DataRow In Sql_Table("SELECT DISTINCT Name FROM Settings_Smssettings WHERE ISNULL(Name,'')<>'' ORDER BY Name").Rows
            CTemplate.Properties.Items.Add(Convert.ToString(R(0)))
        Next
    End Sub

    Private Sub LoadQueue()
        If CHK_PENDING.Checked Then
            DGV.DataSource = Sql_Table("SELECT Name,Form,Subform,Action,Receiver,Sender,Message,Status FROM Settings_Smsdetails WHERE ISNULL(Status,0)=0")
        Else
            DGV.DataSource = Sql_Table("SELECT Name,Form,Subform,Action,Receiver,Sender,Message,Status FROM Settings_Smsdetails")
        End If
    End Sub

    Private Sub BTN_REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_REFRESH.Click
        LoadQueue()
    End Sub

    Private Sub CHK_PENDING_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHK_PENDING.EditValueChanged
        If Me.Visible Then LoadQueue()
    End Sub

    ''' <summary>
    ''' Queues the typed message with Status 0. With a gateway row chosen, the queued text is its URL
    ''' with the message, the sender its Sender query gives and the number typed, as Send_sms
    ''' builds it; without one, the message itself.
    ''' </summary>
    Private Sub BTN_SEND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SEND.Click
        Dim Receiver As String = TReceiver.Text.Trim
        Dim Message As String = TMessage.Text.Trim
        If Receiver = "" Then
            MsgBox("Enter the mobile number")
            TReceiver.Focus()
            Exit Sub
        End If
        If Message = "" Then
            MsgBox("Enter the message")
            TMessage.Focus()
            Exit Sub
        End If
        Dim Name As String = "MANUAL"
        Dim Sender1 As String = ""
        Dim Queued As String = Message
        If CTemplate.Text <> "" Then
            Dim Dt As DataTable = Sql_Table("SELECT TOP 1 ISNULL(Sender,'') AS Sender,ISNULL(url,'') AS url FROM Settings_Smssettings WHERE Name=@P0", CTemplate.Text)
            If Dt.Rows.Count > 0 Then
                Name = CTemplate.Text
                Dim SenderQuery As String = Convert.ToString(Dt.Rows(0)("Sender")).Replace("আ", "'")
                If SenderQuery <> "" Then Sender1 = General_Class.SingleString(SenderQuery)
                Dim Url As String = Convert.ToString(Dt.Rows(0)("url")).Replace("আ", "'")
                If Url <> "" Then Queued = Url.Replace("#message#", Uri.EscapeDataString(Message)).Replace("#sender#", Sender1).Replace("#receiver#", Receiver)
            End If
        End If
        If Sql_Execute("INSERT INTO Settings_Smsdetails (Name,Form,Subform,Action,Message,Sender,Receiver,Status) VALUES (@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7)",
                        Name, "SMS", "SMS", "SEND", Queued, CDec(Val(Sender1)), Receiver, 0) Then
            MsgBox("Message queued")
            TMessage.Text = ""
            LoadQueue()
        End If
    End Sub

    ''' <summary>
    ''' The gateway rows and the messages Send_sms sends on each voucher.
    ''' </summary>
    Private Sub BTN_SETTINGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SETTINGS.Click
        Using F As New frmSMSSETTINGS
            F.ShowDialog()
        End Using
        LoadTemplates()
    End Sub
End Class
